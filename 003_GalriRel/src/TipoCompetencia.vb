''' <summary>
''' Persistent competition-type lookup holding only a name, identified by the inherited oid. Its
''' shared methods return filtered lists and combo data through the TipoCompetencia broker in
''' BrokerMgr.
''' </summary>
Public Class TipoCompetencia
  Inherits ObjetoPersistente

#Region "Atributos"
  Private _nombre As String = ""
#End Region

#Region "Constructores"
  Sub New()
  End Sub
  ''' <summary>
  ''' The Integer argument is stored in oid, which oidTipoCompetencia returns as a String.
  ''' </summary>
  Sub New(ByVal oidPelo As Integer)
    oid = oidPelo
  End Sub
#End Region

#Region "Propiedades"
  Public Property oidTipoCompetencia As String
    Get
      Return oid
    End Get
    Set(ByVal value As String)
      oid = value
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
#End Region

#Region "Propiedades Heredadas"

  Protected Overrides Function GetBroker() As Broker
    Return BrokerMgr.GetInstance.BrokerTipoCompetencia
  End Function

#End Region

#Region "Metodos Propios de la Clase"
  Public Shared Function GetTiposDeCompetencias(ByVal pFiltro As MGFiltro) As Collection
    Return BrokerMgr.GetInstance.BrokerTipoCompetencia.Leer(pFiltro)
  End Function

  ''' <summary>
  ''' Takes no filter, so the combo data depends only on the broker.
  ''' </summary>
  Public Shared Function GetTiposDeCompetenciasCombo() As DataTable
    Return BrokerMgr.GetInstance.BrokerTipoCompetencia.LeerTiposDeCompetenciasCombo
  End Function
#End Region

End Class
