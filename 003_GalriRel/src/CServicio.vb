' Holds one service record that links two string keys (oidYegua and oidPadrillo) with a start and
' end date, an estimated date, an integer type, a description, two ids, and a confirmation flag
' with its own date. Every value is a plain stored field, and no property checks one value against
' another. Persistence goes through BrokerServicio, and GetServicios returns that broker's
' Collection for a filter.
Imports System.Data.SqlClient
Public Class CServicio
    Inherits ObjetoPersistente

    Private _oidYegua As String = "Indefinido"
    Private _oidPadrillo As String = "Indefinido"
    ''' <summary>
    ''' A time-only literal such as #12:00:00 AM# is midnight on 1 January of year 1, the same
    ''' moment as Date.MinValue; all four date fields start there.
    ''' </summary>
    Private _fechaInicial As Date = #12:00:00 AM#
    Private _fechaFinal As Date = #12:00:00 AM#
    ''' <summary>
    ''' Stays -1 until a type is assigned; this class gives the integers no meaning.
    ''' </summary>
    Private _tipo As Int32 = -1
    Private _fechaEstimada As Date = #12:00:00 AM#
    Private _descripcion As String = "Indefinido"
    ''' <summary>
    ''' _idAsiento stays -1 and _idProducto "Indefinido" until set.
    ''' </summary>
    Private _idAsiento As Integer = -1
    Private _idProducto As String = "Indefinido"
    Private _preñezConfirmada As Boolean = False
    Private _fechaConfirmacion As Date = #12:00:00 AM#
#Region "Constructores"
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal oidServ As String)
        MyBase.New()
        Me.oid = oidServ
    End Sub
#End Region
#Region "Propiedades de la Clase"

    Public Property oidServ() As String
        Get
            Return Me.oid
        End Get
        Set(ByVal Value As String)
            Me.oid = Value
        End Set
    End Property

    Public Property oidYegua() As String
        Get
            Return Me._oidYegua
        End Get
        Set(ByVal Value As String)
            Me._oidYegua = Value
        End Set
    End Property
    Public Property oidPadrillo() As String
        Get
            Return Me._oidPadrillo
        End Get
        Set(ByVal Value As String)
            Me._oidPadrillo = Value
        End Set
    End Property
    ''' <summary>
    ''' No check keeps FechaFinal at or after FechaInicial; both are stored as given.
    ''' </summary>
    Public Property FechaFinal() As Date
        Get
            Return Me._fechaFinal
        End Get
        Set(ByVal Value As Date)
            Me._fechaFinal = Value
        End Set
    End Property
    Public Property FechaInicial() As Date
        Get
            Return Me._fechaInicial
        End Get
        Set(ByVal Value As Date)
            Me._fechaInicial = Value
        End Set
    End Property
    Public Property FechaEstimParto() As Date
        Get
            Return Me._fechaEstimada
        End Get
        Set(ByVal Value As Date)
            Me._fechaEstimada = Value
        End Set
    End Property
    Public Property Descripcion() As String
        Get
            Return Me._descripcion
        End Get
        Set(ByVal Value As String)
            Me._descripcion = Value
        End Set
    End Property
    Public Property Tipo() As Int32
        Get
            Return Me._tipo
        End Get
        Set(ByVal Value As Int32)
            Me._tipo = Value
        End Set
    End Property
    ''' <summary>
    ''' Nothing ties this flag to FechaConfirmacionPreñez, so setting one leaves the other unchanged
    ''' and callers must keep them consistent.
    ''' </summary>
    Public Property PreñezConfirmada() As Boolean
        Get
            Return Me._preñezConfirmada
        End Get
        Set(ByVal Value As Boolean)
            Me._preñezConfirmada = Value
        End Set
    End Property
    Public Property FechaConfirmacionPreñez() As Date
        Get
            Return Me._fechaConfirmacion
        End Get
        Set(ByVal Value As Date)
            Me._fechaConfirmacion = Value
        End Set
    End Property
    Public Property IdProducto() As String
        Get
            Return Me._idProducto
        End Get
        Set(ByVal Value As String)
            Me._idProducto = Value
        End Set
    End Property
    Public Property IdAsiento() As Integer
        Get
            Return Me._idAsiento
        End Get
        Set(ByVal Value As Integer)
            Me._idAsiento = Value
        End Set
    End Property

#End Region

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerServicio
    End Function
    ''' <summary>
    ''' Shared reader; the filter goes straight to BrokerServicio.Leer.
    ''' </summary>
    Public Shared Function GetServicios(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerServicio.Leer(pFiltro)
    End Function

End Class
