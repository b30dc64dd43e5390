''' <summary>
''' Shows a trial-ended window with contact mail, web page, version text and a header image, and
''' closes on the exit button. The constructor fills the mail and web labels, but the Load handler
''' then replaces them with the DatosComprador values after translating the form.
''' </summary>
Public Class frmTrialEnd
    Inherits CommonUI.VentanaBase


    Public Sub New(ByVal webSite As String, ByVal mail As String)
        MyBase.New()
        InitializeComponent()
        Me.lblMail.Text = mail
        Me.lblWebPage.Text = webSite
    End Sub

    Private Sub frmTrial_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MetodosShared.Traductor.TranslateForm(Me)
        Me.lblVersion.Text = "v.3.0.2"
        Me.PictureBox1.Image = MetodosShared.DatosComprador.GetImagenCabañaHorizontal()
        Me.lblMail.Text = MetodosShared.DatosComprador.MailDorriNor
        Me.lblWebPage.Text = MetodosShared.DatosComprador.WebDorriNor
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(pevent)
        ' The 1-pixel inset and size minus 3 keep the 3-pixel Sienna border, which is centred on
        ' the rectangle edge, inside the client area; a 200-pixel-wide form draws its sides at x=1
        ' and x=198.
        pevent.Graphics.DrawRectangle(New Pen(Color.Sienna, 3.0F), New Rectangle(1, 1, Me.ClientSize.Width - 3, Me.ClientSize.Height - 3))
    End Sub
End Class
