''' <summary>
''' Represents a monetary entry stored through the persistence layer, with a date, a description, an
''' amount, a Rubro, an oidC link and an IdCompartido value. Both constructors set the date to
''' today, give an empty description and create a new Rubro, so a fresh entry starts with a
''' non-Nothing Rubro; only the keyed constructor also sets the inherited oid. GetBroker supplies
''' the entry broker to the inherited persistence logic. Every shared function passes its MGFiltro
''' straight to that same broker and returns the broker's collection, DataTable, Double total or
''' Date unchanged.
''' </summary>
Public Class Asiento
    Inherits ObjetoPersistente

    ''' <summary>
    ''' Defaults to "", the entry of no horse, which the broker stores as NULL.
    ''' </summary>
    Private _oidC As String = ""
    Private _Rubro As Rubro
    Private _descripcion As String
    Private _fecha As Date
    Private _monto As Double
    Private _idCompartido As String = ""

    Sub New()
        MyBase.New()
        _fecha = Date.Today()
        _descripcion = ""
        _Rubro = New Rubro
    End Sub

    Sub New(ByVal oidAsiento As String)
        MyBase.New()
        MyBase.oid = oidAsiento
        _fecha = Date.Today()
        _descripcion = ""
        _Rubro = New Rubro
    End Sub

    Public Property oidAsiento() As String
        Get
            Return MyBase.oid
        End Get
        Set(ByVal Value As String)
            MyBase.oid = Value
        End Set
    End Property


    Public Property oidC() As String
        Get
            Return _oidC
        End Get
        Set(ByVal Value As String)
            _oidC = Value
        End Set
    End Property

    Public Property Fecha() As Date
        Get
            Return Me._fecha
        End Get
        Set(ByVal Value As Date)
            Me._fecha = Value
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

    Public Property RubroAsiento() As Rubro
        Get
            Return Me._Rubro
        End Get
        Set(ByVal Value As Rubro)
            Me._Rubro = Value
        End Set
    End Property

    Public Property Monto() As Double
        Get
            Return Me._monto
        End Get
        Set(ByVal Value As Double)
            Me._monto = Value
        End Set
    End Property

    Public Property IdCompartido() As String
        Get
            Return _idCompartido
        End Get
        Set(ByVal Value As String)
            _idCompartido = Value
        End Set
    End Property

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerAsiento
    End Function

    Public Shared Function GetAsientos(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance.BrokerAsiento.Leer(pFiltro)
    End Function


    Public Shared Function GetDetallesAsientos(ByVal pFiltro As MGFiltro) As DataTable
        Return BrokerMgr.GetInstance.BrokerAsiento.GetDetallesAsientos(pFiltro)
    End Function

    Public Shared Function GetDetallesAsientosEstablecimiento(ByVal pFiltro As MGFiltro) As DataTable
        Return BrokerMgr.GetInstance.BrokerAsiento.GetDetallesAsientosEstablecimiento(pFiltro)
    End Function


    Public Shared Function GetTotalesPorCaballo(ByVal pFiltro As MGFiltro) As DataTable
        Return BrokerMgr.GetInstance.BrokerAsiento.GetTotalesPorCaballo(pFiltro)
    End Function

    Public Shared Function GetTotales(ByVal pFiltro As MGFiltro) As Double
        Return BrokerMgr.GetInstance.BrokerAsiento.GetTotales(pFiltro)
    End Function

    Public Shared Function GetPrimeraFecha(ByVal pFiltro As MGFiltro) As Date
        Return BrokerMgr.GetInstance.BrokerAsiento.GetPrimeraFecha(pFiltro)
    End Function
End Class
