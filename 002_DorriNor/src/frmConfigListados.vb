''' <summary>
''' Dialog that edits the two listing title lines and the line-spacing flag of the PrintingLogic
''' passed in: Load copies the current values into the controls, and only Accept writes them back.
''' </summary>
Public Class frmConfigListados
    Inherits CommonUI.VentanaBase
    Private printingL As CRIOReporting.PrintingLogic


    Public Sub New(ByRef pPrintingLogic As CRIOReporting.PrintingLogic)
        ' Stored before the form is shown because the Load handler reads the titles and flag from
        ' it.
        printingL = pPrintingLogic
        InitializeComponent()

        MetodosShared.Traductor.TranslateForm(Me)

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = DialogResult.OK
        printingL.Titulo1DelListado = txbLinea1.Text
        printingL.Titulo2DelListado = txbLinea2.Text
        ' The spacing flag follows only RadioButton1's checked state.
        printingL.UsarInterlineadoEnListados = RadioButton1.Checked
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancel closes without touching printingL, so edits are discarded.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmConfigListados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 30, 30)
        btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 30, 30)
        txbLinea1.Text = printingL.Titulo1DelListado
        txbLinea2.Text = printingL.Titulo2DelListado
        RadioButton1.Checked = printingL.UsarInterlineadoEnListados
    End Sub
End Class
