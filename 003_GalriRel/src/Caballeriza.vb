' Represents one box in a stable, saved through the persistence layer, with the box key held in
' the inherited oid and exposed as idBox. It records the stable id, the row and box numbers, the
' horse key, entry and exit dates, and feeding and responsible-person text. It also records an
' optional other use, given by a flag plus a name. GetBroker hands the box broker to the inherited
' persistence logic, and the shared members read filtered boxes or remove boxes of one stable row
' through the same broker.
Imports BrokerPersistencia

Public Class Caballeriza
    Inherits ObjetoPersistente

    Private _idEstablo As Integer = 0
    ''' <summary>
    ''' Starts as Nothing rather than an empty string, so code reading oidCaballo must handle
    ''' Nothing when no value was set.
    ''' </summary>
    Private _oidCaballo As String = Nothing
    ''' <summary>
    ''' Both dates are taken when the object is constructed, so an object built before midnight and
    ''' saved after it keeps the earlier day. The exit date equals the entry date until one of them
    ''' is changed.
    ''' </summary>
    Private _fechaEntrada As Date = Date.Today
    Private _fechaSalida As Date = Date.Today
    Private _Alimentacion As String = ""
    Private _Responsable As String = ""
    Private _NumeroHilera As Integer = 0
    Private _NumeroBox As Integer = 0
    ''' <summary>
    ''' NombreOtraFuncion is kept independently of this flag, so clearing the flag leaves the name
    ''' in place.
    ''' </summary>
    Private _otraFuncion As Boolean = False
    Private _nombreOtraFuncion As String = ""

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal idBox As String)
        MyBase.New()
        oid = idBox
    End Sub


    Public Property NombreOtraFuncion() As String
        Get
            Return _nombreOtraFuncion
        End Get
        Set(ByVal value As String)
            Me._nombreOtraFuncion = value
        End Set
    End Property


    Public Property TieneOtraFuncion() As Boolean
        Get
            Return _otraFuncion
        End Get
        Set(ByVal value As Boolean)
            Me._otraFuncion = value
        End Set
    End Property

    Public Property idBox() As String
        Get
            Return oid
        End Get
        Set(ByVal Value As String)
            oid = Value
        End Set
    End Property


    Public Property oidCaballo() As String
        Get
            Return _oidCaballo
        End Get
        Set(ByVal Value As String)
            _oidCaballo = Value
        End Set
    End Property


    Public Property idEstablo() As Integer
        Get
            Return _idEstablo
        End Get
        Set(ByVal Value As Integer)
            _idEstablo = Value
        End Set
    End Property

    Public Property FechaDeEntrada() As Date
        Get
            Return _fechaEntrada
        End Get
        Set(ByVal Value As Date)
            _fechaEntrada = Value
        End Set
    End Property

    Public Property FechaDeSalida() As Date
        Get
            Return _fechaSalida
        End Get
        Set(ByVal Value As Date)
            _fechaSalida = Value
        End Set
    End Property

    Public Property Alimentacion() As String
        Get
            Return _Alimentacion
        End Get
        Set(ByVal Value As String)
            _Alimentacion = Value
        End Set
    End Property

    Public Property Responsable() As String
        Get
            Return _Responsable
        End Get
        Set(ByVal Value As String)
            _Responsable = Value
        End Set
    End Property

    Public Property NumeroDeHilera() As Integer
        Get
            Return _NumeroHilera
        End Get
        Set(ByVal Value As Integer)
            _NumeroHilera = Value
        End Set
    End Property


    Public Property NumeroDeBox() As Integer
        Get
            Return _NumeroBox
        End Get
        Set(ByVal Value As Integer)
            _NumeroBox = Value
        End Set
    End Property

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerCaballeriza()
    End Function


    Public Shared Function GetCaballerizas(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerCaballeriza.Leer(pFiltro)
    End Function

    ''' <summary>
    ''' Forwards the stable id, the row number and a box number unchanged; the broker decides which
    ''' boxes are removed.
    ''' </summary>
    Public Shared Sub EliminarCaballerizas(ByVal pIdEstablo As Integer, ByVal pNumHilera As Integer, ByVal pNumUltimoBox As Integer)
        BrokerMgr.GetInstance().BrokerCaballeriza.EliminarCaballerizas(pIdEstablo, pNumHilera, pNumUltimoBox)
    End Sub

End Class
