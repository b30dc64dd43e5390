' Holds one record with a date, a key in oidCaballo, a dose count, a diluent, a responsible name
' and notes, identified by an integer id kept next to the inherited string oid. Persistence goes
' through BrokerColecta, and GetColectas returns the broker's Collection for a filter.
Imports System.Data.SqlClient
Public Class Colecta
    Inherits ObjetoPersistente

    ''' <summary>
    ''' Has no initializer, so it reads 0 after New().
    ''' </summary>
    Private _idColecta As Integer
    Private _fecha As Date = System.DateTime.MinValue
    Private _oidCaballo As String = ""
    ''' <summary>
    ''' Starts at 0 and has no range check.
    ''' </summary>
    Private _cantDosis As Integer = 0
    Private _diluyente As String = ""
    Private _responsable As String = ""
    Private _observaciones As String = ""

#Region "Constructores"
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal idColecta As Integer)
        MyBase.New()
        ' Both oid and idColecta are set here. After New(5), oid is "5" and idColecta reads 5.
        Me.oid = CType(idColecta, String)
        Me._idColecta = idColecta
    End Sub
#End Region
#Region "Metodos Redefinidos"
#End Region
#Region "Propiedades de la Clase"
    ''' <summary>
    ''' Unlike the id constructor, this setter updates only _idColecta and leaves oid as it was.
    ''' </summary>
    Public Property idColecta() As Integer
        Get
            Return Me._idColecta
        End Get
        Set(ByVal Value As Integer)
            Me._idColecta = Value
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
    Public Property Responsable() As String
        Get
            Return Me._responsable
        End Get
        Set(ByVal Value As String)
            Me._responsable = Value
        End Set
    End Property
    Public Property Observaciones() As String
        Get
            Return Me._observaciones
        End Get
        Set(ByVal Value As String)
            Me._observaciones = Value
        End Set
    End Property
    Public Property CantidadDosis() As Integer
        Get
            Return Me._cantDosis
        End Get
        Set(ByVal Value As Integer)
            Me._cantDosis = Value
        End Set
    End Property
    Public Property Diluyente() As String
        Get
            Return Me._diluyente
        End Get
        Set(ByVal Value As String)
            Me._diluyente = Value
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
#End Region
    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerColecta
    End Function
    Public Shared Function GetColectas(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerColecta.Leer(pFiltro)
    End Function

End Class
