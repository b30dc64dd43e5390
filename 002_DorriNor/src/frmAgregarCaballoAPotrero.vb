' Dialog that collects an entry date and notes, opened either with two names shown in a translated
' prompt or with an existing data row whose values prefill the fields and whose top panel is
' hidden. After an OK result the caller reads FechaIngreso and Observaciones.
Imports CommonUI

Partial Public Class frmAgregarCaballoAPotrero
    Inherits CommonUI.VentanaBase

    Public Sub New(ByVal nombreCaballo As String, ByVal nombrePotrero As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Traductor.TranslateForm(Me)
        Me.lblSuperior.Text = String.Format(Traductor.GetTextFor("_intl_pot_VaAIngresarCaballoXaPotreroY_"), nombreCaballo, nombrePotrero)

    End Sub

    Public Sub New(ByVal pDataRow As DataRow)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Traductor.TranslateForm(Me)
        drowActual = pDataRow
        Me.Panel1.Visible = False
        ' Shrinks the form by the hidden panel's height so no empty gap remains.
        Me.Height -= Me.Panel1.Height
    End Sub

    Public FechaIngreso As DateTime
    Public Observaciones As String
    Dim drowActual As DataRow

    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        If checkFecha.Checked Then
            ' DateTime.MinValue marks "no date" when the box is checked, the counterpart of the
            ' DBNull case handled in Load.
            FechaIngreso = DateTime.MinValue
        Else
            FechaIngreso = dtpFechaIngreso.Value.Date
        End If

        Observaciones = txtObservaciones.Text.Trim
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAgregarCaballoAPotrero_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnAgregar.IconoBoton = GetEmbeddedImage("ok.png", 30, 30)
        btnCancelar.IconoBoton = GetEmbeddedImage("eliminar.png", 30, 30)
        ' Only the data-row constructor sets drowActual, so the name-based dialog skips
        ' prefilling.
        If Not drowActual Is Nothing Then
            ' A null entry date checks the box; otherwise the picker shows the stored date.
            If drowActual("FechaEntrada") Is DBNull.Value Then
                checkFecha.Checked = True
            Else
                checkFecha.Checked = False
                dtpFechaIngreso.Value = CDate(drowActual("FechaEntrada"))
            End If
            txtObservaciones.Text = CStr(drowActual("Observaciones"))
        End If
    End Sub

    Private Sub checkFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkFecha.CheckedChanged
        ' Keeps the picker disabled whenever the date is omitted.
        dtpFechaIngreso.Enabled = Not checkFecha.Checked
    End Sub
End Class
