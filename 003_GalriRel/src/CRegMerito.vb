' Holds one merit record (owner key, integer score, country and last-change date) keyed by the
' inherited oid, with reads done by BrokerRegMerito through the shared GetRegMeritos.
Imports System.Data.SqlClient
Public Class CRegMerito
    Inherits ObjetoPersistente


    Private _oidC As String = "Indefinido"
    ''' <summary>
    ''' Starts at 0 rather than a placeholder, so an unset score reads the same as a real zero.
    ''' </summary>
    Private _puntuacion As Int32 = 0
    Private _pais As String = "Indefinido"
    Private _lastModif As Date = System.DateTime.MinValue

#Region "Constructores"
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal unOid As String)
        MyBase.New()
        Me.oid = unOid
    End Sub
#End Region
#Region "Metodos Redefinidos"
#End Region
#Region "Propiedades de la Clase"
    ''' <summary>
    ''' A view of the inherited oid with no separate field behind it.
    ''' </summary>
    Public Property oidMerito() As String
        Get
            Return Me.oid
        End Get
        Set(ByVal Value As String)
            Me.oid = Value
        End Set
    End Property
    Public Property OidC() As String
        Get
            Return Me._oidC
        End Get
        Set(ByVal Value As String)
            Me._oidC = Value
        End Set
    End Property

    Public Property puntuacion() As Int32
        Get
            Return Me._puntuacion
        End Get
        Set(ByVal Value As Int32)
            Me._puntuacion = Value
        End Set
    End Property
    Public Property pais() As String
        Get
            Return Me._pais
        End Get
        Set(ByVal Value As String)
            Me._pais = Value
        End Set
    End Property
    ''' <summary>
    ''' Stores the value as given, time part included, unlike CImagen.Fecha, which keeps only the
    ''' date.
    ''' </summary>
    Public Property UltimaModificacion() As Date
        Get
            Return Me._lastModif
        End Get
        Set(ByVal Value As Date)
            Me._lastModif = Value
        End Set
    End Property
#End Region
    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerRegMerito
    End Function
    ''' <summary>
    ''' Shared, so no instance is needed; the filter reaches the broker's Leer unchanged.
    ''' </summary>
    Public Shared Function GetRegMeritos(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerRegMerito.Leer(pFiltro)
    End Function
End Class
