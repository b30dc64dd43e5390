' Handles license activation. On load it makes sure the Configuration table exists and shows the
' machine configuration, encrypted and Base64-encoded, for the user to copy. A pasted license is
' saved to a file in the base folder, then CheckConfig.ValidateConfig decides the outcome. The
' form closes on success, and the exit button ends the whole application.
Imports System.IO
Imports System.Windows.Forms
Imports CommonUI



Public Class frmLicense : Inherits CommonUI.VentanaBase

    Private Sub btnActivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivar.Click
        If txtLicenseIN.Text.Trim.Length > 0 Then
            ' Append is False, so any earlier license file is overwritten with the new text.
            Dim sPath As String = System.IO.Path.Combine(CStr(MetodosShared.GetBaseFolder()), "CRIO.lic")
            Try
                Dim w As System.IO.TextWriter = New System.IO.StreamWriter(sPath, False, System.Text.Encoding.UTF8)
                w.WriteLine(txtLicenseIN.Text.Trim())
                w.Close()
            Catch ex As Exception
            End Try

            ' Validation runs after the write attempt, even if writing failed.
            Dim c As New CheckConfig
            If c.ValidateConfig() Then
                Dim i As New InfoMessage(300, "CRIO", "Felicitaciones, usted ha activado exitosamente CRIO!!", InfoMessage.ImagenAMostrar.OK, False, True)
                Me.Close()
            Else
                Dim i As New InfoMessage(300, "CRIO", "Ha ingresado una licencia incorrecta", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)

            End If

        Else
            MsgBox("Debe ingresar una licencia")
        End If
    End Sub

    Private Sub txtSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSalir.Click
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub frmLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MetodosShared.Traductor.TranslateForm(Me)
        Dim db As New DBUpdateScripts
        If Not db.ExisteTablaEnBD("Configuration") Then db.CrearTablaConfiguration()
        Dim machineConfig As New HelperFunctions.MachineConfiguration
        ' The encrypted bytes are Base64-encoded so they can be shown and copied as text.
        Me.txtLicenseOUT.Text = Convert.ToBase64String(HelperFunctions.Encryption.RijndaelUtils.Encripyt(machineConfig.GetFullConfigXml(), "{LICENSE_ENCRYPTION_KEY}"))
    End Sub

    Private Sub btnCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiar.Click
        ' Passing True keeps the text on the clipboard after the application exits.
        System.Windows.Forms.Clipboard.SetDataObject(txtLicenseOUT.Text.Trim(), True)
    End Sub
End Class
