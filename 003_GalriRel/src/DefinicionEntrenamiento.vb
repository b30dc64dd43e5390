' Holds a named definition with a description, an active flag, an integer id and an
' EsquemaEntrenamiento value. It exposes two shared reads through BrokerDefinicionEntrenamiento: a
' Collection of objects, or a DataTable meant for combo lists.
Imports System.Data.SqlClient
Public Class DefinicionEntrenamiento
    Inherits ObjetoPersistente


    Private _nombre As String = ""
    Private _descripcion As String = ""
    ''' <summary>
    ''' Each instance builds its own new EsquemaEntrenamiento, so Esquema is never Nothing unless a
    ''' caller assigns Nothing.
    ''' </summary>
    Private _esquema As EsquemaEntrenamiento = New EsquemaEntrenamiento()
    ''' <summary>
    ''' New definitions start active.
    ''' </summary>
    Private _activo As Boolean = True
    ''' <summary>
    ''' Not linked to oid: the string constructor sets only oid and leaves this at 0.
    ''' </summary>
    Private _idDefinicion As Int32

#Region "Constructores"
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal oidAlimentacion As String)
        MyBase.New()
        Me.oid = oidAlimentacion
    End Sub
#End Region
#Region "Metodos Redefinidos"
#End Region
#Region "Propiedades de la Clase"

    Public Property idDefinicion() As Int32
        Get
            Return Me._idDefinicion
        End Get
        Set(ByVal Value As Int32)
            Me._idDefinicion = Value
        End Set
    End Property
    Public Property EstaActivo() As Boolean
        Get
            Return Me._activo
        End Get
        Set(ByVal Value As Boolean)
            Me._activo = Value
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
    Public Property Esquema() As EsquemaEntrenamiento
        Get
            Return Me._esquema
        End Get
        Set(ByVal Value As EsquemaEntrenamiento)
            Me._esquema = Value
        End Set
    End Property

#End Region
    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerDefinicionEntrenamiento
    End Function
    Public Shared Function GetDeficionesDeEntrenamientos(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerDefinicionEntrenamiento.Leer(pFiltro)
    End Function
    Public Shared Function GetDeficionesDeEntrenamientosCombo(ByVal pFiltro As MGFiltro) As DataTable
        ' Returns a DataTable instead of objects, built by the broker's LeerDefinicionesCombo.
        Return BrokerMgr.GetInstance().BrokerDefinicionEntrenamiento.LeerDefinicionesCombo(pFiltro)
    End Function

End Class
