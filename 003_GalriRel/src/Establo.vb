' Describes a layout of up to four rows of boxes: a name, an orientation flag, a TipoDeDisposicion
' value, a row count and a box count per row, with every count starting at 1. Shared methods read
' records, combo tables, empty boxes and one key's placement through BrokerEstablo.
' GetCantidadMaximaDeBoxesPorLinea derives the widest row from the four counts.
Imports System.Data.SqlClient
Public Class Establo
    Inherits ObjetoPersistente

    Private _Nombre As String = "Establo1"
    Private _PosicionHorizontal As Boolean = True
    ''' <summary>
    ''' Disposicion and CantidadHileras are set independently; nothing here keeps the layout and the
    ''' row count in step.
    ''' </summary>
    Private _Disposicion As TipoDeDisposicion = TipoDeDisposicion.Layout_1_1_1_1
    Private _cantHileras As Integer = 1
    Private _hileraUno As Integer = 1
    Private _hileraDos As Integer = 1
    Private _hileraTres As Integer = 1
    Private _hileraCuatro As Integer = 1

    ''' <summary>
    ''' Members start at 1, so converting a stored 0 gives a value that matches no named member.
    ''' </summary>
    Public Enum TipoDeDisposicion
        Layout_1_2_1 = 1
        Layout_1_1_1_1 = 2
        Layout_2_2 = 3
    End Enum
#Region "Constructores"
    ''' <summary>
    ''' The implicit base call still runs, because VB adds MyBase.New() when none is written.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal idEstablo As String)
        MyBase.New()
        Me.oid = idEstablo
    End Sub
#End Region
#Region "Metodos Redefinidos"
#End Region
#Region "Propiedades de la Clase"
    Public Property oidEstablo() As String
        Get
            Return Me.oid
        End Get
        Set(ByVal Value As String)
            Me.oid = Value
        End Set
    End Property
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set(ByVal Value As String)
            Me._Nombre = Value
        End Set
    End Property
    Public Property TienePosicionHorizontal() As Boolean
        Get
            Return Me._PosicionHorizontal
        End Get
        Set(ByVal Value As Boolean)
            Me._PosicionHorizontal = Value
        End Set
    End Property
    Public Property BoxesHilera1() As Integer
        Get
            Return Me._hileraUno
        End Get
        Set(ByVal Value As Integer)
            Me._hileraUno = Value
        End Set
    End Property
    Public Property BoxesHilera2() As Integer
        Get
            Return Me._hileraDos
        End Get
        Set(ByVal Value As Integer)
            Me._hileraDos = Value
        End Set
    End Property
    Public Property BoxesHilera3() As Integer
        Get
            Return Me._hileraTres
        End Get
        Set(ByVal Value As Integer)
            Me._hileraTres = Value
        End Set
    End Property
    Public Property BoxesHilera4() As Integer
        Get
            Return Me._hileraCuatro
        End Get
        Set(ByVal Value As Integer)
            Me._hileraCuatro = Value
        End Set
    End Property
    Public Property CantidadHileras() As Integer
        Get
            Return Me._cantHileras
        End Get
        Set(ByVal Value As Integer)
            Me._cantHileras = Value
        End Set
    End Property

    Public Property Disposicion() As TipoDeDisposicion
        Get
            Return Me._Disposicion
        End Get
        Set(ByVal Value As TipoDeDisposicion)
            Me._Disposicion = Value
        End Set
    End Property

#End Region

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerEstablo
    End Function
    Public Shared Function GetEstablos(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerEstablo.Leer(pFiltro)
    End Function
    Public Shared Function GetEstablosCombo(ByVal pFiltro As MGFiltro) As DataTable
        Return BrokerMgr.GetInstance().BrokerEstablo.LeerEstablosCombo(pFiltro)

    End Function
    ''' <summary>
    ''' Takes no filter; the broker's GetBoxesVacios decides which boxes it returns.
    ''' </summary>
    Public Shared Function GetBoxesDisponibles() As DataTable
        Return BrokerMgr.GetInstance().BrokerEstablo.GetBoxesVacios()
    End Function
    ''' <summary>
    ''' Returns a DataTable for a single key rather than a filtered list.
    ''' </summary>
    Public Shared Function GetInfoCaballoEstablo(ByVal oidCaballo As String) As DataTable
        Return BrokerMgr.GetInstance().BrokerEstablo.GetInfoCaballoEstablo(oidCaballo)
    End Function

    ''' <summary>
    ''' Compares all four counts whatever CantidadHileras says; with rows 3, 2, 6 and 1 and
    ''' CantidadHileras 2, the result is 6, taken from the third row.
    ''' </summary>
    Public Function GetCantidadMaximaDeBoxesPorLinea() As Integer
        Dim max As Integer = Me.BoxesHilera1
        If max < BoxesHilera2 Then max = BoxesHilera2
        If max < BoxesHilera3 Then max = BoxesHilera3
        If max < BoxesHilera4 Then max = BoxesHilera4
        Return max
    End Function
End Class
