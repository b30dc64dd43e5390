''' <summary>
''' Persistent custom training session that belongs to a training through oidEntrenamiento. It
''' carries a date, a trainer, general notes and an EsquemaEntrenamiento holding the session data.
''' Its numeric id lives in its own field, and only the property setter mirrors that id into the
''' inherited oid. Sessions are read through the SesionCustom broker from BrokerMgr.
''' </summary>
Public Class SesionCustom
  Inherits ObjetoPersistente
#Region "Atributos"
  Private _oidEntrenamiento As String = "Indefinido"
  ''' <summary>
  ''' Held as Object with a starting value of -1, and read back as Integer by
  ''' idSesionEntrenamientoCustom.
  ''' </summary>
  Private _idSesion As Object = -1
  ''' <summary>
  ''' Date.Now.Date drops the time of day, so a new session is dated at midnight of the day it is
  ''' created.
  ''' </summary>
  Private _fecha As Date = Date.Now.Date
  ''' <summary>
  ''' Each instance gets its own EsquemaEntrenamiento, so sessions do not share session data unless
  ''' a caller assigns the same object to several of them.
  ''' </summary>
  Private _DatosSesion As New EsquemaEntrenamiento
  Private _entrenador As String = ""
  Private _obsGenerales As String = ""
#End Region

#Region "Constructores"
  Public Sub New()
  End Sub

  ''' <summary>
  ''' Stores the id only in _idSesion and leaves oid untouched. Use the property setter when oid
  ''' must match the id.
  ''' </summary>
  Public Sub New(ByVal idSesion As Integer)
    _idSesion = idSesion
  End Sub
#End Region

#Region "Propiedades Particulares"
  ''' <summary>
  ''' The setter keeps both fields in step. For example, assigning 42 sets _idSesion to 42 and oid
  ''' to "42".
  ''' </summary>
  Public Property idSesionEntrenamientoCustom As Integer
    Get
      Return _idSesion
    End Get
    Set(value As Integer)
      oid = value.ToString
      _idSesion = value
    End Set
  End Property

  Public Property oidEntrenamiento As String
    Get
      Return _oidEntrenamiento
    End Get
    Set(value As String)
      _oidEntrenamiento = value
    End Set
  End Property

  Public Property Fecha() As Date
    Get
      Return _fecha
    End Get
    Set(ByVal value As Date)
      _fecha = value
    End Set
  End Property

  Public Property Entrenador As String
    Get
      Return _entrenador
    End Get
    Set(value As String)
      _entrenador = value
    End Set
  End Property

  Public Property ObservacionesGenerales() As String
    Get
      Return _obsGenerales
    End Get
    Set(ByVal value As String)
      _obsGenerales = value
    End Set
  End Property

  Public Property DatosDeLaSesion As EsquemaEntrenamiento
    Get
      Return _DatosSesion
    End Get
    Set(ByVal value As EsquemaEntrenamiento)
      _DatosSesion = value
    End Set
  End Property
#End Region

#Region "Propiedades Heredadas"
  Protected Overrides Function GetBroker() As Broker
    Return BrokerMgr.GetInstance.BrokerSesionCustom
  End Function
#End Region

#Region "Metodos Propios de la Clase"
  Public Shared Function GetSesiones(ByVal pFiltro As MGFiltro) As Collection
    GetSesiones = BrokerMgr.GetInstance.BrokerSesionCustom.Leer(pFiltro)
  End Function
#End Region

End Class
