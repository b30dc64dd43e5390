' Represents a feeding plan saved through the persistence layer. Its key is the inherited oid,
' exposed as oidAlimentacion, and it carries a name, a description and a ComidasDiarias object.
' GetBroker supplies the feeding broker for inherited save and load work, and the shared
' GetAlimentaciones reads filtered plans through the same broker.
Imports BrokerPersistencia
Public Class Alimentacion
    Inherits ObjetoPersistente

    Private _nombre As String = ""
    Private _descripcion As String = ""
    ''' <summary>
    ''' Each instance gets its own ComidasDiarias, so Comidas is not Nothing unless a caller assigns
    ''' Nothing.
    ''' </summary>
    Private _comidas As New ComidasDiarias


    Sub New()
        MyBase.New()
    End Sub

    Sub New(ByVal oidAlimentacion As String)
        MyBase.New()
        MyBase.oid = oidAlimentacion
    End Sub


    Public Property oidAlimentacion() As String
        Get
            Return MyBase.oid
        End Get
        Set(ByVal Value As String)
            MyBase.oid = Value
        End Set
    End Property


    Public Property Descripcion() As String
        Get
            Return Me._descripcion
        End Get
        Set(ByVal Value As String)
            Me._descripcion = Value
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


    Public Property Comidas() As ComidasDiarias
        Get
            Return Me._comidas
        End Get
        Set(ByVal Value As ComidasDiarias)
            Me._comidas = Value
        End Set
    End Property

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance.BrokerAlimentacion
    End Function

    Public Shared Function GetAlimentaciones(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance.BrokerAlimentacion.Leer(pFiltro)
    End Function


End Class
