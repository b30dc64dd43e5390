' Holds one image entry (owner key, date, description, location, sequence number and name) whose
' key lives in the inherited oid, exposed here as oidImagen. Reads and sequence updates go to
' BrokerImagen, fetched from BrokerMgr.GetInstance() on every call. The shared getters return
' either a Collection or a DataSet for a filter, and ActualizarSecuencia hands the whole object to
' the broker.
Imports System.Data.SqlClient
Public Class CImagen
    Inherits ObjetoPersistente


    ''' <summary>
    ''' String fields start as "Indefinido" and the date as MinValue, so a new object carries these
    ''' values until a setter or the broker replaces them; only _nombre starts empty.
    ''' </summary>
    Private _oidC As String = "Indefinido"
    Private _fecha As Date = System.DateTime.MinValue
    Private _desc As String = "Indefinido"
    Private _ubicacion As String = "Indefinido"
    ''' <summary>
    ''' Stays -1 until assigned, and UpdateSecuencia receives whatever value is held at call time.
    ''' </summary>
    Private _secuencia As Integer = -1
    Private _nombre As String = ""


#Region "Constructores"
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal oidImg As String)
        MyBase.New()
        Me.oid = oidImg
    End Sub
#End Region

#Region "Metodos Redefinidos"
#End Region
#Region "Propiedades de la Clase"

    ''' <summary>
    ''' Alias for the inherited oid, so New(oidImg) and this setter write to the same place.
    ''' </summary>
    Public Property oidImagen() As String
        Get
            Return Me.oid
        End Get
        Set(ByVal Value As String)
            Me.oid = Value
        End Set
    End Property

    Public Property oidC() As String
        Get
            Return Me._oidC
        End Get
        Set(ByVal Value As String)
            Me._oidC = Value
        End Set
    End Property
    Public Property Nombre() As String
        Get
            Return Me._nombre
        End Get
        Set(ByVal Value As String)
            Me._nombre = Value
        End Set
    End Property

    Public Property Fecha() As Date
        Get
            Return Me._fecha
        End Get
        Set(ByVal Value As Date)
            ' Only the date part is kept: assigning a day at 14:35 stores that day at 00:00.
            Me._fecha = Value.Date
        End Set
    End Property
    Public Property Descripcion() As String
        Get
            Return Me._desc
        End Get
        Set(ByVal Value As String)
            Me._desc = Value
        End Set
    End Property

    Public Property Ubicacion() As String
        Get
            Return Me._ubicacion
        End Get
        Set(ByVal Value As String)
            Me._ubicacion = Value
        End Set
    End Property

    Public Property Secuencia() As Integer
        Get
            Return Me._secuencia
        End Get
        Set(ByVal Value As Integer)
            Me._secuencia = Value
        End Set
    End Property

#End Region
    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerImagen
    End Function
    Public Shared Function GetImagenes(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerImagen.Leer(pFiltro)
    End Function
    Public Shared Function GetDSImagenes(ByVal pFiltro As MGFiltro) As DataSet
        Return BrokerMgr.GetInstance().BrokerImagen.GetImagenes(pFiltro)
    End Function
    ''' <summary>
    ''' Passes Me, so the broker reads the current Secuencia when called; set Secuencia before
    ''' calling.
    ''' </summary>
    Public Sub ActualizarSecuencia()
        BrokerMgr.GetInstance.BrokerImagen.UpdateSecuencia(Me)
    End Sub
End Class
