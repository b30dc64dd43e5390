''' <summary>
''' Dialog for entering a name, optionally prefilled by the constructor; two radio buttons enable or
''' disable the text box, and Save closes the form with an OK result.
''' </summary>
Public Class frmNombreOtraFuncion
    Inherits CommonUI.VentanaBase


    Sub New()
        InitializeComponent()
    End Sub
    Sub New(ByVal strNombre As String)
        InitializeComponent()
        txtNombreOtraFuncion.Text = strNombre
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        ' Setting OK lets a caller using ShowDialog tell Save apart from other ways of closing.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub frmNombreOtraFuncion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged also fires when a button is unchecked, so only the newly checked button
        ' acts.
        If RadioButton1.Checked Then
            txtNombreOtraFuncion.Enabled = True
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            txtNombreOtraFuncion.Enabled = False
        End If
    End Sub
End Class
