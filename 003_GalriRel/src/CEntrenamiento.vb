' Holds one training programme and reaches the database only through the training broker. Unlike
' the other record classes in this folder it does not implement IExportable, so it has no XML
' dataset path. Both constructors give nearly every field a starting value: empty strings, zero
' distance, pulse and pulse time limit, -1 for idDefinicion and Date.MinValue for both dates. The
' shared functions return the broker's collection or dataset unchanged.
Imports System.Data.OleDb
Public Class CEntrenamiento
    Inherits ObjetoPersistente

    ''' <summary>
    ''' Gives oidC the "Indefinido" placeholder and does not assign the oid.
    ''' </summary>
    Public Sub New()
        _oidC = "Indefinido"
        _Entrenador = ""
        _idDefinicion = -1
        _Activo = False
        _CentroDeEntrenamiento = ""
        _TipoDePrueba = ""
        _Distancia = 0
        _Pulsaciones = 0
        _TiempoLimitePulsaciones = New TimeSpan(0, 0, 0)
        _FechaFin = Date.MinValue
        _FechaInicio = Date.MinValue

    End Sub

    ''' <summary>
    ''' Sets the same defaults as the parameterless constructor except _oidC, which is not assigned
    ''' here and stays Nothing until oidC is set.
    ''' </summary>
    Public Sub New(ByVal oidEntrenamiento As String)
        oid = oidEntrenamiento
        _Entrenador = ""
        _idDefinicion = -1
        _Activo = False
        _CentroDeEntrenamiento = ""
        _TipoDePrueba = ""
        _Distancia = 0
        _Pulsaciones = 0
        _TiempoLimitePulsaciones = New TimeSpan(0, 0, 0)
        _FechaFin = Date.MinValue
        _FechaInicio = Date.MinValue


    End Sub


    Private _oidC As String
    ''' <summary>
    ''' Starts at -1 in both constructors until a caller sets it.
    ''' </summary>
    Private _idDefinicion As Integer
    Private _FechaInicio As Date
    Private _FechaFin As Date
    Private _Entrenador As String
    ''' <summary>
    ''' Neither constructor assigns it, so a new object starts at 0, which matches neither
    ''' Resistencia (1) nor Personalizado (2).
    ''' </summary>
    Private _TipoEntrenamiento As TipoEntrenamiento
    Private _Activo As Boolean

    Private _CentroDeEntrenamiento As String

    Public Property idDefinicion() As Integer
        Get
            Return _idDefinicion
        End Get
        Set(ByVal Value As Integer)
            _idDefinicion = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the inherited oid.
    ''' </summary>
    Public Property oidEntrenamiento() As String
        Get
            Return oid
        End Get
        Set(ByVal Value As String)
            oid = Value
        End Set
    End Property
    Public Property oidC() As String
        Get
            Return _oidC
        End Get
        Set(ByVal Value As String)
            _oidC = Value
        End Set
    End Property

    Public Property FechaInicio() As Date
        Get
            Return _FechaInicio
        End Get
        Set(ByVal Value As Date)
            _FechaInicio = Value
        End Set
    End Property

    Public Property FechaFin() As Date
        Get
            Return _FechaFin
        End Get
        Set(ByVal Value As Date)
            _FechaFin = Value
        End Set
    End Property

    Public Property CentroDeEntrenamiento() As String
        Get
            Return _CentroDeEntrenamiento
        End Get
        Set(ByVal Value As String)
            _CentroDeEntrenamiento = Value
        End Set
    End Property
    Public Property Entrenador() As String
        Get
            Return _Entrenador
        End Get
        Set(ByVal Value As String)
            _Entrenador = Value
        End Set
    End Property
    Public Property EstaActivo() As Boolean
        Get
            Return _Activo
        End Get
        Set(ByVal Value As Boolean)
            _Activo = Value
        End Set
    End Property
    Public Property TipoDeEntrenamiento() As TipoEntrenamiento
        Get
            Return _TipoEntrenamiento
        End Get
        Set(ByVal Value As TipoEntrenamiento)
            _TipoEntrenamiento = Value
        End Set
    End Property
    Public Property TipoDePrueba() As String
        Get
            Return _TipoDePrueba
        End Get
        Set(ByVal Value As String)
            _TipoDePrueba = Value
        End Set
    End Property
    Public Property Distancia() As Double
        Get
            Return _Distancia
        End Get
        Set(ByVal Value As Double)
            _Distancia = Value
        End Set
    End Property
    Public Property Pulsaciones() As Double
        Get
            Return _Pulsaciones
        End Get
        Set(ByVal Value As Double)
            _Pulsaciones = Value
        End Set
    End Property
    Public Property TiempoLimitePulsaciones() As TimeSpan
        Get
            Return _TiempoLimitePulsaciones
        End Get
        Set(ByVal Value As TimeSpan)
            _TiempoLimitePulsaciones = Value
        End Set
    End Property
#Region "Manejo de BD"
    ''' <summary>
    ''' These fields are declared after the properties that use them. Declaration order does not
    ''' matter within a class, and both constructors set all four.
    ''' </summary>
    Private _TipoDePrueba As String
    Private _Distancia As Double
    Private _Pulsaciones As Double
    Private _TiempoLimitePulsaciones As TimeSpan


    ''' <summary>
    ''' The values are explicit, so storing a member as an integer gives 1 or 2.
    ''' </summary>
    Enum TipoEntrenamiento
        Resistencia = 1
        Personalizado = 2
    End Enum

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance.BrokerEntrenamiento()
    End Function

    ''' <summary>
    ''' Both shared functions take the training broker from BrokerMgr and return its result as it
    ''' comes.
    ''' </summary>
    Public Shared Function GetEntrenamientos(ByVal pFiltro As MGFiltro) As Collection
        Dim broker As EntrenamientoBroker = BrokerMgr.GetInstance.BrokerEntrenamiento
        Return broker.Leer(pFiltro)
    End Function

    Public Shared Function GetDSEntrenamientos(ByVal pFiltro As MGFiltro) As Data.DataSet
        Dim broker As EntrenamientoBroker = BrokerMgr.GetInstance.BrokerEntrenamiento
        Return broker.GetDSEntrenamientos(pFiltro)
    End Function

#End Region
End Class
