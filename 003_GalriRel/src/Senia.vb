''' <summary>
''' Persistent marking with a name and a body-area type, identified by the inherited oid. The shared
''' helpers go through the Senia broker for filtered lists, combo data and an existence check that
''' matches the one used before saving.
''' </summary>
Public Class Senia
  Inherits ObjetoPersistente

#Region "Atributos"
  Private _nombre As String = ""
  ''' <summary>
  ''' New instances default to Cabeza, whose stored value is 2.
  ''' </summary>
  Private _tipo As TipoSenia = TipoSenia.Cabeza
#End Region

#Region "Enumeradores Internos"
  ''' <summary>
  ''' Numbering starts at 1, so a stored 0 has no matching member.
  ''' </summary>
  Public Enum TipoSenia
    Cuerpo = 1
    Cabeza = 2
    Patas = 3
  End Enum
#End Region

#Region "Constructores"
  Sub New()
  End Sub
  Sub New(ByVal oidSenia As Integer)
    oid = oidSenia
  End Sub
#End Region

#Region "Propiedades"
  Public Property oidSenia As String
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

  Public Property Tipo As TipoSenia
    Get
      Return _tipo
    End Get
    Set(ByVal value As TipoSenia)
      _tipo = value
    End Set
  End Property
#End Region

#Region "Propiedades Heredadas"
  Protected Overrides Function GetBroker() As Broker
    Return BrokerMgr.GetInstance.BrokerSenia
  End Function

#End Region

#Region "Metodos Propios de la Clase"
  Public Shared Function GetSenias(ByVal pFiltro As MGFiltro) As Collection
    Return BrokerMgr.GetInstance.BrokerSenia.Leer(pFiltro)
  End Function

  Public Shared Function GetSeniasCombo(ByVal pFiltro As MGFiltro) As DataTable
    Return BrokerMgr.GetInstance.BrokerSenia.LeerSeniasCombo(pFiltro)
  End Function

  ''' <summary>
  ''' Uses the broker's ExisteEnBD, the same test CrearActualizarRegistro applies before writing.
  ''' </summary>
  Public Shared Function ExisteSenia(ByVal unaS As Senia) As Boolean
    Return BrokerMgr.GetInstance.BrokerSenia.ExisteEnBD(unaS)
  End Function
#End Region

End Class
