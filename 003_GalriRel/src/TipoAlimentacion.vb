''' <summary>
''' Persistent feed-type entry with a name and an Integer category, identified by the inherited oid.
''' Its shared methods list entries and build combo data for one category through the
''' TipoAlimentacion broker in BrokerMgr.
''' </summary>
Public Class TipoAlimentacion
  Inherits ObjetoPersistente

#Region "Atributos"
  Private _nombre As String = ""
  ''' <summary>
  ''' Has no initializer, so it holds 0 until assigned.
  ''' </summary>
  Private _categoria As Integer
#End Region

#Region "Constructores"
  Sub New()
  End Sub
  Sub New(ByVal oidTipo As Integer)
    oid = oidTipo
  End Sub
#End Region

#Region "Propiedades"
  Public Property oidTipoAlimentacion As String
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

  Public Property Categoria As Integer
    Get
      Return _categoria
    End Get
    Set(ByVal value As Integer)
      _categoria = value
    End Set
  End Property
#End Region

#Region "Propiedades Heredadas"

  Protected Overrides Function GetBroker() As Broker
    Return BrokerMgr.GetInstance.BrokerTipoAlimentacion
  End Function

#End Region

#Region "Metodos Propios de la Clase"
  ''' <summary>
  ''' Reads by Integer category rather than by MGFiltro, unlike the other entities' Get methods.
  ''' </summary>
  Public Shared Function GetTiposDeAlimentaciones(ByVal pCategoria As Integer) As Collection
    Return BrokerMgr.GetInstance.BrokerTipoAlimentacion.Leer(pCategoria)
  End Function

  Public Shared Function GetTiposDeAlimentacionesCombo(ByVal pCategoria As Integer) As DataTable
    Return BrokerMgr.GetInstance.BrokerTipoAlimentacion.LeerTiposDeAlimentacionCombo(pCategoria)
  End Function
#End Region

End Class
