''' <summary>
''' A wizard step in which the user picks one of six group actions, either with radio buttons or by
''' clicking the picture box beside each one. The chosen action is kept in _selectedAction and read
''' back through AccionSeleccionada to decide what the next step handles. Each picture box only
''' checks its radio button, and that radio button's CheckedChanged handler writes the action, so
''' both input paths end in the same field. Assigning AccionSeleccionada from outside takes the same
''' route in reverse. The title, description and icon are exposed as properties for the host wizard
''' to show.
''' </summary>
Public Class ucWzAccGrupalesP1

#Region "Variables privadas"
    Private _descripcion As String
    Private _titulo As String
    Private _icono As Image

    'Este valor determina que se manejará en el paso 2
    Private _selectedAction As frmWizardGrupales.AccionWZ
#End Region

    Sub New()

        ' Llamada requerida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetStyle(ControlStyles.DoubleBuffer, True)
        ' Resize redraw and full user painting in WM_PAINT, along with double buffering, let the
        ' transparent background below repaint cleanly when the step is resized.
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        ' Transparent BackColor is only allowed because SupportsTransparentBackColor was enabled
        ' just above, so those two lines must stay in that order.
        Me.BackColor = Color.Transparent

        ' Title and description come from translation keys and the icon from an embedded resource,
        ' so callers get localized text unless they overwrite the properties.
        _titulo = MetodosShared.Traductor.GetTextFor("_intl_Multiple_TituloPaso1_")
        _descripcion = MetodosShared.Traductor.GetTextFor("_intl_Multiple_DescripcionPaso1_")
        _icono = MetodosShared.GetEmbeddedImage("IngresosMultiples.png")
        _selectedAction = frmWizardGrupales.AccionWZ.Herrajes

        ' Translation runs after InitializeComponent, because the child controls it translates
        ' must already exist.
        MetodosShared.Traductor.TraducirControl(Me)
    End Sub

#Region "Propiedades públicas"

    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property

    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property

    Public Property Icono() As System.Drawing.Image
        Get
            Return _icono
        End Get
        Set(ByVal value As System.Drawing.Image)
            _icono = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the last action written by a radio handler or by this setter, not a value
    ''' read back from the radio buttons.
    ''' </summary>
    Public Property AccionSeleccionada() As frmWizardGrupales.AccionWZ
        Get
            Return _selectedAction
        End Get
        Set(ByVal value As frmWizardGrupales.AccionWZ)
            _selectedAction = value
            ' Checking a radio button raises its CheckedChanged handler, which assigns the same
            ' action again, so the field and the visible selection agree. A value matching no case
            ' updates the field but leaves the radio buttons as they were.
            Select Case _selectedAction
                Case frmWizardGrupales.AccionWZ.AsignacionGrupos
                    Me.rbGrupos.Checked = True
                Case frmWizardGrupales.AccionWZ.EstadoActual
                    Me.rbEstado.Checked = True
                Case frmWizardGrupales.AccionWZ.GastosIngresos
                    Me.rbGastos.Checked = True
                Case frmWizardGrupales.AccionWZ.Herrajes
                    Me.rbHerrajes.Checked = True
                Case frmWizardGrupales.AccionWZ.Medidas
                    Me.rbMedidas.Checked = True
                Case frmWizardGrupales.AccionWZ.Sanidad
                    Me.rbSanidad.Checked = True
            End Select
        End Set
    End Property

#End Region

#Region "Eventos"

    Private Sub pbHerrajes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHerrajes.Click
        ' The guard skips assigning a radio button that is already checked. Clicking the image of
        ' the current choice therefore changes nothing.
        If Me.rbHerrajes.Checked = False Then
            Me.rbHerrajes.Checked = True
        End If
    End Sub

    Private Sub pbMedidas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMedidas.Click
        If Me.rbMedidas.Checked = False Then
            Me.rbMedidas.Checked = True
        End If
    End Sub

    Private Sub pbGrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGrupos.Click
        If Me.rbGrupos.Checked = False Then
            Me.rbGrupos.Checked = True
        End If
    End Sub

    Private Sub pbSanidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbSanidad.Click
        If Me.rbSanidad.Checked = False Then
            Me.rbSanidad.Checked = True
        End If
    End Sub

    Private Sub pbEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEstado.Click
        If Me.rbEstado.Checked = False Then
            Me.rbEstado.Checked = True
        End If
    End Sub

    Private Sub pbGastos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGastos.Click
        If Me.rbGastos.Checked = False Then
            Me.rbGastos.Checked = True
        End If
    End Sub

    Private Sub rbHerrajes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHerrajes.CheckedChanged
        ' CheckedChanged fires both for the button that gains the check and for the one that loses
        ' it. Testing Checked stops the unchecked button from overwriting the new action.
        If rbHerrajes.Checked Then
            _selectedAction = frmWizardGrupales.AccionWZ.Herrajes
        End If
    End Sub

    Private Sub rbMedidas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMedidas.CheckedChanged
        If rbMedidas.Checked Then
            _selectedAction = frmWizardGrupales.AccionWZ.Medidas
        End If
    End Sub

    Private Sub rbGrupos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGrupos.CheckedChanged
        If rbGrupos.Checked Then
            _selectedAction = frmWizardGrupales.AccionWZ.AsignacionGrupos
        End If
    End Sub

    Private Sub rbSanidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSanidad.CheckedChanged
        If rbSanidad.Checked Then
            _selectedAction = frmWizardGrupales.AccionWZ.Sanidad
        End If
    End Sub

    Private Sub rbEstado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEstado.CheckedChanged
        If rbEstado.Checked Then
            _selectedAction = frmWizardGrupales.AccionWZ.EstadoActual
        End If
    End Sub

    Private Sub rbGastos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGastos.CheckedChanged
        ' Like the other five handlers, this maps one radio button to one action. Adding an action
        ' needs a radio button, a picture-box click, a handler and a case in AccionSeleccionada.
        If rbGastos.Checked Then
            _selectedAction = frmWizardGrupales.AccionWZ.GastosIngresos
        End If
    End Sub

#End Region

End Class
