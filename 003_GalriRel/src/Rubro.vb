''' <summary>
''' Persistent category with a name, a description and two flags, identified by the inherited oid.
''' Unlike most entities here, its constructor takes the id as a String. The shared methods query
''' the Rubro broker for filtered lists, combo data and per-rubro totals.
''' </summary>
Public Class Rubro
  Inherits ObjetoPersistente

#Region "Atributos"
  Private _nombre As String = ""
  Private _descripcion As String = ""
  ''' <summary>
  ''' A new Rubro starts as not an entry (esEntrada False) but active (estaActivo True).
  ''' </summary>
  Private _entrada As Boolean = False
  Private _activo As Boolean = True
#End Region

#Region "Constructores"
  Sub New()
  End Sub
  ''' <summary>
  ''' Accepts the id as a String and stores it in oid without conversion.
  ''' </summary>
  Sub New(ByVal oidRubro As String)
    oid = oidRubro
  End Sub
#End Region

#Region "Propiedades"
  Public Property oidRubro As String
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

  Public Property Descripcion As String
    Get
      Return _descripcion
    End Get
    Set(ByVal value As String)
      _descripcion = value
    End Set
  End Property

  Public Property esEntrada As Boolean
    Get
      Return _entrada
    End Get
    Set(ByVal value As Boolean)
      _entrada = value
    End Set
  End Property

  Public Property estaActivo As Boolean
    Get
      Return _activo
    End Get
    Set(ByVal value As Boolean)
      _activo = value
    End Set
  End Property
#End Region

#Region "Propiedades Heredadas"

  Protected Overrides Function GetBroker() As Broker
    Return BrokerMgr.GetInstance.BrokerRubro
  End Function

#End Region

#Region "Metodos Propios de la Clase"
  Public Shared Function GetRubros(ByVal pFiltro As MGFiltro) As Collection
    Return BrokerMgr.GetInstance.BrokerRubro.Leer(pFiltro)
  End Function

  Public Shared Function GetRubrosCombo(ByVal pFiltro As MGFiltro) As DataTable
    Return BrokerMgr.GetInstance.BrokerRubro.LeerRubrosCombo(pFiltro)
  End Function

  ''' <summary>
  ''' Totals come back as a DataTable built by the broker for the filter. Nothing is summed in this
  ''' class.
  ''' </summary>
  Public Shared Function GetTotalesPorRubros(ByVal pFiltro As MGFiltro) As DataTable
    Return BrokerMgr.GetInstance.BrokerRubro.GetTotalesPorRubros(pFiltro)
  End Function
#End Region


End Class
