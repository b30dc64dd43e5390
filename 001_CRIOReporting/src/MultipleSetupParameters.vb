''' <summary>
''' Holds the settings for a multi-section print run: one Boolean per printable section, a date
''' range, and four GalriRel.MGFiltro filters. Each value sits behind a plain get/set property with
''' no validation or side effects. Printing classes read it through configuracionImpMultiple.
''' PrintingSanidad, for example, copies FiltroSanidad into its FiltroUtilizado and uses it to load
''' records on page 1, so the filters must be assigned before printing starts. Nothing here links a
''' flag to its filter or to the dates.
''' </summary>
Public Class MultipleSetupParameters

    ''' <summary>
    ''' Every section flag starts False, so a new instance selects no section until a caller sets
    ''' the ones it wants.
    ''' </summary>
    Private _imprimirListaEspera As Boolean = False
    Private _imprimirHerrajes As Boolean = False
    Private _imprimirMedidas As Boolean = False
    Private _imprimirSanidad As Boolean = False
    Private _imprimirCuenta As Boolean = False
    Private _imprimirReproduccion As Boolean = False
    Private _imprimirCompetencias As Boolean = False
    Private _imprimirHijos As Boolean = False
    Private _imprimirResumen As Boolean = False
    Private _imprimirPedigree As Boolean = False
    Private _imprimirPedigree3 As Boolean = False
    Private _imprimirPedigree5 As Boolean = False

    ''' <summary>
    ''' Until assigned, these hold the Date default of 1 January of year 1. The setters store values
    ''' as given and never compare one bound with the other.
    ''' </summary>
    Private _fechaDesde As Date
    Private _fechaHasta As Date

    ''' <summary>
    ''' These stay Nothing until set. If FiltroSanidad is still Nothing, PrintingSanidad hands
    ''' Nothing to GetAntecedentes.
    ''' </summary>
    Private _filtroCuentas As GalriRel.MGFiltro
    Private _filtroSanidad As GalriRel.MGFiltro
    Private _filtroCompetencias As GalriRel.MGFiltro
    Private _filtroListaEspera As GalriRel.MGFiltro

    Public Property FiltroCuentas() As GalriRel.MGFiltro
        Get
            Return _filtroCuentas
        End Get
        Set(ByVal Value As GalriRel.MGFiltro)
            _filtroCuentas = Value
        End Set
    End Property

    ''' <summary>
    ''' PrintingSanidad.DoPrintEvent reads this on every page, but the records are fetched only on
    ''' the first page of a run, so changing it mid-run does not alter the pages still to print.
    ''' </summary>
    Public Property FiltroSanidad() As GalriRel.MGFiltro
        Get
            Return _filtroSanidad
        End Get
        Set(ByVal Value As GalriRel.MGFiltro)
            _filtroSanidad = Value
        End Set
    End Property

    Public Property FiltroCompetencias() As GalriRel.MGFiltro
        Get
            Return _filtroCompetencias
        End Get
        Set(ByVal Value As GalriRel.MGFiltro)
            _filtroCompetencias = Value
        End Set
    End Property

    Public Property FiltroListaEspera() As GalriRel.MGFiltro
        Get
            Return _filtroListaEspera
        End Get
        Set(ByVal Value As GalriRel.MGFiltro)
            _filtroListaEspera = Value
        End Set
    End Property

    Public Property FechaDesde() As Date
        Get
            Return _fechaDesde
        End Get
        Set(ByVal Value As Date)
            _fechaDesde = Value
        End Set
    End Property

    Public Property FechaHasta() As Date
        Get
            Return _fechaHasta
        End Get
        Set(ByVal Value As Date)
            _fechaHasta = Value
        End Set
    End Property
    ''' <summary>
    ''' The three pedigree flags are independent: setting one does not clear the others, so any
    ''' combination may be on at once.
    ''' </summary>
    Public Property ImprimirPedigree() As Boolean
        Get
            Return _imprimirPedigree
        End Get
        Set(ByVal Value As Boolean)
            _imprimirPedigree = Value
        End Set
    End Property
    Public Property ImprimirPedigree3() As Boolean
        Get
            Return _imprimirPedigree3
        End Get
        Set(ByVal Value As Boolean)
            _imprimirPedigree3 = Value
        End Set
    End Property
    Public Property ImprimirPedigree5() As Boolean
        Get
            Return _imprimirPedigree5
        End Get
        Set(ByVal Value As Boolean)
            _imprimirPedigree5 = Value
        End Set
    End Property
    ''' <summary>
    ''' Independent of FiltroListaEspera: turning this on assigns no filter, and a filter set while
    ''' this is False is simply held.
    ''' </summary>
    Public Property ImprimirListaEspera() As Boolean
        Get
            Return _imprimirListaEspera
        End Get
        Set(ByVal Value As Boolean)
            _imprimirListaEspera = Value
        End Set
    End Property
   
    Public Property ImprimirHerrajes() As Boolean
        Get
            Return _imprimirHerrajes
        End Get
        Set(ByVal Value As Boolean)
            _imprimirHerrajes = Value
        End Set
    End Property
    Public Property ImprimirMedidas() As Boolean
        Get
            Return _imprimirMedidas
        End Get
        Set(ByVal Value As Boolean)
            _imprimirMedidas = Value
        End Set
    End Property
    Public Property ImprimirSanidad() As Boolean
        Get
            Return _imprimirSanidad
        End Get
        Set(ByVal Value As Boolean)
            _imprimirSanidad = Value
        End Set
    End Property
    Public Property ImprimirCuenta() As Boolean
        Get
            Return _imprimirCuenta
        End Get
        Set(ByVal Value As Boolean)
            _imprimirCuenta = Value
        End Set
    End Property
    Public Property ImprimirReproduccion() As Boolean
        Get
            Return _imprimirReproduccion
        End Get
        Set(ByVal Value As Boolean)
            _imprimirReproduccion = Value
        End Set
    End Property
    Public Property ImprimirCompetencias() As Boolean
        Get
            Return _imprimirCompetencias
        End Get
        Set(ByVal Value As Boolean)
            _imprimirCompetencias = Value
        End Set
    End Property
    Public Property ImprimirHijos() As Boolean
        Get
            Return _imprimirHijos
        End Get
        Set(ByVal Value As Boolean)
            _imprimirHijos = Value
        End Set
    End Property
    Public Property ImprimirResumen() As Boolean
        Get
            Return _imprimirResumen
        End Get
        Set(ByVal Value As Boolean)
            _imprimirResumen = Value
        End Set
    End Property
End Class
