''' <summary>
''' A user control where the user picks an action for the current horse from a combo box and runs it
''' by clicking a picture box. CargarComboAcciones runs on Load and builds the list from the Show
''' flags, so flags changed after Load take effect only when it is called again. pboxGo_Click maps
''' the selected key to a dialog form, opens it modally with the horse, disposes it, and then raises
''' AccionEjecutada. Caballo must be set before a click can do anything.
''' </summary>
Public Class MGNavegador
    ''' <summary>
    ''' Raised after every click that passes the selection and horse check, even when no form
    ''' opened, e.g. after the HERMANOS message.
    ''' </summary>
    Public Event AccionEjecutada(ByVal sender As Object)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Horse passed to every dialog; while it is Nothing, clicks are ignored.
    ''' </summary>
    Private _currentHorse As GalriRel.CCaballo
    ''' <summary>
    ''' Each flag defaults to True and is read only when CargarComboAcciones builds the list.
    ''' </summary>
    Private _ShowDatosCompletos As Boolean = True
    Private _ShowHijos As Boolean = True
    Private _ShowHermanos As Boolean = True
    Private _ShowCompetencias As Boolean = True
    Private _ShowImagenes As Boolean = True
    Private _ShowSanidad As Boolean = True
    Private _ShowReproduccion As Boolean = True
    Private _ShowMedidas As Boolean = True
    Private _ShowAlimentacion As Boolean = True
    Private _ShowArchivosAdjuntos As Boolean = True

    Private Sub MGNavegador_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarComboAcciones()
    End Sub
    Public Property Caballo() As Object
        Get
            Return _currentHorse
        End Get
        Set(ByVal Value As Object)
            ' CType lets Nothing through as Nothing, but any object that is not a CCaballo throws
            ' InvalidCastException.
            _currentHorse = CType(Value, GalriRel.CCaballo)
        End Set
    End Property
    Public Sub CargarComboAcciones()

        Dim lista As New ArrayList

        ' The prompt and the blank separator carry a Nothing value, so choosing either makes the
        ' click do nothing.
        lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_SeleccioneUnaAcción..._"), Nothing))
        lista.Add(New VTPair("", Nothing))
        ' Each enabled flag adds a translated label and a fixed key that pboxGo_Click matches; the
        ' order here is the order in the combo.
        If _ShowDatosCompletos Then lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_DatosCompletos_"), "DATOS"))
        If _ShowHijos Then lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_Hijos_"), "HIJOS"))
        If _ShowHermanos Then lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_Hermanos_"), "HERMANOS"))
        If _ShowCompetencias Then lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_Competencias_"), "COMPETENCIAS"))
        If _ShowImagenes Then lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_Imagenes_"), "IMAGENES"))
        If _ShowSanidad Then lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_Sanidad_"), "SANIDAD"))
        If _ShowReproduccion Then lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_Reproduccion_"), "REPRODUCCION"))
        If _ShowMedidas Then lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_Medidas_"), "MEDIDAS"))
        If _ShowAlimentacion Then lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_Alimentacion_"), "ALIMENTACION"))
        If _ShowArchivosAdjuntos Then lista.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_NAV_ArchivosAdjuntos_"), "ADJUNTOS"))

        ' The display and value members are set before the data source so the binding picks up
        ' each pair's Texto and Valor properties.
        cbAcciones.DisplayMember = "Texto"
        cbAcciones.ValueMember = "Valor"
        cbAcciones.DataSource = lista

    End Sub

    Private Sub pboxGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pboxGo.Click
        ' Requires both a selected key and a horse; otherwise nothing opens and no event is
        ' raised.
        If Not cbAcciones.SelectedValue Is Nothing And Not _currentHorse Is Nothing Then
            Dim frmProx As Form, cod As InfoMessage
            Select Case cbAcciones.SelectedValue
                Case "DATOS"
                    frmProx = New frmDatosCompletos(_currentHorse)
                    frmProx.ShowDialog()
                Case "COMPETENCIAS"
                    frmProx = New frmCompetencias(_currentHorse)
                    frmProx.ShowDialog()
                Case "IMAGENES"
                    frmProx = New frmImagenes(_currentHorse)
                    frmProx.ShowDialog()
                Case "SANIDAD"
                    frmProx = New frmSanidad(_currentHorse)
                    frmProx.ShowDialog()
                Case "REPRODUCCION"
                    frmProx = New frmReproduccion(_currentHorse)
                    frmProx.ShowDialog()
                Case "MEDIDAS"
                    frmProx = New frmMedidas(_currentHorse)
                    frmProx.ShowDialog()
                Case "ALIMENTACION"
                    frmProx = New frmAlimentacionDelCaballo(_currentHorse)
                    frmProx.ShowDialog()
                Case "HERMANOS"
                    ' Siblings are only looked up when at least one parent is known; with both
                    ' parents missing, an information message is shown instead.
                    If _currentHorse.Padre Is Nothing And _currentHorse.Madre Is Nothing Then
                        cod = New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_MSG_NoSePuedenBuscarHermanos_"), InfoMessage.ImagenAMostrar.Information, False, True)
                    Else
                        frmProx = New frmListaHermanos(_currentHorse)
                        frmProx.ShowDialog()
                    End If
                Case "HIJOS"
                    frmProx = New frmListaHijos(_currentHorse)
                    frmProx.ShowDialog()
                Case "ADJUNTOS"
                    frmProx = New frmAdjuntos(_currentHorse)
                    frmProx.ShowDialog()
                Case "ESTABLOS"
                    MsgBox("ESTABLOS")
                Case "POTREROS"
                    MsgBox("POTREROS")
            End Select
            ' Forms opened with ShowDialog are hidden, not disposed, on close, so they are
            ' released here. frmProx remains Nothing in branches that open no form.
            If Not frmProx Is Nothing Then frmProx.Dispose()

            RaiseEvent AccionEjecutada(Me)
        End If

    End Sub

    ''' <summary>
    ''' Like the other Show setters, this only stores the flag; set it before Load or call
    ''' CargarComboAcciones afterwards to update the combo.
    ''' </summary>
    Public Property ShowDatosCompletos() As Boolean
        Get
            Return _ShowDatosCompletos
        End Get
        Set(ByVal Value As Boolean)
            _ShowDatosCompletos = Value
        End Set
    End Property

    Public Property ShowAlimentacion() As Boolean
        Get
            Return _ShowAlimentacion
        End Get
        Set(ByVal Value As Boolean)
            _ShowAlimentacion = Value
        End Set
    End Property

    Public Property ShowArchivosAdjuntos() As Boolean
        Get
            Return _ShowArchivosAdjuntos
        End Get
        Set(ByVal Value As Boolean)
            _ShowArchivosAdjuntos = Value
        End Set
    End Property

    Public Property ShowCompetencias() As Boolean
        Get
            Return _ShowCompetencias
        End Get
        Set(ByVal Value As Boolean)
            _ShowCompetencias = Value
        End Set
    End Property

    ''' <summary>
    ''' Hiding this also removes the only route to the no-parents message above.
    ''' </summary>
    Public Property ShowHermanos() As Boolean
        Get
            Return _ShowHermanos
        End Get
        Set(ByVal Value As Boolean)
            _ShowHermanos = Value
        End Set
    End Property

    Public Property ShowHijos() As Boolean
        Get
            Return _ShowHijos
        End Get
        Set(ByVal Value As Boolean)
            _ShowHijos = Value
        End Set
    End Property

    Public Property ShowImagenes() As Boolean
        Get
            Return _ShowImagenes
        End Get
        Set(ByVal Value As Boolean)
            _ShowImagenes = Value
        End Set
    End Property


    Public Property ShowMedidas() As Boolean
        Get
            Return _ShowMedidas
        End Get
        Set(ByVal Value As Boolean)
            _ShowMedidas = Value
        End Set
    End Property

    Public Property ShowReproduccion() As Boolean
        Get
            Return _ShowReproduccion
        End Get
        Set(ByVal Value As Boolean)
            _ShowReproduccion = Value
        End Set
    End Property

    ''' <summary>
    ''' When False, the SANIDAD entry is not added, so that dialog cannot be reached from this
    ''' control.
    ''' </summary>
    Public Property ShowSanidad() As Boolean
        Get
            Return _ShowSanidad
        End Get
        Set(ByVal Value As Boolean)
            _ShowSanidad = Value
        End Set
    End Property


End Class
