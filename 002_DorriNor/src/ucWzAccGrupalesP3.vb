''' <summary>
''' Wizard step page where the user picks how data is entered for the selected caballos: copied to
''' all, or entered one by one. The host sets CaballosSeleccionados, which refreshes the count
''' label, and AccionSeleccionada, which can force one-by-one entry and lock out the copy option.
''' TipoIngresoSeleccionado and the two radio buttons keep each other in step. Setting the property
''' checks a button, and clicking a button updates the field. The choice starts as copy to all.
''' </summary>
Public Class ucWzAccGrupalesP3
    Inherits System.Windows.Forms.UserControl

    Private _descripcion, _titulo As String
    Private _icono As Drawing.Image
    Private _caballos As Collection
    Private _selectedType As frmWizardGrupales.TipoIngreso
    Private _selectedAction As frmWizardGrupales.AccionWZ
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
        _titulo = MetodosShared.Traductor.GetTextFor("_intl_Multiple_TituloPaso3_")
        _descripcion = MetodosShared.Traductor.GetTextFor("_intl_Multiple_DescripcionPaso3_")
        _icono = MetodosShared.GetEmbeddedImage("IngresosMultiples.png")
        ' Only the field is set here. The radio buttons keep their designer state until
        ' TipoIngresoSeleccionado is assigned or one is clicked.
        _selectedType = frmWizardGrupales.TipoIngreso.CopiarEnTodosLosCaballos
        MetodosShared.Traductor.TraducirControl(Me)
    End Sub

#End Region
    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal Value As String)
            _descripcion = Value
        End Set
    End Property
    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal Value As String)
            _titulo = Value
        End Set
    End Property

    Public Property Icono() As Drawing.Image
        Get
            Return _icono
        End Get
        Set(ByVal Value As Drawing.Image)
            _icono = Value
        End Set
    End Property
    Public Property CaballosSeleccionados() As Collection
        Get
            Return _caballos
        End Get
        Set(ByVal Value As Collection)
            _caballos = Value
            ' The label is refreshed at once so a value assigned after Load still shows. Load
            ' covers a value assigned before the page is shown.
            CargarLabelCaballos()
        End Set
    End Property

    Public Property TipoIngresoSeleccionado() As frmWizardGrupales.TipoIngreso
        Get
            Return _selectedType
        End Get
        Set(ByVal Value As frmWizardGrupales.TipoIngreso)
            _selectedType = Value
            ' Checking a button raises its CheckedChanged handler, which writes the same value
            ' back to _selectedType. Any other enum value leaves both buttons as they are.
            Select Case _selectedType
                Case frmWizardGrupales.TipoIngreso.CopiarEnTodosLosCaballos
                    rbCopiar.Checked = True
                Case frmWizardGrupales.TipoIngreso.IngresarUnoAuno
                    rbUnoAUno.Checked = True
            End Select
        End Set
    End Property

    Public Property AccionSeleccionada() As frmWizardGrupales.AccionWZ
        Get
            Return _selectedAction
        End Get
        Set(ByVal Value As frmWizardGrupales.AccionWZ)
            _selectedAction = Value
            Select Case _selectedAction
                ' Nothing changes here, so any disabling left over from an earlier EstadoActual
                ' assignment stays in place.
                Case frmWizardGrupales.AccionWZ.Medidas
                    'No puedo elegir nada porque esto no se permite
                Case frmWizardGrupales.AccionWZ.EstadoActual
                    'Ingreso uno a uno nada más
                    rbUnoAUno.Checked = True
                    ' Checking rbUnoAUno makes its handler switch _selectedType to
                    ' IngresarUnoAuno, so the getter reports the forced choice. Disabling the copy
                    ' button and panel stops the user from choosing it again.
                    rbCopiar.Checked = False
                    rbCopiar.Enabled = False
                    rPnlCopiar.Enabled = False
                    lblComentario.Visible = True
                ' Re-enables the copy option and hides the note, but does not re-check rbCopiar. A
                ' one-by-one choice forced earlier therefore stays selected.
                Case Else
                    rbCopiar.Enabled = True
                    rPnlCopiar.Enabled = True
                    lblComentario.Visible = False
            End Select
        End Set
    End Property

    Private Sub rbCopiar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCopiar.CheckedChanged
        ' CheckedChanged also fires when a button becomes unchecked. Acting only on the newly
        ' checked button stops the other button's uncheck from overwriting the choice.
        If rbCopiar.Checked Then
            _selectedType = frmWizardGrupales.TipoIngreso.CopiarEnTodosLosCaballos
        End If
    End Sub

    Private Sub rbUnoAUno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbUnoAUno.CheckedChanged
        If rbUnoAUno.Checked Then
            _selectedType = frmWizardGrupales.TipoIngreso.IngresarUnoAuno
        End If
    End Sub

    Private Sub ucWzAccGrupalesP3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarLabelCaballos()
    End Sub
    Private Sub CargarLabelCaballos()
        ' With no collection, the label keeps its current text. Otherwise the translated text is
        ' used as a format string, and with 3 caballos "3" fills its {0} placeholder.
        If Not _caballos Is Nothing Then
            lblCantCaballos.Text = String.Format(MetodosShared.Traductor.GetTextFor("_intl_Multiple_CaballosSeleccionados_"), _caballos.Count.ToString)
        End If
    End Sub
End Class
