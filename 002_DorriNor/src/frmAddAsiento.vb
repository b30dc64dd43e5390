' Records an accounting entry (an Asiento) for one horse, for each horse in a collection, or for
' no horse, from a date, description, amount and category chosen on the form. Each constructor
' stores the target horse or horses and the split flag, then lays out and fills the form. Load
' applies user settings, and btnIngresar turns the input into entries. The caller reads
' DialogResult to learn the outcome: OK after saving, Cancel from the Cancel button, or Abort from
' the cancel-all link.
Imports CommonUI
Imports ControlVault.MenuSuite
Imports GalriRel
Public Class frmAddAsiento

    Public Sub New(ByVal caballos As Collection, ByVal isSplited As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        esDividido = isSplited
        ' caballosInv is assigned before FormateoFormSimple runs, because that method checks it to
        ' decide whether to also hide the horse-name header.
        caballosInv = caballos
        ' Outside split mode the shared-expense options are not needed, so the form is shrunk.
        If Not esDividido Then FormateoFormSimple()
        Call cargarRubros()

        'Add any initialization after the InitializeComponent() call
        Me.lnkCancelarTodos.Visible = False
        Traductor.TranslateForm(Me)
    End Sub

    Public Sub New(ByVal horse As CCaballo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        esDividido = False
        caballosInv = Nothing
        caballoActual = horse
        FormateoFormSimple()
        Call cargarRubros()

        'Add any initialization after the InitializeComponent() call
        Me.lnkCancelarTodos.Visible = False
        Traductor.TranslateForm(Me)
    End Sub


    ''' <summary>
    ''' Collapses the shared-expense panel and takes 80 pixels off the form. When a collection is
    ''' set, it also collapses the single-horse header and takes 62 more, because a group of horses
    ''' has no single name to show.
    ''' </summary>
    Private Sub FormateoFormSimple()
        Me.pnlContenido.BorderStyle = BorderStyle.None
        Me.pnlGastosCompartidos.Height = 0
        Me.Height -= 80
        If Not Me.caballosInv Is Nothing Then
            Me.UcHorseName1.Height = 0
            Me.Height -= 62
        End If
    End Sub

    ''' <summary>
    ''' The cancel-all link is hidden in both constructors, so it appears only when the caller sets
    ''' this to True.
    ''' </summary>
    Public WriteOnly Property PermitirCancelar() As Boolean
        Set(ByVal Value As Boolean)
            Me.lnkCancelarTodos.Visible = Value
        End Set
    End Property

    Private caballoActual As CCaballo
    Private caballosInv As Collection
    ''' <summary>
    ''' Load checks this flag and closes the form at once when it is True.
    ''' </summary>
    Private mustClose As Boolean = False
    Private esDividido As Boolean = False

    ''' <summary>
    ''' SelectedValue comes from idRubro and is later used to load the chosen Rubro. This runs again
    ''' after categories are edited so the list stays current.
    ''' </summary>
    Private Sub cargarRubros()
        Me.cbRubros.DataSource = Rubro.GetRubrosCombo(Nothing)
        Me.cbRubros.DisplayMember = "Nombre"
        Me.cbRubros.ValueMember = "idRubro"
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnIngresar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIngresar.Click
        Try
            ' With no category chosen, the handler returns early, saves nothing and leaves the
            ' form open.
            If Me.cbRubros.SelectedValue Is Nothing Then
                Dim imsg As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_CTA_MsgSinRubros_"), InfoMessage.ImagenAMostrar.Information, False, True)
                Exit Sub
            End If
            Dim monto As Double = Me.txbMonto.Value
            Dim rubroSel As New Rubro(Me.cbRubros.SelectedValue.ToString)
            rubroSel.LeerRegistro()
            ' The category decides the sign: for example, 300 under a category that is not an
            ' entrada is stored as -300.
            If Not rubroSel.esEntrada Then
                monto = -monto
            End If
            ' A missing or empty collection falls through to a single entry, for caballoActual when
            ' set, else a general-ledger entry with no horse.
            If Not Me.caballosInv Is Nothing AndAlso caballosInv.Count <> 0 Then
                Dim idC As String = ""
                ' Only split mode with Dividir checked divides the amount and gives every entry
                ' the same generated shared id. For example, -300 across 3 horses gives -100 each.
                ' With Copiar, idC stays empty and each horse gets the full amount.
                If Me.esDividido Then
                    If Me.rbDividir.Checked Then
                        idC = Guid.NewGuid.GetHashCode
                        monto = monto / caballosInv.Count
                    Else

                    End If
                End If
                Dim aso As Asiento
                Dim ONE As CCaballo
                ' Each entry is saved inside the loop. An exception stops the loop, so later
                ' horses get no entry.
                For Each ONE In Me.caballosInv
                    aso = New Asiento
                    With aso
                        .Fecha = CDate(Me.dtpFecha.Value.Date)
                        .Descripcion = Me.txbDescripcion.Text.Trim
                        .oidC = ONE.oid
                        .RubroAsiento = rubroSel
                        .IdCompartido = idC
                        .Monto = monto
                        .CrearActualizarRegistro()
                    End With
                Next
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else

                Dim nuevoAsiento As New Asiento
                With nuevoAsiento
                    .Fecha = CDate(Me.dtpFecha.Value.Date)
                    .Descripcion = Me.txbDescripcion.Text.Trim
                    ' An empty oidC leaves the entry unlinked to any horse.
                    If Me.caballoActual Is Nothing Then .oidC = "" Else .oidC = Me.caballoActual.oid
                    .Monto = monto
                    .RubroAsiento = rubroSel
                    .CrearActualizarRegistro()
                End With
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            ' On any failure the message is shown and DialogResult is not set, so the form stays
            ' open for another try.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txbMonto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) = True Or Char.IsControl(e.KeyChar) = True Or Char.GetUnicodeCategory(e.KeyChar) = Globalization.UnicodeCategory.OtherPunctuation Then
            If e.KeyChar = "." Then e.Handled = True Else e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub frmAddAsiento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.UcHorseName1.Caballo = Me.caballoActual
        Me.btnCalc.Text = ""
        Me.btnCalc.IconoBoton = MetodosShared.GetEmbeddedImage("Calc.png", 25, 25)
        Me.txbMonto.BorderStyle = BorderStyle.FixedSingle
        Me.lblCurrency.Text = MetodosShared.userConfigSettings.SimboloMoneda
        Me.dtpFecha.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        If esDividido Then
            Me.pbInfo.Image = MetodosShared.GetEmbeddedImage("info.png", 25, 25)
        End If
        ' Setting Copiar raises rbCompartidos_CheckedChanged, which fills lblCompartido with the
        ' horse count when the form first loads.
        Me.rbCopiar.Checked = True
        If Me.mustClose Then
            Me.Close()
        End If
    End Sub

    Private Sub btnAgregarRubro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarRubro.Click
        ' The category editor is modal, so the combo is reloaded only after it closes.
        Dim frmABMR As New frmABMRubros
        frmABMR.ShowDialog(Me)
        Call cargarRubros()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Process.Start("Calc.exe")
    End Sub

    ''' <summary>
    ''' Both option buttons share this handler. The translated template for the checked option is
    ''' formatted with the number of horses.
    ''' </summary>
    Private Sub rbCompartidos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCopiar.CheckedChanged, rbDividir.CheckedChanged
        If Not Me.caballosInv Is Nothing Then
            If Me.rbCopiar.Checked Then
                Me.lblCompartido.Text = String.Format(Traductor.GetTextFor("_intl_CTA_DescGastoCompartidoCopia_"), Me.caballosInv.Count)
            ElseIf Me.rbDividir.Checked Then
                Me.lblCompartido.Text = String.Format(Traductor.GetTextFor("_intl_CTA_DescGastoCompartidoDividir_"), Me.caballosInv.Count)
            End If
        End If
    End Sub

    Private Sub lnkCancelarTodos_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancelarTodos.LinkClicked
        ' Abort, not Cancel, lets the caller tell this link apart from the Cancel button.
        Me.DialogResult = DialogResult.Abort
        Me.Close()
    End Sub
End Class
