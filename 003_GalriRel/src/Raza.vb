''' <summary>
''' Persistent breed-style lookup with a name and a MostrarArriba flag, identified by the inherited
''' oid. Its shared methods read lists and combo data through the Raza broker in BrokerMgr.
''' </summary>
Public Class Raza
  Inherits ObjetoPersistente

#Region "Atributos"
  Private _nombre As String = ""
  ''' <summary>
  ''' Starts False. Nothing in this class reads the flag, so its effect depends on whoever consumes
  ''' it.
  ''' </summary>
  Private _mostrarArriba As Boolean = False
#End Region

#Region "Constructores"
  Sub New()
  End Sub
  Sub New(ByVal oidRaza As Integer)
    oid = oidRaza
  End Sub
#End Region

#Region "Propiedades"
  Public Property oidRaza As String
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

  Public Property MostrarArriba As Boolean
    Get
      Return _mostrarArriba
    End Get
    Set(ByVal value As Boolean)
      _mostrarArriba = value
    End Set
  End Property
#End Region

#Region "Propiedades Heredadas"
  Protected Overrides Function GetBroker() As Broker
    Return BrokerMgr.GetInstance.BrokerRaza
  End Function

#End Region

#Region "Metodos Propios de la Clase"
  Public Shared Function GetRazas(ByVal pFiltro As MGFiltro) As Collection
    Return BrokerMgr.GetInstance.BrokerRaza.Leer(pFiltro)
  End Function

  ''' <summary>
  ''' Takes no filter, so the combo contents depend only on the broker.
  ''' </summary>
  Public Shared Function GetRazasCombo() As DataTable
    Return BrokerMgr.GetInstance.BrokerRaza.LeerRazasCombo()
  End Function
#End Region

End Class
