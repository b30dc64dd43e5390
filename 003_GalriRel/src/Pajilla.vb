''' <summary>
''' Persistent record whose identity lives in the inherited oid, with the rest of its data held in
''' plain fields that start at fixed defaults. GetBroker ties each instance to the shared Pajilla
''' broker. The shared GetPajillas reads a filtered Collection through that same broker.
''' </summary>
Public Class Pajilla
  Inherits ObjetoPersistente

#Region "Atributos"
  Private _numero As Integer = 0
  ''' <summary>
  ''' Starts at -1 until a value is assigned. The String property idColecta converts to and from
  ''' this Integer, so assigning a non-numeric string fails at the conversion.
  ''' </summary>
  Private _idColecta As Integer = -1
  Private _destinatario As String = ""
  ''' <summary>
  ''' Date.MinValue is what callers see until a send date is assigned.
  ''' </summary>
  Private _fechaDeEnvio As Date = Date.MinValue
  Private _estado As EstadoPajilla = EstadoPajilla.Disponible
  Private _observaciones As String = ""
  Private _precio As Double = 0.0
#End Region

#Region "Enumerador Interno"
  ''' <summary>
  ''' Values 0 to 2 are fixed explicitly, so stored numbers keep mapping to the same states. Any new
  ''' member should leave these numbers unchanged.
  ''' </summary>
  Enum EstadoPajilla
    Disponible = 0
    Enviada = 1
    Descartada = 2
  End Enum
#End Region

#Region "Constructores"
  Public Sub New()
  End Sub

  ''' <summary>
  ''' The Integer id is stored through the inherited oid, which idPajilla then exposes as a String.
  ''' </summary>
  Public Sub New(ByVal idPajilla As Integer)
    oid = idPajilla
  End Sub
#End Region

#Region "Propiedades"
  Public Property idPajilla() As String
    Get
      Return oid
    End Get
    Set(ByVal value As String)
      oid = value
    End Set
  End Property

  Public Property idColecta As String
    Get
      Return _idColecta
    End Get
    Set(ByVal value As String)
      _idColecta = value
    End Set
  End Property

  Public Property Estado As EstadoPajilla
    Get
      Return _estado
    End Get
    Set(ByVal value As EstadoPajilla)
      _estado = value
    End Set
  End Property

  Public Property Observaciones() As String
    Get
      Return _observaciones
    End Get
    Set(ByVal value As String)
      _observaciones = value
    End Set
  End Property

  Public Property FechaEnvio As Date
    Get
      Return _fechaDeEnvio
    End Get
    Set(ByVal value As Date)
      _fechaDeEnvio = value
    End Set
  End Property

  Public Property Destinatario As String
    Get
      Return _destinatario
    End Get
    Set(ByVal value As String)
      _destinatario = value
    End Set
  End Property

  Public Property Numero As Integer
    Get
      Return _numero
    End Get
    Set(ByVal value As Integer)
      _numero = value
    End Set
  End Property

  Public Property Precio As Double
    Get
      Return _precio
    End Get
    Set(ByVal value As Double)
      _precio = value
    End Set
  End Property

#End Region

#Region "Propiedades Heredadas"

  Protected Overrides Function GetBroker() As Broker
    Return BrokerMgr.GetInstance.BrokerPajilla
  End Function
#End Region

#Region "Metodos Propios de la Clase"

  ''' <summary>
  ''' Passes the filter straight to the broker's Leer and returns its Collection unchanged.
  ''' </summary>
  Shared Function GetPajillas(ByVal pFiltro As MGFiltro) As Collection
    Return BrokerMgr.GetInstance.BrokerPajilla.Leer(pFiltro)
  End Function

#End Region


End Class
