' Holds one dated set of five Double measurements (Altura, Torax, Caña, SeparacionManos, Peso) for
' a key in oidCaballo, keyed by the inherited oid. It reads through BrokerMedida, either as a
' filtered Collection or as the single Medida that GetUltimaMedida returns for one key.
Imports System.Data.SqlClient
Public Class Medida
    Inherits ObjetoPersistente

    ''' <summary>
    ''' Now.Date is taken at construction, so the default is the current day at midnight.
    ''' </summary>
    Private _fecha As Date = Now.Date
    Private _oidCaballo As String = "Indefinido"
    ''' <summary>
    ''' All five measurements start at 0, so a zero cannot be told apart from a value never set.
    ''' </summary>
    Private _altura As Double = 0
    Private _torax As Double = 0
    Private _caña As Double = 0
    Private _separacionManos As Double = 0
    Private _peso As Double = 0
#Region "Constructores"
    ''' <summary>
    ''' VB still calls the base parameterless constructor implicitly here.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal oidMedida As String)
        MyBase.New()
        Me.oid = oidMedida
    End Sub
#End Region
#Region "Metodos Redefinidos"
#End Region
#Region "Propiedades de la Clase"
    Public Property oidMedida() As String
        Get
            Return Me.oid
        End Get
        Set(ByVal Value As String)
            Me.oid = Value
        End Set
    End Property
    Public Property Fecha() As Date
        Get
            Return Me._fecha
        End Get
        Set(ByVal Value As Date)
            Me._fecha = Value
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
    Public Property Altura() As Double
        Get
            Return Me._altura
        End Get
        Set(ByVal Value As Double)
            Me._altura = Value
        End Set
    End Property
    Public Property Torax() As Double
        Get
            Return Me._torax
        End Get
        Set(ByVal Value As Double)
            Me._torax = Value
        End Set
    End Property
    Public Property Caña() As Double
        Get
            Return Me._caña
        End Get
        Set(ByVal Value As Double)
            Me._caña = Value
        End Set
    End Property
    Public Property SeparacionManos() As Double
        Get
            Return Me._separacionManos
        End Get
        Set(ByVal Value As Double)
            Me._separacionManos = Value
        End Set
    End Property
    Public Property Peso() As Double
        Get
            Return Me._peso
        End Get
        Set(ByVal Value As Double)
            Me._peso = Value
        End Set
    End Property
#End Region

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerMedida
    End Function
    Public Shared Function GetMedidas(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerMedida.Leer(pFiltro)
    End Function
    ''' <summary>
    ''' Returns the broker's object directly, with no copy or default made here.
    ''' </summary>
    Public Shared Function GetMedidaMasRecienteDelCaballo(ByVal pOidCaballo As String) As Medida
        Return BrokerMgr.GetInstance().BrokerMedida.GetUltimaMedida(pOidCaballo)
    End Function

End Class
