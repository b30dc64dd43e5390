' Holds one record for a key in oidCaballo: a date and a next date, four Boolean kind flags, a
' description for special work, a worker name, notes and an associated CTarea. The single
' constructor takes no id, so the integer id reaches the inherited oid only through the idHerraje
' setter. Reads go through BrokerHerraje via GetHerrajes.
Imports System.Data.SqlClient
Public Class Herraje
    Inherits ObjetoPersistente

    ''' <summary>
    ''' Stays -1 until set, and oid is not derived from it until then.
    ''' </summary>
    Private _idHerraje As Integer = -1
    Private _oidCaballo As String = "Indefinido"
    Private _fecha As Date = System.DateTime.MinValue
    Private _esHerrajeAnterior As Boolean = False
    Private _esHerrajePosterior As Boolean = False
    Private _esHerrajeEspecial As Boolean = False
    ''' <summary>
    ''' The four flags are independent, so one record can mark several kinds at once.
    ''' </summary>
    Private _esCorreccionAplomos As Boolean = False
    ''' <summary>
    ''' Stored whether or not EsHerrajeEspecial is True.
    ''' </summary>
    Private _descHerrajeEspecial As String = ""
    Private _herrador As String = ""
    Private _Observaciones As String = ""
    ''' <summary>
    ''' MinValue means no next date has been stored yet.
    ''' </summary>
    Private _proximaFecha As Date = System.DateTime.MinValue
    ''' <summary>
    ''' Each instance builds its own CTarea, dated the construction day with Prioridad "Baja", so
    ''' TareaAsociada is never Nothing unless a caller assigns Nothing.
    ''' </summary>
    Private _tarea As New CTarea

#Region "Constructores"
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "Metodos Redefinidos"
#End Region

#Region "Propiedades de la Clase"
    Public Property idHerraje() As Integer
        Get
            Return Me._idHerraje
        End Get
        Set(ByVal Value As Integer)
            ' oid is written before the integer and both end with the same value; for example, 9
            ' gives oid "9".
            Me.oid = Value.ToString
            Me._idHerraje = Value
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
    Public Property EsHerrajeAnterior() As Boolean
        Get
            Return Me._esHerrajeAnterior
        End Get
        Set(ByVal Value As Boolean)
            Me._esHerrajeAnterior = Value
        End Set
    End Property
    Public Property EsHerrajePosterior() As Boolean
        Get
            Return Me._esHerrajePosterior
        End Get
        Set(ByVal Value As Boolean)
            Me._esHerrajePosterior = Value
        End Set
    End Property
    Public Property EsCorreccionAplomos() As Boolean
        Get
            Return Me._esCorreccionAplomos
        End Get
        Set(ByVal Value As Boolean)
            Me._esCorreccionAplomos = Value
        End Set
    End Property
    Public Property EsHerrajeEspecial() As Boolean
        Get
            Return Me._esHerrajeEspecial
        End Get
        Set(ByVal Value As Boolean)
            Me._esHerrajeEspecial = Value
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
    Public Property TareaAsociada() As CTarea
        Get
            Return Me._tarea
        End Get
        Set(ByVal Value As CTarea)
            ' Replaces the reference, and the previously held task is dropped from this object.
            Me._tarea = Value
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
    Public Property ProximaFecha() As Date
        Get
            Return Me._proximaFecha
        End Get
        Set(ByVal Value As Date)
            Me._proximaFecha = Value
        End Set
    End Property
    Public Property Herrador() As String
        Get
            Return Me._herrador
        End Get
        Set(ByVal Value As String)
            Me._herrador = Value
        End Set
    End Property
    Public Property DescripcionHerrajeEspecial() As String
        Get
            Return Me._descHerrajeEspecial
        End Get
        Set(ByVal Value As String)
            Me._descHerrajeEspecial = Value
        End Set
    End Property
#End Region
    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerHerraje
    End Function
    Public Shared Function GetHerrajes(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerHerraje.Leer(pFiltro)
    End Function

End Class
