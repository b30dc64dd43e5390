' Holds one control record for a key in oidCaballo: a date, four free-text findings, a
' veterinarian name, notes and six status flags, all starting empty or False. The integer id and
' the inherited oid stay in step because both the id constructor and the idControlReproductivo
' setter write both. Reads go through BrokerControlReproductivo via the shared
' GetControlesReproductivos.
Imports System.Data.SqlClient
Public Class ControlReproductivo
    Inherits ObjetoPersistente

    ''' <summary>
    ''' Stays -1 until an id arrives through the constructor or the setter.
    ''' </summary>
    Private _idControl As Integer = -1
    Private _Fecha As Date = System.DateTime.MinValue
    Private _oidCaballo As String = ""

    Private _OvarioIzquierdo As String = ""
    Private _OvarioDerecho As String = ""
    Private _Utero As String = ""
    Private _Vagina As String = ""
    Private _Veterinario As String = ""
    Private _Observaciones As String = ""
    ''' <summary>
    ''' The six flags are separate Booleans, so nothing stops StatusVacia and StatusPreñada from
    ''' both being True; any exclusivity is up to callers.
    ''' </summary>
    Private _StatusVacia As Boolean = False
    Private _StatusFoliculo As Boolean = False
    Private _StatusAborto As Boolean = False
    Private _StatusPreñada As Boolean = False
    Private _StatusOvulo As Boolean = False
    Private _StatusReabsorcion As Boolean = False

#Region "Constructores"
    ''' <summary>
    ''' Without an explicit MyBase.New, VB inserts an implicit call to the base's parameterless
    ''' constructor, so both constructors run it.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal unIdControl As Integer)
        MyBase.New()
        ' oid holds the decimal text of the id; for example, 42 becomes "42".
        Me.oid = unIdControl.ToString
        Me._idControl = unIdControl
    End Sub
#End Region
#Region "Metodos Redefinidos"
#End Region
#Region "Propiedades de la Clase"
    Public Property idControlReproductivo() As Integer
        Get
            Return Me._idControl
        End Get
        Set(ByVal Value As Integer)
            ' Writes both fields, so oid and idControlReproductivo cannot drift apart through this
            ' property.
            Me._idControl = Value
            Me.oid = Value.ToString
        End Set
    End Property
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set(ByVal Value As Date)
            Me._Fecha = Value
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
    Public Property OvarioIzquierdo() As String
        Get
            Return Me._OvarioIzquierdo
        End Get
        Set(ByVal Value As String)
            Me._OvarioIzquierdo = Value
        End Set
    End Property
    Public Property OvarioDerecho() As String
        Get
            Return Me._OvarioDerecho
        End Get
        Set(ByVal Value As String)
            Me._OvarioDerecho = Value
        End Set
    End Property
    Public Property Vagina() As String
        Get
            Return Me._Vagina
        End Get
        Set(ByVal Value As String)
            Me._Vagina = Value
        End Set
    End Property
    Public Property Utero() As String
        Get
            Return Me._Utero
        End Get
        Set(ByVal Value As String)
            Me._Utero = Value
        End Set
    End Property

    Public Property Veterinario() As String
        Get
            Return Me._Veterinario
        End Get
        Set(ByVal Value As String)
            Me._Veterinario = Value
        End Set
    End Property
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal Value As String)
            Me._Observaciones = Value
        End Set
    End Property
    Public Property StatusAborto() As Boolean
        Get
            Return Me._StatusAborto
        End Get
        Set(ByVal Value As Boolean)
            Me._StatusAborto = Value
        End Set
    End Property
    Public Property StatusFoliculo() As Boolean
        Get
            Return Me._StatusFoliculo
        End Get
        Set(ByVal Value As Boolean)
            Me._StatusFoliculo = Value
        End Set
    End Property
    Public Property StatusOvulo() As Boolean
        Get
            Return Me._StatusOvulo
        End Get
        Set(ByVal Value As Boolean)
            Me._StatusOvulo = Value
        End Set
    End Property
    Public Property StatusPreñada() As Boolean
        Get
            Return Me._StatusPreñada
        End Get
        Set(ByVal Value As Boolean)
            Me._StatusPreñada = Value
        End Set
    End Property
    Public Property StatusReabsorcion() As Boolean
        Get
            Return Me._StatusReabsorcion
        End Get
        Set(ByVal Value As Boolean)
            Me._StatusReabsorcion = Value
        End Set
    End Property
    Public Property StatusVacia() As Boolean
        Get
            Return Me._StatusVacia
        End Get
        Set(ByVal Value As Boolean)
            Me._StatusVacia = Value
        End Set
    End Property
#End Region
    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerControlReproductivo
    End Function
    Public Shared Function GetControlesReproductivos(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerControlReproductivo.Leer(pFiltro)
    End Function

End Class
