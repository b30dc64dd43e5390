''' <summary>
''' Persistent paddock with its name, area, topography, pasture text and three graded conditions.
''' Its identity is its own Integer field, not the inherited oid. The shared methods pass paddock
''' and horse ids straight to the single Potrero broker from BrokerMgr, covering listing, counting,
''' moving and removing horses and reading or editing entry data. Horses are identified by an oid
''' string and paddocks by an Integer throughout.
''' </summary>
Public Class Potrero
  Inherits ObjetoPersistente

#Region "Enumerador Interno"
  ''' <summary>
  ''' Grades run from 1 to 3 with no zero member. Every new paddock starts at Bueno for water, shade
  ''' and pasture.
  ''' </summary>
  Enum Grado
    Bueno = 1
    Medio = 2
    Bajo = 3
  End Enum
#End Region

#Region "Atributos"
  ''' <summary>
  ''' Kept separate from the inherited oid. Neither the constructor nor idPotrero touches oid, so
  ''' any code that reads oid does not see this value.
  ''' </summary>
  Private _idPotrero As Integer = 0
  Private _nombre As String = ""
  Private _gradoAgua As Grado = Grado.Bueno
  Private _gradoSombra As Grado = Grado.Bueno
  Private _gradoPastura As Grado = Grado.Bueno
  ''' <summary>
  ''' Stored as given, with no unit conversion and no range check in this class.
  ''' </summary>
  Private _superficie As Double = 0.0
  Private _otrosAnimales As Integer = 0
  Private _topografia As String = ""
  Private _observaciones As String = ""
  Private _pastura As String = ""
#End Region

#Region "Constructores"
  Sub New()
  End Sub
  ''' <summary>
  ''' Sets only _idPotrero. The other fields keep their defaults until they are assigned.
  ''' </summary>
  Sub New(ByVal idPot As Integer)
    _idPotrero = idPot
  End Sub
#End Region

#Region "Propiedades"
  Public Property idPotrero As Integer
    Get
      Return _idPotrero
    End Get
    Set(ByVal value As Integer)
      _idPotrero = value
    End Set
  End Property

  Public Property Nombre As String
    Get
      Return _nombre
    End Get
    Set(ByVal value As String)
      _nombre = value
    End Set
  End Property

  Public Property Observaciones As String
    Get
      Return _observaciones
    End Get
    Set(ByVal value As String)
      _observaciones = value
    End Set
  End Property

  Public Property NivelDeAgua As Grado
    Get
      Return _gradoAgua
    End Get
    Set(ByVal value As Grado)
      _gradoAgua = value
    End Set
  End Property

  Public Property NivelDePastura As Grado
    Get
      Return _gradoPastura
    End Get
    Set(ByVal value As Grado)
      _gradoPastura = value
    End Set
  End Property

  Public Property NivelDeSombra As Grado
    Get
      Return _gradoSombra
    End Get
    Set(ByVal value As Grado)
      _gradoSombra = value
    End Set
  End Property

  Public Property Superficie As Double
    Get
      Return _superficie
    End Get
    Set(ByVal value As Double)
      _superficie = value
    End Set
  End Property

  Public Property CantidadOtrosAnimales As Integer
    Get
      Return _otrosAnimales
    End Get
    Set(ByVal value As Integer)
      _otrosAnimales = value
    End Set
  End Property

  Public Property Topografia As String
    Get
      Return _topografia
    End Get
    Set(ByVal value As String)
      _topografia = value
    End Set
  End Property

  Public Property Pasturas As String
    Get
      Return _pastura
    End Get
    Set(ByVal value As String)
      _pastura = value
    End Set
  End Property
#End Region

#Region "Metodos Propios de la Clase"
  Protected Overrides Function GetBroker() As Broker
    Return BrokerMgr.GetInstance.BrokerPotrero
  End Function

  ''' <summary>
  ''' Returns the broker's Collection for the filter unchanged.
  ''' </summary>
  Public Shared Function GetPotreros(ByVal pFiltro As MGFiltro) As Collection
    Return BrokerMgr.GetInstance.BrokerPotrero.Leer(pFiltro)
  End Function

  ''' <summary>
  ''' The count comes from the broker for the given paddock id and is not derived from any field
  ''' here.
  ''' </summary>
  Public Shared Function GetCantidadCaballos(ByVal idPotrero As Integer) As Integer
    Return BrokerMgr.GetInstance.BrokerPotrero.GetCantidadCaballos(idPotrero)
  End Function

  ''' <summary>
  ''' Takes a horse oid and returns whatever Potrero object the broker builds for it.
  ''' </summary>
  Public Shared Function GetPotreroDelCaballo(ByVal oidCaballo As String) As Potrero
    Return BrokerMgr.GetInstance.BrokerPotrero.GetPotreroDelCaballo(oidCaballo)
  End Function

  ''' <summary>
  ''' Needs both ids, the horse oid and the paddock id. The result is the broker's DataSet as
  ''' returned.
  ''' </summary>
  Public Shared Function GetInformacionPotreroCaballo(ByVal oidCaballo As String, _
                                                ByVal idPotrero As Integer) As DataSet
    Return BrokerMgr.GetInstance.BrokerPotrero.GetInfoCaballoPotrero(oidCaballo, _
                                                                     idPotrero)
  End Function

  ''' <summary>
  ''' Edits the date and observations recorded for a horse already in the paddock. The Boolean comes
  ''' unchanged from the broker.
  ''' </summary>
  Public Shared Function EditarDatosIngreso(ByVal idPotrero As Integer, _
                                            ByVal oidCaballo As String, _
                                            ByVal fecha As Date, _
                                            ByVal observaciones As String) As Boolean
    Return BrokerMgr.GetInstance.BrokerPotrero.EditarDatosIngreso(idPotrero, _
                                                                  oidCaballo, _
                                                                  fecha, _
                                                                  observaciones)
  End Function

  ''' <summary>
  ''' Same argument order as EditarDatosIngreso: paddock id first, then horse oid, date and
  ''' observations.
  ''' </summary>
  Public Shared Function AgregarCaballo(ByVal idPotrero As Integer, _
                                            ByVal oidCaballo As String, _
                                            ByVal fecha As Date, _
                                            ByVal observaciones As String) As Boolean
    Return BrokerMgr.GetInstance.BrokerPotrero.AgregarCaballo(idPotrero, _
                                                                  oidCaballo, _
                                                                  fecha, _
                                                                  observaciones)
  End Function

  ''' <summary>
  ''' Argument order matters here: the horse oid comes first, then the current paddock, then the
  ''' destination. Swapping the two Integer ids still compiles and reverses the move.
  ''' </summary>
  Public Shared Sub CambiarCaballoDePotrero(ByVal oidCaballo As String, _
                                            ByVal idPotreroActual As Integer, _
                                            ByVal idPotreroDestino As Integer, _
                                            ByVal fecha As Date, _
                                            ByVal obs As String)
    BrokerMgr.GetInstance.BrokerPotrero.CambiarCaballoDePotrero(oidCaballo, _
                                                                idPotreroActual, _
                                                                idPotreroDestino, _
                                                                fecha, _
                                                                obs)
  End Sub

  Public Shared Function GetCaballosDelPotrero(ByVal idPotrero As Integer) As DataSet
    Return BrokerMgr.GetInstance.BrokerPotrero.GetCaballosDelPotrero(idPotrero)
  End Function

  ''' <summary>
  ''' Argument order differs from CambiarCaballoDePotrero: paddock id first, then horse oid.
  ''' </summary>
  Public Shared Function QuitarCaballoDelPotrero(ByVal idPotrero As Integer, ByVal oidCaballo As String) As Boolean
    Return BrokerMgr.GetInstance.BrokerPotrero.QuitarCaballo(idPotrero, oidCaballo)
  End Function

#End Region


End Class
