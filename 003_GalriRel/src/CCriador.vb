' Holds one breeder's record and copies it to and from the Criador table of the XML dataset from
' ComponentXML through the IExportable methods, or reaches the database through the breeder
' broker. The row key is oidCriador, which is the inherited oid. Observaciones exists only on the
' object: saveUpdate does not write it and load leaves it as it was. The shared lookups by oid, by
' name or by filter return the broker's result directly.
Option Strict On
Option Explicit On 

Imports System.Data.OleDb
Public Class CCriador
    Inherits ObjetoPersistente
    Implements IExportable

    Protected ds As DataSetXML = ComponentXML.getInstancia.DataSetXML2

#Region "Atributos"
    ''' <summary>
    ''' Defaults to "Indefinido", and is also what ToString returns.
    ''' </summary>
    Private _nombre As String = "Indefinido"

    Private _direccion As String = ""
    Private _telefonos As String = ""
    Private _email As String = ""
    Private _ciudad As String = ""
    Private _observaciones As String = ""
#End Region

#Region "Constructores"
    Public Sub New()
    End Sub

    Public Sub New(ByVal oidCria As String)
        oid = oidCria
    End Sub
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Reads and writes the inherited oid, which keys the dataset row and is what the one-argument
    ''' constructor sets.
    ''' </summary>
    Public Shadows Property oidCriador() As String
        Get
            Return oid
        End Get
        Set(ByVal Value As String)
            oid = Value
        End Set
    End Property

    Public Property Nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal Value As String)
            _nombre = Value
        End Set
    End Property

    Property Observaciones() As String
        Get
            Return _observaciones
        End Get
        Set(ByVal Value As String)
            _observaciones = Value
        End Set
    End Property

    Public Property Direccion() As String
        Get
            Return _direccion
        End Get
        Set(ByVal Value As String)
            _direccion = Value
        End Set
    End Property

    Public Property Telefonos() As String
        Get
            Return _telefonos
        End Get
        Set(ByVal Value As String)
            _telefonos = Value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return _email
        End Get
        Set(ByVal Value As String)
            _email = Value
        End Set
    End Property

    Public Property Ciudad() As String
        Get
            Return _ciudad
        End Get
        Set(ByVal Value As String)
            _ciudad = Value
        End Set
    End Property

#End Region

#Region "Interface IExportable"
    ''' <summary>
    ''' Inserts or overwrites this breeder's row, looked up by oidCriador through the table's
    ''' primary key. Observaciones is not written. Any exception is passed on to the caller,
    ''' so the caller learns if the copy stops partway.
    ''' </summary>
    Public Sub saveUpdate() Implements IExportable.saveUpdate
        Try
            Dim row As DataRow = ds.Criador.Rows.Find(oidCriador)
            If IsNothing(row) Then
                row = ds.Criador.NewCriadorRow
                ' The key is written before AddCriadorRow because the table checks its primary key
                ' as the row is added. The With block repeats it with the same value.
                CType(row, DataSetXML.CriadorRow).oidCriador = oidCriador
                ds.Criador.AddCriadorRow(CType(row, DataSetXML.CriadorRow))
            End If
            With CType(row, DataSetXML.CriadorRow)
                .oidCriador = oidCriador
                .Nombre = Nombre
                .Direccion = Direccion
                .Telefonos = Telefonos
                ' The typed columns email and ciudad are in lower case, unlike the properties they
                ' receive.
                .email = Email
                .ciudad = Ciudad
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' When no row has this oid there is nothing to delete, so the call does nothing.
    ''' </summary>
    Public Sub remove() Implements IExportable.remove
        Dim row As DataRow = ds.Criador.Rows.Find(oidCriador)
        If IsNothing(row) = False Then
            row.Delete()
        End If

    End Sub

    ''' <summary>
    ''' Overwrites only the fields that have columns, so Observaciones keeps its previous value.
    ''' </summary>
    Public Sub load(ByVal row As DataRow) Implements IExportable.load
        'Obtenemos referencia al registro actual del DataTable
        With CType(row, DataSetXML.CriadorRow)
            oidCriador = .oidCriador
            Nombre = .Nombre
            Direccion = .Direccion
            Telefonos = .Telefonos
            Email = .email
            Ciudad = .ciudad
        End With
    End Sub

#End Region

#Region "Redefinicion metodos de Object"
    Public Overrides Function ToString() As String
        Return _nombre
    End Function
#End Region

#Region "Manejo de BD"

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance.BrokerCriador()
    End Function

    ''' <summary>
    ''' Each shared lookup takes the breeder broker from BrokerMgr and returns its answer unchanged,
    ''' with no checks of its own.
    ''' </summary>
    Public Shared Function GetCriadorDeOID(ByVal pOidCriador As String) As CCriador
        Dim broker As CriadorBroker = BrokerMgr.GetInstance.BrokerCriador
        Return broker.GetCriadorDeOID(pOidCriador)
    End Function

    Public Shared Function GetCriadorDeNombre(ByVal pNombreCriador As String) As CCriador
        Dim broker As CriadorBroker = BrokerMgr.GetInstance.BrokerCriador
        Return broker.GetCriadorDeNombre(pNombreCriador)
    End Function

    Public Shared Function GetCriadores(ByVal pFiltro As MGFiltro) As Collection
        Dim broker As CriadorBroker = BrokerMgr.GetInstance.BrokerCriador
        Return broker.Leer(pFiltro)
    End Function
#End Region

End Class
