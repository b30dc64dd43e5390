''' <summary>
''' Persistent endurance-session record tied to a training by oidEntrenamiento and identified by the
''' inherited oid. It holds distance, elapsed time, speeds, pulse readings at set points, a demand
''' level and notes as independent values. The class computes nothing from them. Sessions are read
''' through the SesionResistencia broker from BrokerMgr.
''' </summary>
Public Class SesionResistencia
  Inherits ObjetoPersistente
#Region "Atributos"
  ''' <summary>
  ''' Has no initializer, so it is Nothing until assigned, unlike SesionCustom, which starts at
  ''' "Indefinido".
  ''' </summary>
  Private _oidEntrenamiento As String
  ''' <summary>
  ''' Date.Now keeps the time of day, whereas SesionCustom strips it with .Date.
  ''' </summary>
  Private _fecha As Date = Date.Now
  Private _distancia As Double = 0.0
  ''' <summary>
  ''' Starts as a zero TimeSpan.
  ''' </summary>
  Private _tiempoEmpleado As New TimeSpan(0, 0, 0)
  Private _velocidadMax As Double = 0.0
  Private _velocidadMin As Double = 0.0
  ''' <summary>
  ''' Speeds are stored, not derived. For example, setting Distancia to 10 and TiempoEmpleado to one
  ''' hour leaves VelocidadPromedio at 0 until it is assigned.
  ''' </summary>
  Private _velocidadPromedio As Double = 0.0
  ''' <summary>
  ''' Pulse readings are held as Double, so fractional averages are kept.
  ''' </summary>
  Private _pulsaciones5min As Double = 0
  Private _pulsaciones10min As Double = 0
  Private _pulsaciones30min As Double = 0
  Private _pulsacionesEnReposo As Double = 0
  ''' <summary>
  ''' Free text whose default is "Media". Nothing in this class restricts it to a fixed set of
  ''' values.
  ''' </summary>
  Private _exigencia As String = "Media"
  Private _observaciones As String = ""
#End Region

#Region "Constructor"
  Sub New()
  End Sub

  ''' <summary>
  ''' Takes the oid as a String and stores it unchanged.
  ''' </summary>
  Sub New(ByVal oidSesionResistencia As String)
    oid = oidSesionResistencia
  End Sub
#End Region

#Region "Propiedades Particulares"
  Public Property oidSesionResistencia() As String
    Get
      Return oid
    End Get
    Set(ByVal value As String)
      oid = value
    End Set
  End Property

  Public Property oidEntrenamiento() As String
    Get
      Return _oidEntrenamiento
    End Get
    Set(ByVal value As String)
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

  Public Property Distancia() As Double
    Get
      Return _distancia
    End Get
    Set(ByVal value As Double)
      _distancia = value
    End Set
  End Property

  Public Property TiempoEmpleado() As TimeSpan
    Get
      Return _tiempoEmpleado
    End Get
    Set(ByVal value As TimeSpan)
      _tiempoEmpleado = value
    End Set
  End Property

  Public Property VelocidadMaxima() As Double
    Get
      Return _velocidadMax
    End Get
    Set(ByVal value As Double)
      _velocidadMax = value
    End Set
  End Property

  Public Property VelocidadMinima() As Double
    Get
      Return _velocidadMin
    End Get
    Set(ByVal value As Double)
      _velocidadMin = value
    End Set
  End Property

  Public Property VelocidadPromedio() As Double
    Get
      Return _velocidadPromedio

    End Get
    Set(ByVal value As Double)
      _velocidadPromedio = value
    End Set
  End Property

  Public Property Pulsaciones5Min() As Double
    Get
      Return _pulsaciones5min
    End Get
    Set(ByVal value As Double)
      _pulsaciones5min = value
    End Set
  End Property

  Public Property Pulsaciones10Min() As Double
    Get
      Return _pulsaciones10min
    End Get
    Set(ByVal value As Double)
      _pulsaciones10min = value
    End Set
  End Property

  Public Property Pulsaciones30Min() As Double
    Get
      Return _pulsaciones30min
    End Get
    Set(ByVal value As Double)
      _pulsaciones30min = value
    End Set
  End Property

  Public Property PulsacionesEnReposo() As Double
    Get
      Return _pulsacionesEnReposo
    End Get
    Set(ByVal value As Double)
      _pulsacionesEnReposo = value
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

  Public Property Exigencia() As String
    Get
      Return _exigencia
    End Get
    Set(ByVal value As String)
      _exigencia = value
    End Set
  End Property
#End Region

#Region "Propiedades Heredadas"
  Protected Overrides Function GetBroker() As Broker
    Return BrokerMgr.GetInstance.BrokerSesionResistencia
  End Function
#End Region

#Region "Metodos Propios de la Clase"

  ''' <summary>
  ''' Returns the broker's Collection for the filter unchanged.
  ''' </summary>
  Shared Function GetSesiones(ByVal pFiltro As MGFiltro) As Collection
    Return BrokerMgr.GetInstance.BrokerSesionResistencia.Leer(pFiltro)
  End Function


#End Region

End Class
