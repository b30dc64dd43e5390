''' <summary>
''' Represents a named association stored through the persistence layer and keyed by the inherited
''' oid, which the Integer constructor sets and oidAsociacion exposes as a String. GetBroker hands
''' the association broker to the inherited persistence logic. The shared readers return either a
''' filtered collection or a DataTable prepared by that broker for a combo.
''' </summary>
Public Class Asociacion
    Inherits ObjetoPersistente

    Private _nombre As String = ""

    Sub New()
        MyBase.New()
    End Sub

    Sub New(ByVal oidAsoc As Integer)
        MyBase.New()
        oid = oidAsoc
    End Sub

    Public Property oidAsociacion() As String
        Get
            Return oid
        End Get
        Set(ByVal Value As String)
            oid = Value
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

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance.BrokerAsociacion
    End Function

    Public Shared Function GetAsociaciones(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance.BrokerAsociacion.Leer(pFiltro)
    End Function

    Public Shared Function GetAsociacionesCombo() As DataTable
        Return BrokerMgr.GetInstance.BrokerAsociacion.LeerAsociacionCombo
    End Function

End Class
