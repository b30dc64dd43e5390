' Holds a health antecedent record persisted through the broker layer: a date, a description, a
' veterinarian, a product and its quantity, a type id and an oidC link. GetBroker gives the
' inherited persistence logic the antecedent broker. The shared readers return the same filtered
' data as a collection or as a DataSet, and return the type list as a DataTable for a given
' language string.
Imports BrokerPersistencia
Public Class CAntSanitario
    Inherits ObjetoPersistente

    ''' <summary>
    ''' An unset oidC and an unset description both read as the text "Indefinido", not as an empty
    ''' string.
    ''' </summary>
    Private _oidC As String = "Indefinido"
    Private _fecha As Date = Nothing
    Private _desc As String = "Indefinido"
    Private _vet As String = ""
    ''' <summary>
    ''' New records start with type id 1 unless a caller sets another value.
    ''' </summary>
    Private _idTipoAntecedente As Integer = 1
    Private _producto As String = ""
    Private _cantProducto As String = ""

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal oidAntecedente As String)
        MyBase.New()
        MyBase.oid = oidAntecedente
    End Sub


    Public Property oidC() As String
        Get
            Return _oidC
        End Get
        Set(ByVal Value As String)
            _oidC = Value
        End Set
    End Property


    Public Property oidAntSanit() As String
        Get
            Return MyBase.oid
        End Get
        Set(ByVal Value As String)
            oid = Value
        End Set
    End Property

    Public Property Fecha() As Date
        Set(ByVal Value As Date)
            _fecha = Value
        End Set
        Get
            Return _fecha
        End Get
    End Property

    Public Property Descripcion() As String
        Set(ByVal Value As String)
            _desc = Value
        End Set
        Get
            Return _desc
        End Get
    End Property

    Public Property Veterinario() As String
        Set(ByVal Value As String)
            _vet = Value
        End Set
        Get
            Return _vet
        End Get
    End Property

    Public Property IdTipoAntecedente() As Integer
        Set(ByVal Value As Integer)
            _idTipoAntecedente = Value
        End Set
        Get
            Return _idTipoAntecedente
        End Get
    End Property

    Public Property Producto() As String
        Set(ByVal Value As String)
            _producto = Value
        End Set
        Get
            Return _producto
        End Get
    End Property

    Public Property CantidadProducto() As String
        Get
            Return _cantProducto
        End Get
        Set(ByVal Value As String)
            _cantProducto = Value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' The & operator converts the Date using the current culture's default format. Because
        ' _fecha starts as Nothing, a date that was never set prints as DateTime.MinValue.
        Return "Fecha: " & _fecha & " Descripción: " & Descripcion
    End Function

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerAntSanitario()
    End Function

    Public Shared Function GetAntecedentes(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerAntSanitario.Leer(pFiltro)
    End Function

    Public Shared Function GetDatasetAntecedentes(ByVal pFiltro As MGFiltro) As DataSet
        Return BrokerMgr.GetInstance().BrokerAntSanitario.LeerDataset(pFiltro)
    End Function


    ''' <summary>
    ''' The language string is passed through unchanged, and the broker decides how it selects the
    ''' type names.
    ''' </summary>
    Public Shared Function GetTiposAntecedentes(ByVal pStrIdioma As String) As DataTable
        Return BrokerMgr.GetInstance().BrokerAntSanitario.LeerTipoDeAntecedentes(pStrIdioma)
    End Function

End Class
