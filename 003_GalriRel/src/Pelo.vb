''' <summary>
''' Persistent lookup entry with a name and an abbreviation, identified by the inherited oid. Its
''' shared helpers reach the Pelo broker through BrokerMgr to list entries, build combo data and
''' check whether an entry already exists.
''' </summary>
Public Class Pelo
  Inherits ObjetoPersistente

#Region "Atributos"
  Private _nombre As String = ""
  Private _abreviatura As String = "" 

#End Region

#Region "Constructores"
  Sub New()
  End Sub
  ''' <summary>
  ''' The Integer id goes into the inherited oid, which oidPelo returns as a String.
  ''' </summary>
  Sub New(ByVal oidPelo As Integer)
    oid = oidPelo
  End Sub
#End Region

#Region "Propiedades"
  Public Property oidPelo As String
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

  Public Property Abreviatura As String
    Get
      Return _abreviatura
    End Get
    Set(ByVal value As String)
      _abreviatura = value
    End Set
  End Property
#End Region

#Region "Propiedades Heredadas"

  Protected Overrides Function GetBroker() As Broker
    Return BrokerMgr.GetInstance.BrokerPelo
  End Function

#End Region

#Region "Metodos Propios de la Clase"
  Public Shared Function GetPelos(ByVal pFiltro As MGFiltro) As Collection
    Return BrokerMgr.GetInstance.BrokerPelo.Leer(pFiltro)
  End Function

  ''' <summary>
  ''' Takes no filter, so the combo data depends only on the broker.
  ''' </summary>
  Public Shared Function GetPelosCombo() As DataTable
    Return BrokerMgr.GetInstance.BrokerPelo.LeerPelosCombo
  End Function

  ''' <summary>
  ''' Runs the same ExisteEnBD test that Broker.CrearActualizarRegistro runs before writing. Callers
  ''' can use it to detect a duplicate before saving.
  ''' </summary>
  Public Shared Function ExistePelo(ByVal unP As Pelo) As Boolean
    Return BrokerMgr.GetInstance.BrokerPelo.ExisteEnBD(unP)
  End Function

#End Region
End Class
