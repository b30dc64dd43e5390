' Holds one scheduled task (date, hour text, name, description, involved-names text, done flag and
' priority string) and offers shared counts built from MGFiltro conditions.
' GetCantTareasPorPrioridadParaHoy and GetCantTareasAtrasadasPorPrioridad each build a fresh
' filter, add their conditions and pass it to BrokerTarea.ContarTareas. GetTareas and GetDSTareas
' hand a caller's filter to the broker and return a Collection or a DataSet.
Imports System.Data.SqlClient
Public Class CTarea
    Inherits ObjetoPersistente

    ''' <summary>
    ''' Now.Date is evaluated as each instance is built, so a new task defaults to the current day
    ''' at midnight.
    ''' </summary>
    Private _fecha As Date = Now.Date
    ''' <summary>
    ''' _hora, _nombre and _involucrados have no initializer and stay Nothing until set.
    ''' </summary>
    Private _hora As String
    Private _nombre As String
    Private _descripcion As String = "Indefinido"
    Private _involucrados As String
    Private _realizada As Boolean = False
    ''' <summary>
    ''' Free text; the count methods filter on Igual against their argument, so stored values and
    ''' arguments need the same text.
    ''' </summary>
    Private _prioridad As String = "Baja"

#Region "Constructores"
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal oidTarea As String)
        MyBase.New()
        Me.oid = oidTarea
    End Sub
#End Region

#Region "Metodos Redefinidos"
    ''' <summary>
    ''' Joins four fields with " - "; the date prints with its time part and CStr gives True or
    ''' False, so a new task yields its date text followed by " - Indefinido - False - Baja".
    ''' </summary>
    Public Overrides Function toString() As String
        Return Me._fecha.ToString & " - " & Me._descripcion & " - " & CStr(Me._realizada) & " - " & Me._prioridad
    End Function
#End Region

#Region "Propiedades de la Clase"
    Public Property oidTarea() As String
        Get
            Return Me.oid
        End Get
        Set(ByVal Value As String)
            Me.oid = Value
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
    Public Property Hora() As String
        Get
            Return Me._hora
        End Get
        Set(ByVal Value As String)
            Me._hora = Value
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
    Public Property CaballosInvolucrados() As String
        Get
            Return Me._involucrados
        End Get
        Set(ByVal Value As String)
            Me._involucrados = Value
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
    Public Property fueRealizada() As Boolean
        Get
            Return Me._realizada
        End Get
        Set(ByVal Value As Boolean)
            Me._realizada = Value
        End Set
    End Property
    Public Property Prioridad() As String
        Get
            Return Me._prioridad
        End Get
        Set(ByVal Value As String)
            Me._prioridad = Value
        End Set
    End Property
#End Region

    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerTarea
    End Function
    Public Shared Function GetTareas(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerTarea.Leer(pFiltro)
    End Function
    Public Shared Function GetDSTareas(ByVal pFiltro As MGFiltro) As DataSet
        Return BrokerMgr.GetInstance().BrokerTarea.GetDSTareas(pFiltro)
    End Function

    ''' <summary>
    ''' Today() is read on each call, so the count follows the clock; the filter requires both the
    ''' given priority and Fecha equal to today.
    ''' </summary>
    Shared Function GetCantTareasPorPrioridadParaHoy(ByVal pPrioridad As String) As Integer
        Dim lFiltro As New MGFiltro()
        lFiltro.agregarCondicion("Prioridad", MGFiltro.Operador.Igual, pPrioridad)
        lFiltro.agregarCondicion("Fecha", MGFiltro.Operador.Igual, Today())

        Return BrokerMgr.GetInstance().BrokerTarea.ContarTareas(lFiltro)
    End Function
    ''' <summary>
    ''' Overdue means not done and dated before today: a Baja task from yesterday with Realizada
    ''' False is counted, while the same task dated today is not.
    ''' </summary>
    Shared Function GetCantTareasAtrasadasPorPrioridad(ByVal pPrioridad As String) As Integer
        Dim lFiltro As New MGFiltro()
        lFiltro.agregarCondicion("Prioridad", MGFiltro.Operador.Igual, pPrioridad)
        lFiltro.agregarCondicion("Realizada", MGFiltro.Operador.Igual, False)
        lFiltro.agregarCondicion("Fecha", MGFiltro.Operador.Menor, Today())

        Return BrokerMgr.GetInstance().BrokerTarea.ContarTareas(lFiltro)
    End Function
End Class
