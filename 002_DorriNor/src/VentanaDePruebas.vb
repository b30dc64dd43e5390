' Paints black text with a yellow glow. The text path is drawn and filled at one fifth scale into
' a small bitmap, then stretched over the client area with bicubic interpolation so its edges
' blur, and the full-size text is filled on top.
Option Strict On
Option Explicit On

Imports CommonUI
Imports System.Drawing.Drawing2D

Partial Public Class VentanaDePruebas

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' dimension the bitmap
        Dim b As Bitmap

        ' A 500 by 300 client area gives a 100 by 60 bitmap; under 3 pixels on either side gives
        ' 0, which Bitmap rejects.
        b = New Bitmap(CInt(ClientSize.Width / 5), CInt(ClientSize.Height / 5))

        Dim p As Point = New Point(20, 20)
        Dim gp As GraphicsPath = New GraphicsPath

        Dim ff As FontFamily = New FontFamily("Verdana")
        gp.AddString("Text Halo", ff, 0, 100, p, StringFormat.GenericTypographic)
        ff.Dispose()

        Dim g2 As Graphics = Graphics.FromImage(b)
        g2.SmoothingMode = SmoothingMode.AntiAlias

        ' Scaling by 0.2 shrinks the text to fit the small bitmap.
        Dim m As Matrix = New Matrix(0.2F, 0, 0, 0.2F, -0.2F, -0.2F)
        g2.Transform = m

        Dim wp As Pen = New Pen(Color.Yellow, 3)
        g2.DrawPath(wp, gp)
        g2.FillPath(System.Drawing.Brushes.Yellow, gp)
        g2.Dispose()
        wp.Dispose()
        m.Dispose()

        ' The 50,50 offset moves both the halo and the black text, keeping them aligned.
        Dim m2 As Matrix = New Matrix(1, 0, 0, 1, 50, 50)
        e.Graphics.Transform = m2
        m2.Dispose()
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
        e.Graphics.DrawImage(b, ClientRectangle, 0, 0, b.Width, b.Height, GraphicsUnit.Pixel)

        e.Graphics.FillPath(Brushes.Black, gp)
        gp.Dispose()
        b.Dispose()

    End Sub

End Class
