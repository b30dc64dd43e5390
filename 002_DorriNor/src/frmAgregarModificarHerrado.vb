''' <summary>
''' Creates or edits one horse-shoeing record (GalriRel.Herraje), or collects shoeing values for
''' several horses without saving them. The constructor chosen sets the mode. Passing an existing
''' record fills the controls on load and updates that same object. Passing a horse makes a new
''' record tied to that horse. Passing True gives the multiple mode, which collapses the horse-name
''' control. On accept, the controls are copied into the record, which callers read through
''' HerrajeCreado, and DialogResult reports OK, Cancel or Abort.
''' </summary>
Public Class frmAgregarModificarHerrado
    Inherits CommonUI.VentanaBase
    Private currentHerraje As GalriRel.Herraje
    Private currentCaballo As GalriRel.CCaballo
    ''' <summary>
    ''' When True, accepting builds the record but never saves it and never sets oidCaballo.
    ''' </summary>
    Private _esMultiple As Boolean = False

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Edit mode: because currentHerraje is already set, Load fills the controls from it and
    ''' accepting changes this same object.
    ''' </summary>
    Public Sub New(ByVal unH As GalriRel.Herraje)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.lnkCancelarTodos.Visible = False
        currentHerraje = unH
    End Sub

    ''' <summary>
    ''' New-record mode: currentHerraje stays Nothing, so accepting creates a Herraje and copies
    ''' oidCaballo from this horse.
    ''' </summary>
    Public Sub New(ByVal unC As GalriRel.CCaballo)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.lnkCancelarTodos.Visible = False
        currentCaballo = unC
    End Sub
    Public Sub New(ByVal multiple As Boolean)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.lnkCancelarTodos.Visible = False
        currentCaballo = Nothing
        _esMultiple = multiple
    End Sub

    ''' <summary>
    ''' Returns Nothing until accepting creates a record. In multiple mode it is the unsaved record
    ''' the caller must handle.
    ''' </summary>
    Public ReadOnly Property HerrajeCreado() As GalriRel.Herraje
        Get
            Return currentHerraje
        End Get
    End Property
    ''' <summary>
    ''' Only this setter can show the link that closes the form with Abort.
    ''' </summary>
    Public WriteOnly Property PermitirCancelar() As Boolean
        Set(ByVal value As Boolean)
            Me.lnkCancelarTodos.Visible = value
        End Set
    End Property

#End Region

    Private Sub checkHerrajeEsp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkHerrajeEsp.CheckedChanged
        Me.txtHerrajeEsp.Enabled = Me.checkHerrajeEsp.Checked
    End Sub

    ''' <summary>
    ''' Checking or unchecking the box resets the next date to the shoeing date plus
    ''' DiasEntreHerrajes. For example, with 30 days and a date of 1 March, the next date becomes 31
    ''' March.
    ''' </summary>
    Private Sub CheckProximaFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckProximaFecha.CheckedChanged
        Me.dtpProximaFecha.Enabled = Me.CheckProximaFecha.Checked
        Me.dtpProximaFecha.Value = Me.dtpFecha.Value.Date.AddDays(MetodosShared.userConfigSettings.DiasEntreHerrajes)
    End Sub

    ''' <summary>
    ''' Any change to the shoeing date overwrites a hand-picked next date with the same computed
    ''' value.
    ''' </summary>
    Private Sub dtpFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFecha.ValueChanged
        Me.dtpProximaFecha.Value = Me.dtpFecha.Value.Date.AddDays(MetodosShared.userConfigSettings.DiasEntreHerrajes)
    End Sub


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub frmAgregarModificarHerrado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _esMultiple Then
            ' Collapses the horse-name control and shrinks the form by 62 so no empty gap is left.
            Me.UcHorseName1.Height = 0
            Me.Height -= 62
        Else
            Me.UcHorseName1.Caballo = Me.currentCaballo
        End If
        Me.dtpFecha.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        Me.dtpProximaFecha.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        Me.pbHerrajes.Image = MetodosShared.GetEmbeddedImage("Herrajes.png")
        If currentHerraje Is Nothing Then
            Me.btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
            Me.dtpProximaFecha.Value = Me.dtpFecha.Value.Date.AddDays(MetodosShared.userConfigSettings.DiasEntreHerrajes)
        Else
            Me.btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
            ' This assignment and the checkbox change below both recompute the next date, so the
            ' stored next date is assigned last.
            Me.dtpFecha.Value = currentHerraje.Fecha
            ' A time-only literal means the default Date value, which this form uses to mean "no
            ' next date".
            If currentHerraje.ProximaFecha = #12:00:00 AM# Then
                Me.CheckProximaFecha.Checked = False
            Else
                Me.CheckProximaFecha.Checked = True
                Me.dtpProximaFecha.Value = currentHerraje.ProximaFecha
            End If

            Me.checkHerrajeEsp.Checked = currentHerraje.EsHerrajeEspecial
            Me.txtObservaciones.Text = currentHerraje.Observaciones
            Me.txtHerrero.Text = currentHerraje.Herrador
            Me.txtHerrajeEsp.Text = currentHerraje.DescripcionHerrajeEspecial
            Me.CheckPosteriores.Checked = currentHerraje.EsHerrajePosterior
            Me.CheckAnteriores.Checked = currentHerraje.EsHerrajeAnterior
            Me.CheckCorreccion.Checked = currentHerraje.EsCorreccionAplomos
            Me.checkHerrajeEsp.Checked = currentHerraje.EsHerrajeEspecial
        End If
        Me.btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        ' Runs after every text is set, so the translated captions are not overwritten.
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' At least one of front or rear shoeing is required. Otherwise the message is shown and
        ' the form stays open.
        If Me.CheckAnteriores.Checked Or Me.CheckPosteriores.Checked Then
            If currentHerraje Is Nothing Then
                currentHerraje = New GalriRel.Herraje
                If Not _esMultiple Then
                    currentHerraje.oidCaballo = currentCaballo.oidCaballo
                End If
            End If
            ' Snapshot of the previous values so a failed save can restore the object, which in
            ' edit mode belongs to the caller.
            Dim antCorreccion As Boolean = currentHerraje.EsCorreccionAplomos
            Dim antAnterior As Boolean = currentHerraje.EsHerrajeAnterior
            Dim antPosterior As Boolean = currentHerraje.EsHerrajePosterior
            Dim antEspecial As Boolean = currentHerraje.EsHerrajeEspecial
            Dim antDescripcion As String = currentHerraje.DescripcionHerrajeEspecial
            Dim antFecha As Date = currentHerraje.Fecha
            Dim antHerrador As String = currentHerraje.Herrador
            Dim antObservaciones As String = currentHerraje.Observaciones
            Dim antProximaFecha As Date = currentHerraje.ProximaFecha
            currentHerraje.EsCorreccionAplomos = Me.CheckCorreccion.Checked
            currentHerraje.EsHerrajeAnterior = Me.CheckAnteriores.Checked
            currentHerraje.EsHerrajePosterior = Me.CheckPosteriores.Checked
            currentHerraje.EsHerrajeEspecial = Me.checkHerrajeEsp.Checked
            ' The description is cleared when the special box is unchecked, so hidden text is not
            ' kept.
            If Me.checkHerrajeEsp.Checked Then
                currentHerraje.DescripcionHerrajeEspecial = Me.txtHerrajeEsp.Text.Trim
            Else
                currentHerraje.DescripcionHerrajeEspecial = ""
            End If
            currentHerraje.Fecha = Me.dtpFecha.Value.Date
            currentHerraje.Herrador = Me.txtHerrero.Text.Trim
            currentHerraje.Observaciones = Me.txtObservaciones.Text.Trim
            If Me.CheckProximaFecha.Checked Then
                currentHerraje.ProximaFecha = Me.dtpProximaFecha.Value.Date
            Else
                ' Stores the same default-date marker that Load reads as "no next date".
                currentHerraje.ProximaFecha = #12:00:00 AM#
            End If

            If Not _esMultiple Then
                ' Saves (insert or update) and closes with OK only when this returns True.
                If currentHerraje.CrearActualizarRegistro() Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    ' On failure every field is rolled back, so the caller's object keeps its
                    ' earlier state. Setting DialogResult to Cancel also ends a dialog shown
                    ' modally.
                    currentHerraje.EsCorreccionAplomos = antCorreccion
                    currentHerraje.EsHerrajeAnterior = antAnterior
                    currentHerraje.EsHerrajePosterior = antPosterior
                    currentHerraje.EsHerrajeEspecial = antEspecial
                    currentHerraje.DescripcionHerrajeEspecial = antDescripcion
                    currentHerraje.Fecha = antFecha
                    currentHerraje.Herrador = antHerrador
                    currentHerraje.Observaciones = antObservaciones
                    currentHerraje.ProximaFecha = antProximaFecha
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            Else
                ' Multiple mode skips saving and leaves persistence to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            MsgBox("Debe seleccionar Herraje Anterior o Posterior.")
        End If
    End Sub

    ''' <summary>
    ''' Abort lets the caller tell this link apart from an ordinary Cancel.
    ''' </summary>
    Private Sub lnkCancelarTodos_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancelarTodos.LinkClicked
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub
End Class
