' Holds one waiting entry with a date, a key in oidCaballo, a client, an offered price, an integer
' service type and a waiting flag, plus an integer id mirrored into the inherited oid. Both the id
' constructor and the idEspera setter write oid. GetListaDeEspera returns
' BrokerEsperaReproductor's Collection for a filter.
Imports System.Data.SqlClient
Public Class EsperaReproductor
    Inherits ObjetoPersistente


    Private _fecha As Date = System.DateTime.MinValue
    Private _idEspera As Integer
    Private _oidCaballo As String = ""
    ''' <summary>
    ''' A Double, so the price is binary floating point and values such as 0.1 are not held exactly.
    ''' </summary>
    Private _precioOfrecido As Double = 0
    ''' <summary>
    ''' Entries start in the waiting state (True).
    ''' </summary>
    Private _EnEspera As Boolean = True
    Private _cliente As String = ""
    ''' <summary>
    ''' Stays -1 until a service type is set.
    ''' </summary>
    Private _TipoDeServicio As Int32 = -1

#Region "Constructores"
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal idEspera As Integer)
        MyBase.New()
        Me.oid = CType(idEspera, String)
        Me._idEspera = idEspera
    End Sub
#End Region
#Region "Metodos Redefinidos"
#End Region
#Region "Propiedades de la Clase"
    Public Property Fecha() As Date
        Get
            Return Me._fecha
        End Get
        Set(ByVal Value As Date)
            Me._fecha = Value
        End Set
    End Property
    Public Property idEspera() As Integer
        Get
            Return Me._idEspera
        End Get
        Set(ByVal Value As Int32)
            Me._idEspera = Value
            ' CType gives the decimal text, so setting idEspera to 12 leaves oid as "12".
            Me.oid = CType(Value, String)
        End Set
    End Property
    Public Property oidCaballo() As String
        Get
            Return Me._oidCaballo
        End Get
        Set(ByVal Value As String)
            Me._oidCaballo = Value
        End Set
    End Property
    Public Property Cliente() As String
        Get
            Return Me._cliente
        End Get
        Set(ByVal Value As String)
            Me._cliente = Value
        End Set
    End Property
    Public Property PrecioOfrecido() As Double
        Get
            Return Me._precioOfrecido
        End Get
        Set(ByVal Value As Double)
            Me._precioOfrecido = Value
        End Set
    End Property
    Public Property TipoDeServicio() As Int32
        Get
            Return Me._TipoDeServicio
        End Get
        Set(ByVal Value As Int32)
            Me._TipoDeServicio = Value
        End Set
    End Property
    Public Property EnEspera() As Boolean
        Get
            Return Me._EnEspera
        End Get
        Set(ByVal Value As Boolean)
            Me._EnEspera = Value
        End Set
    End Property
#End Region
    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerEsperaReproductor
    End Function
    Public Shared Function GetListaDeEspera(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerEsperaReproductor.Leer(pFiltro)
    End Function

End Class
