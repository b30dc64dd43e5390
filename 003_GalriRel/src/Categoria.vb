''' <summary>
''' Represents a category stored through the persistence layer, with a name, an abbreviation and an
''' image index that is -1 until set. Neither constructor calls MyBase.New explicitly, so Visual
''' Basic inserts the call to the parameterless base constructor. The Integer constructor then
''' stores the id in the inherited oid, which idCategoria returns as a String. GetBroker serves the
''' inherited persistence logic, and the shared readers return a filtered collection or a combo
''' DataTable from the category broker.
''' </summary>
Public Class Categoria
    Inherits ObjetoPersistente

    Private _nombre As String = ""
    Private _abreviatura As String = ""
    Private _indiceImagen As Integer = -1


    Sub New()
    End Sub

    Sub New(ByVal idCategoria As Integer)
        oid = idCategoria
    End Sub

    Public Property idCategoria() As String
        Get
            Return MyBase.oid
        End Get
        Set(ByVal Value As String)
            MyBase.oid = Value
        End Set
    End Property

    Public Property Nombre() As String
        Get
            Return Me._nombre
        End Get
        Set(ByVal Value As String)
            Me._nombre = Value
        End Set
    End Property

    Public Property Abreviatura() As String
        Get
            Return Me._abreviatura
        End Get
        Set(ByVal Value As String)
            Me._abreviatura = Value
        End Set
    End Property

    Public Property IndiceImagen() As Integer
        Get
            Return Me._indiceImagen
        End Get
        Set(ByVal Value As Integer)
            Me._indiceImagen = Value
        End Set
    End Property

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance.BrokerCategoria
    End Function

    Public Shared Function GetCategorias(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance.BrokerCategoria.Leer(pFiltro)
    End Function

    Public Shared Function GetCategoriasCombo() As DataTable
        Return BrokerMgr.GetInstance.BrokerCategoria.LeerCategoriasCombo
    End Function
End Class
