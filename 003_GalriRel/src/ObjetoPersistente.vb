''' <summary>
''' Base for persisted objects. Each subclass names its Broker through GetBroker, and the
''' persistence methods below only delegate to it.
''' </summary>
Public MustInherit Class ObjetoPersistente
    Inherits Object

#Region " OID "

    Private m_oid As String
    Private m_tieneOID As Boolean
    Private m_brokerMgr As BrokerMgr

    ''' <summary>
    '''  Property para acceder al id de un objeto por afuera de l libreria
    ''' </summary>
    ''' <value> Valor de Tipo String</value>
    Public Property oid() As String
        Get
            Return m_oid
        End Get
        Set(ByVal Value As String)
            m_oid = Value
        End Set
    End Property

    ''' <summary>
    ''' Property que indica si el objeto ya tiene su id generado.
    ''' </summary>
    ''' <value>Valor de Tipo Boolean</value>
    Public Property YaTieneOID() As Boolean
        Get
            Return m_tieneOID
        End Get
        Set(ByVal Value As Boolean)
            m_tieneOID = Value
        End Set
    End Property

#End Region ' OID

#Region " Acceso al Broker "

    Protected MustOverride Function GetBroker() As Broker

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Constructor sin parametro.
    ''' </summary>
    Public Sub New()
        ' "Indefinido" marks an object that has no id yet, and YaTieneOID stays False.
        m_oid = "Indefinido"
        m_tieneOID = False
    End Sub

    ''' <summary>
    ''' Constructor que recibe un oid
    ''' </summary>
    ''' <param name="valor">Identificador</param>
    Public Sub New(ByVal valor As String)
        ' YaTieneOID is left at its default of False here, even though an oid is given.
        m_oid = valor
    End Sub

#End Region

#Region " Persistencia "

    ''' <summary>
    ''' Si no existe el objeto en la tabla de BD lo inserta, si existe lo actualiza. Utiliza el broker (asociado al objeto)
    ''' para buscar y guardar (si es necesario) el objeto.
    ''' Los parámetros con los que trabaja son los propiedad del objeto.
    ''' </summary>
    ''' <returns> Verdadero o falso </returns>
    Public Function CrearActualizarRegistro() As Boolean

        ' Whether to insert or update is decided by the broker, not by this class.
        Return GetBroker.CrearActualizarRegistro(Me)

    End Function

    ''' <summary>
    ''' Lee de la BD, con el broker (asociado al objeto), los datos del objeto. El objeto debe existir en la BD.
    ''' Trae los datos de la BD y asigna los valores a las propiedades del objeto
    ''' </summary>
    ''' <returns>Verdadero o falso</returns>
    Public Function LeerRegistro() As Boolean

        Return GetBroker.LeerRegistro(Me)

    End Function

    ''' <summary>
    ''' Método para satisfacer la necesidad de borrado. Usa el broker (asociado al objeto), para borrar el objeto de
    ''' la BD. 
    ''' </summary>
    ''' <returns>Verdadero o falso</returns>
    Public Function EliminarRegistro() As Boolean

        Return GetBroker.EliminarRegistro(Me)

    End Function

#End Region ' Persistencia

End Class
