''' <summary>
''' Single shared registry holding one broker per entity type. The first GetInstance call builds the
''' instance, and the field initializers create every broker at that moment. Later calls return the
''' same object, so each property hands back the same broker for the life of the process. Any state
''' a broker keeps is therefore shared by all its callers. Domain classes reach their broker through
''' chains such as BrokerMgr.GetInstance.BrokerPajilla.
''' </summary>
Public Class BrokerMgr

#Region "Atributos"

  ''' <summary>
  ''' Initializers run as part of construction, so a broker added here is created together with all
  ''' the others on the first GetInstance call. It also needs a matching read-only property below
  ''' before callers can reach it.
  ''' </summary>
  Private m_brokerCriador As New CriadorBroker
  Private m_brokerCaballo As New CaballoBroker
  Private m_brokerTarea As New TareaBroker
  Private m_brokerImagen As New ImagenBroker
  Private m_brokerCompetencia As New CompetenciaBroker
  Private m_brokerServicio As New ServicioBroker
  Private m_brokerAntSanitario As New AntSanitarioBroker
  Private m_brokerRegMerito As New RegMeritoBroker
  Private m_brokerEntrenamiento As New EntrenamientoBroker
  Private m_brokerSesionResistencia As New SesionResistenciaBroker
  Private m_brokerSesionCustom As New SesionCustomBroker
  Private m_brokerRubro As New RubroBroker
  Private m_brokerAsiento As New AsientoBroker
  Private m_brokerGrupo As New GrupoBroker
  Private m_brokerEstablo As New EstabloBroker
  Private m_brokerCaballeriza As New CaballerizaBroker
  Private m_brokerAlimentacion As New AlimentacionBroker
  Private m_brokerRaza As New RazaBroker
  Private m_brokerSenia As New SeniaBroker
  Private m_brokerPelo As New PeloBroker
  Private m_brokerTipoCompetencia As New TipoCompetenciaBroker
  Private m_brokerTipoAlimentacion As New TipoAlimentacionBroker
  Private m_brokerAsociacion As New AsociacionBroker
  Private m_brokerPlugin As New PluginBroker
  Private m_brokerPotrero As New PotreroBroker
  Private m_brokerCategoria As New CategoriaBroker
  Private m_brokerMedida As New MedidaBroker
  Private m_brokerColecta As New ColectaBroker
  Private m_brokerPajilla As New PajillaBroker
  Private m_brokerDefinicionEntrenamiento As New DefinicionEntrenamientoBroker
  Private m_brokerEsperaReproductor As New EsperaReproductorBroker
  Private m_brokerControlReproductivo As New ControlReproductivoBroker
  Private m_brokerHerraje As New HerrajeBroker
  Private m_brokerAdjunto As New AdjuntoBroker

  ''' <summary>
  ''' Holds the one instance. It stays Nothing until GetInstance first runs.
  ''' </summary>
  Private Shared instancia As BrokerMgr = Nothing
#End Region

#Region "Constructores"
  ''' <summary>
  ''' Protected, so outside code cannot build a second registry with its own set of brokers.
  ''' Instances come from GetInstance or from a subclass.
  ''' </summary>
  Protected Sub New()
  End Sub


#End Region

#Region "Metodos Públicos"

  ''' <summary>
  ''' Creates the instance on the first call and returns that same reference on every later call. No
  ''' broker exists before this method has run once.
  ''' </summary>
  Public Shared Function GetInstance() As BrokerMgr
    If instancia Is Nothing Then
      instancia = New BrokerMgr
    End If
    Return instancia
  End Function
#End Region

#Region "Propiedades"

  ''' <summary>
  ''' This property and every one below simply return their field. None creates a new broker, so
  ''' repeated reads give the same object.
  ''' </summary>
  Public ReadOnly Property BrokerAdjunto As AdjuntoBroker
    Get
      Return m_brokerAdjunto
    End Get
  End Property

  Public ReadOnly Property BrokerHerraje() As HerrajeBroker
    Get
      Return m_brokerHerraje
    End Get
  End Property
  Public ReadOnly Property BrokerControlReproductivo() As ControlReproductivoBroker
    Get
      Return m_brokerControlReproductivo
    End Get
  End Property
  Public ReadOnly Property BrokerEsperaReproductor() As EsperaReproductorBroker
    Get
      Return m_brokerEsperaReproductor
    End Get
  End Property

  Public ReadOnly Property BrokerDefinicionEntrenamiento() As DefinicionEntrenamientoBroker
    Get
      Return m_brokerDefinicionEntrenamiento
    End Get
  End Property

  ''' <summary>
  ''' Returned by Pajilla.GetBroker and used by Pajilla.GetPajillas.
  ''' </summary>
  Public ReadOnly Property BrokerPajilla() As PajillaBroker
    Get
      Return m_brokerPajilla
    End Get
  End Property

  Public ReadOnly Property BrokerColecta() As ColectaBroker
    Get
      Return m_brokerColecta
    End Get
  End Property

  ''' <summary>
  ''' Returned by SesionCustom.GetBroker and used by SesionCustom.GetSesiones.
  ''' </summary>
  Public ReadOnly Property BrokerSesionCustom() As SesionCustomBroker
    Get
      Return m_brokerSesionCustom
    End Get
  End Property

  ''' <summary>
  ''' Backs Potrero.GetBroker and every shared query and update in Potrero, so horse movements
  ''' between paddocks all go through this one instance.
  ''' </summary>
  Public ReadOnly Property BrokerPotrero() As PotreroBroker
    Get
      Return m_brokerPotrero
    End Get
  End Property

  ''' <summary>
  ''' Returned by SesionResistencia.GetBroker and used by its GetSesiones.
  ''' </summary>
  Public ReadOnly Property BrokerSesionResistencia() As SesionResistenciaBroker
    Get
      Return m_brokerSesionResistencia
    End Get
  End Property

  Public ReadOnly Property BrokerEntrenamiento() As EntrenamientoBroker
    Get
      Return m_brokerEntrenamiento
    End Get
  End Property

  Public ReadOnly Property BrokerCriador() As CriadorBroker
    Get
      Return m_brokerCriador
    End Get
  End Property

  Public ReadOnly Property BrokerCaballo() As CaballoBroker
    Get
      Return m_brokerCaballo
    End Get
  End Property

  Public ReadOnly Property BrokerTarea() As TareaBroker
    Get
      Return m_brokerTarea
    End Get
  End Property

  Public ReadOnly Property BrokerImagen() As ImagenBroker
    Get
      Return m_brokerImagen
    End Get
  End Property

  Public ReadOnly Property BrokerCompetencia() As CompetenciaBroker
    Get
      Return m_brokerCompetencia
    End Get
  End Property

  Public ReadOnly Property BrokerServicio() As ServicioBroker
    Get
      Return m_brokerServicio
    End Get
  End Property

  Public ReadOnly Property BrokerAntSanitario() As AntSanitarioBroker
    Get
      Return m_brokerAntSanitario
    End Get
  End Property

  Public ReadOnly Property BrokerRegMerito() As RegMeritoBroker
    Get
      Return m_brokerRegMerito
    End Get
  End Property

  ''' <summary>
  ''' Used by Rubro for its GetBroker, its list, its combo data and its per-rubro totals.
  ''' </summary>
  Public ReadOnly Property BrokerRubro() As RubroBroker
    Get
      Return m_brokerRubro
    End Get
  End Property

  Public ReadOnly Property BrokerAsiento() As AsientoBroker
    Get
      Return m_brokerAsiento
    End Get
  End Property

  ''' <summary>
  ''' Plugin.GetGruposDelCaballo reaches groups through this instance. Plugin's other group methods
  ''' call GrupoBroker shared members directly and bypass it.
  ''' </summary>
  Public ReadOnly Property BrokerGrupo() As GrupoBroker
    Get
      Return m_brokerGrupo
    End Get
  End Property

  Public ReadOnly Property BrokerEstablo() As EstabloBroker
    Get
      Return m_brokerEstablo
    End Get
  End Property

  Public ReadOnly Property BrokerCaballeriza() As CaballerizaBroker
    Get
      Return m_brokerCaballeriza
    End Get
  End Property

  Public ReadOnly Property BrokerAlimentacion() As AlimentacionBroker
    Get
      Return m_brokerAlimentacion
    End Get
  End Property

  ''' <summary>
  ''' Returned by Raza.GetBroker and used by GetRazas and GetRazasCombo.
  ''' </summary>
  Public ReadOnly Property BrokerRaza() As RazaBroker
    Get
      Return m_brokerRaza
    End Get
  End Property

  ''' <summary>
  ''' Used by Senia, including ExisteSenia's existence check.
  ''' </summary>
  Public ReadOnly Property BrokerSenia() As SeniaBroker
    Get
      Return m_brokerSenia
    End Get
  End Property

  ''' <summary>
  ''' Used by Pelo, including ExistePelo's existence check.
  ''' </summary>
  Public ReadOnly Property BrokerPelo() As PeloBroker
    Get
      Return m_brokerPelo
    End Get
  End Property

  ''' <summary>
  ''' Returned by TipoCompetencia.GetBroker and used by its list and combo methods.
  ''' </summary>
  Public ReadOnly Property BrokerTipoCompetencia() As TipoCompetenciaBroker
    Get
      Return m_brokerTipoCompetencia
    End Get
  End Property

  ''' <summary>
  ''' Used by TipoAlimentacion, whose reads are keyed by an Integer category rather than a filter.
  ''' </summary>
  Public ReadOnly Property BrokerTipoAlimentacion() As TipoAlimentacionBroker
    Get
      Return m_brokerTipoAlimentacion
    End Get
  End Property

  Public ReadOnly Property BrokerAsociacion() As AsociacionBroker
    Get
      Return m_brokerAsociacion
    End Get
  End Property

  Public ReadOnly Property BrokerPlugin() As PluginBroker
    Get
      Return m_brokerPlugin
    End Get
  End Property

  Public ReadOnly Property BrokerMedida() As MedidaBroker
    Get
      Return m_brokerMedida
    End Get
  End Property

  Public ReadOnly Property BrokerCategoria() As CategoriaBroker
    Get
      Return m_brokerCategoria
    End Get
  End Property


#End Region

End Class
