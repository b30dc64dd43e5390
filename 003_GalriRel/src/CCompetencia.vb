' Holds one competition result and copies it to and from the Competencia table of the XML dataset
' from ComponentXML through the IExportable methods, or reaches the database through the
' competition broker. The row is keyed by oidComp, which is the inherited oid. Equality also goes
' by oidComp, so a copy rebuilt by load equals the object it was saved from.
Imports System.Data.OleDb
Public Class CCompetencia
    Inherits ObjetoPersistente
    Implements IExportable

    Protected ds As DataSetXML = ComponentXML.getInstancia.DataSetXML2

#Region "Atributos"
    Private _oidComp As String
    ''' <summary>
    ''' Starts as "Indefinido" until set. The filter in CCaballo.LeerRef uses a condition of this
    ''' name, set equal to a horse's oid, when it reads competitions.
    ''' </summary>
    Private _oidC As String = "Indefinido"
    Private _fecha As Date = Date.MinValue
    Private _desc As String = "Indefinido"
    Private _actuacion As String = "Indefinido"
    Private _tipo As String = "Indefinido"
    Private _jinete As String = ""
#End Region

#Region "Constructores"
    Sub New()
    End Sub

    Public Sub New(ByVal oidComp As String)
        oid = oidComp
    End Sub
#End Region

#Region "Propiedades"

    Public Property oidC() As String
        Get
            Return _oidC
        End Get
        Set(ByVal Value As String)
            _oidC = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes the inherited oid, which is also the dataset key.
    ''' </summary>
    Public Shadows Property oidComp() As String
        Get
            Return oid
        End Get
        Set(ByVal Value As String)
            oid = Value
        End Set
    End Property
    Public Property Fecha() As Date
        Get
            Return _fecha
        End Get
        Set(ByVal Value As Date)
            _fecha = Value
        End Set
    End Property
    Public Property Descripcion() As String
        Get
            Return _desc
        End Get
        Set(ByVal Value As String)
            _desc = Value
        End Set
    End Property
    Public Property Actuacion() As String
        Get
            Return _actuacion
        End Get
        Set(ByVal Value As String)
            _actuacion = Value
        End Set
    End Property

    Public Property Tipo() As String
        Get
            Return _tipo
        End Get
        Set(ByVal Value As String)
            _tipo = Value
        End Set
    End Property

    Public Property Jinete() As String
        Get
            Return _jinete
        End Get
        Set(ByVal Value As String)
            _jinete = Value
        End Set
    End Property

#End Region

#Region "Interface IExportable"

    ''' <summary>
    ''' Inserts or overwrites the row keyed by oidComp. Jinete is not written. Exceptions are
    ''' passed on to the caller.
    ''' </summary>
    Public Sub saveUpdate() Implements IExportable.saveUpdate
        Try
            Dim row As DataRow = ds.Competencia.Rows.Find(oidComp)
            If IsNothing(row) Then
                row = ds.Competencia.NewCompetenciaRow
                ' The key is assigned before the row is added because the table checks its primary
                ' key on add.
                CType(row, DataSetXML.CompetenciaRow).oidComp = oidComp
                ds.Competencia.AddCompetenciaRow(CType(row, DataSetXML.CompetenciaRow))
            End If
            With CType(row, DataSetXML.CompetenciaRow)
                .oidComp = oidComp
                .oidC = oidC
                .Actuacion = Actuacion()
                .Descripcion = Descripcion()
                .Fecha = Fecha()
                .Tipo = Tipo()
            End With
        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when no row has this oid, so it can be called for a competition that was never
    ''' saved.
    ''' </summary>
    Public Sub remove() Implements IExportable.remove
        Dim row As DataRow = ds.Competencia.Rows.Find(oidComp)
        If IsNothing(row) = False Then
            row.Delete()
        End If
    End Sub

    ''' <summary>
    ''' Jinete has no column here, so it keeps its earlier value after load.
    ''' </summary>
    Public Sub load(ByVal row As DataRow) Implements IExportable.load
        With CType(row, DataSetXML.CompetenciaRow)
            oidComp = .oidComp
            oidC = .oidC
            Actuacion = .Actuacion
            Descripcion = .Descripcion
            Fecha = .Fecha
            Tipo = .Tipo
        End With
    End Sub

#End Region

#Region "Redefinicion metodos de Object"
    Public Overrides Function ToString() As String
        ' Joining the Date to a string uses its culture-dependent default form. An unset date
        ' shows Date.MinValue rather than an empty field.
        Return "Fecha: " & _fecha & " Descripción: " & Descripcion

    End Function

    Public Overrides Function Equals(ByVal o As Object) As Boolean

        ' Two competitions are equal when their oids match, whatever their other fields hold.
        Return oidComp = CType(o, CCompetencia).oidComp
    End Function
#End Region

#Region "Manejo de BD"

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance.BrokerCompetencia()
    End Function

    ''' <summary>
    ''' Both shared functions take the competition broker from BrokerMgr and return its result
    ''' unchanged.
    ''' </summary>
    Public Shared Function GetCompetencias(ByVal pFiltro As MGFiltro) As Collection
        Dim broker As CompetenciaBroker = BrokerMgr.GetInstance.BrokerCompetencia
        Return broker.Leer(pFiltro)
    End Function
    Public Shared Function GetDatasetCompetencias(ByVal pFiltro As MGFiltro) As Data.DataSet
        Dim broker As CompetenciaBroker = BrokerMgr.GetInstance.BrokerCompetencia
        Return broker.GetDSCompetencias(pFiltro)
    End Function
#End Region

End Class
