''' <summary>
''' Splash window that, on load, translates itself, shows one of two embedded images chosen by
''' whether the buyer data marks a trial version, and sizes itself to fit that image.
''' </summary>
Public Class frmSplash
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed


    End Sub

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        traductor.TranslateForm(Me)
        Dim splashImage As System.Drawing.Image
        If DatosComprador.EsVersionDePrueba Then
            splashImage = GetEmbeddedImage("splash.jpg")
        Else
            splashImage = GetEmbeddedImage("splash2.jpg")
        End If

        Me.Width = splashImage.Width
        ' The form is 20 pixels taller than the picture, which leaves a strip below the image.
        Me.Height = splashImage.Height + 20
        Me.PictureBox1.Image = splashImage
        Me.PictureBox1.Height = splashImage.Height

        Me.lblVersin.Text = "3.0.2"
    End Sub
End Class
