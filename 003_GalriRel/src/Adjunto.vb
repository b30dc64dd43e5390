' Holds the data of an attachment record and persists it through the broker layer. The inherited
' ObjetoPersistente logic reaches the attachment broker via GetBroker. The shared GetAdjuntos
' reads a filtered collection through that same broker. Each instance carries a numeric id, an
' oidC link, a name, a location, an extension and a date.
Imports BrokerPersistencia

Public Class Adjunto
    Inherits ObjetoPersistente


    Private _oidC As String = ""
    Private _idAdjunto As Integer = -1
    ''' <summary>
    ''' Nothing for a Date is its default value, DateTime.MinValue, so an attachment whose date is
    ''' never set reports that value.
    ''' </summary>
    Private _fecha As Date = Nothing
    Private _nombre As String = ""
    Private _ubicacion As String = ""
    Private _extension As String = ""

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Both the inherited oid and _idAdjunto start from the same number. Setting idAdjunto
    ''' afterwards changes only _idAdjunto, so the two can then differ.
    ''' </summary>
    Public Sub New(ByVal idAdjunto As Integer)
        MyBase.New()
        oid = idAdjunto
        _idAdjunto = idAdjunto

    End Sub

    Public Property idAdjunto() As Integer
        Get
            Return Me._idAdjunto
        End Get
        Set(ByVal value As Integer)
            Me._idAdjunto = value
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


    Public Property Nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal Value As String)
            _nombre = Value
        End Set
    End Property

    Public Property Fecha() As Date
        Get
            Return Me._fecha
        End Get
        Set(ByVal Value As Date)
            ' Keeps only the calendar day: a value with a time of 14:30 is stored with the time
            ' 00:00.
            Me._fecha = Value.Date
        End Set
    End Property

    Public Property Extension() As String
        Get
            Return Me._extension
        End Get
        Set(ByVal Value As String)
            Me._extension = Value
        End Set
    End Property


    Public Property Ubicacion() As String
        Get
            Return _ubicacion
        End Get
        Set(ByVal Value As String)
            _ubicacion = Value
        End Set
    End Property


    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerAdjunto
    End Function

    Public Shared Function GetAdjuntos(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance.BrokerAdjunto.Leer(pFiltro)
    End Function

End Class
