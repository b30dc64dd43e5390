' Shows an image in a window sized to its aspect ratio, with the caller's name in the title;
' clicking the picture closes the window.
Option Strict On
Option Explicit On 

Public Class frmAmpliarImagen

    Public Sub New(ByVal img As Image, ByVal pNombreCaballo As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Text = pNombreCaballo & "  .::.  CRIO Equine Software"
        ' Sizing runs after InitializeComponent so the form's designer client size is available
        ' for the calculation.
        DibujarImagen(img)
        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    Private Sub DibujarImagen(ByVal _imagen As Image)
        Dim w2 As Integer
        Dim h2 As Integer

        ' With no image, the box and form keep their designer sizes.
        If Not _imagen Is Nothing Then
            w2 = _imagen.Width
            h2 = _imagen.Height

            ' The image's orientation and the form's orientation decide which client side is kept;
            ' e.g. an 800x600 image in a 400-wide landscape client gives a 400x300 box.
            If w2 >= h2 Then
                If Me.Width >= Me.Height Then
                    PictureBox1.Width = Me.ClientSize.Width
                    PictureBox1.Height = CInt(Me.ClientSize.Width * (h2 / w2))
                Else
                    PictureBox1.Height = Me.ClientSize.Height
                    PictureBox1.Width = CInt(Me.ClientSize.Height * (w2 / h2))
                End If
            Else
                If Me.Width >= Me.Height Then
                    PictureBox1.Height = Me.ClientSize.Height
                    PictureBox1.Width = CInt(Me.ClientSize.Height * w2 / h2)
                Else
                    PictureBox1.Width = Me.ClientSize.Width
                    PictureBox1.Height = CInt(Me.ClientSize.Width * (w2 / h2))
                End If
            End If

            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            PictureBox1.Image = _imagen

            ' The window's client area is then resized to match the box.
            Me.ClientSize = PictureBox1.Size
        End If
    End Sub

End Class
