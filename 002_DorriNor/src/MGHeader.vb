' Draws a header strip with curved left and right sides, filled with a vertical gradient, and its
' Text drawn twice to give a shadowed caption. The constructor turns on double buffering and user
' painting with a transparent back color, so OnPaint alone renders the control. Setting Text or
' resizing forces a repaint. OnPaint rebuilds its brush, pen, path and font on every call and
' disposes them before returning.
Imports System.ComponentModel

Public Class MGHeader

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
    End Sub


    Private _text As String

    <Category("MGHeader"), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
    DefaultValue(""), _
    Browsable(True)> _
    Public Overrides Property Text() As String
        Get
            Return _text
        End Get
        Set(ByVal Value As String)
            _text = Value
            ' Without this, a new caption would not appear until something else caused a repaint.
            Invalidate()

        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)


        Dim rectDraw As New Rectangle(0, 0, Width, Height)
        Dim rectBrush As New Rectangle(0, 0, Width, Height)

        Dim br As New Drawing2D.LinearGradientBrush(rectBrush, Color.BurlyWood, Color.Beige, Drawing2D.LinearGradientMode.Vertical)

        pevent.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        Dim p As New Pen(Color.Moccasin)
        Dim leftOffset As Integer = 15
        Dim rightOffset As Integer = 15
        Dim topOffset As Integer = 5
        Dim dy As Integer = 15
        ' The shape is inset 15 px on each side and 5 px at top and bottom; e.g. a 400x60 control
        ' gives a shape spanning x 15..385 and y 5..55.
        Dim bWidth As Integer = Width - 30
        Dim bHeight As Integer = Height - 10
        Dim gp As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath


        ' The ramp is non-linear: a quarter of the way down, the colour is 20% from BurlyWood
        ' toward Beige, halfway down it is 50%, and three quarters down it is 70%.
        Dim factors() As Single = {0.0F, 0.2F, 0.5F, 0.7F, 1.0F}
        Dim positions() As Single = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        ' Create Blend object and assign values.
        Dim bf As New Drawing2D.Blend()
        bf.Factors = factors
        bf.Positions = positions
        br.Blend = bf
        gp.StartFigure()
        ' The left curve runs from the top-left corner down to the bottom-left, and its control
        ' points sit dy px further left, so the side bulges outward. Here rightOffset acts as the
        ' vertical inset of those control points. The second curve mirrors this on the right, and
        ' CloseFigure joins the ends with straight top and bottom edges.
        gp.AddBezier(leftOffset, topOffset, leftOffset - dy, topOffset + rightOffset, _
        leftOffset - dy, topOffset + bHeight - rightOffset, leftOffset, topOffset + bHeight)
        gp.AddBezier(leftOffset + bWidth, topOffset + bHeight, _
        leftOffset + bWidth + dy, topOffset + bHeight - rightOffset, _
        leftOffset + bWidth + dy, topOffset + rightOffset, leftOffset + _
        bWidth, topOffset)
        gp.CloseFigure()
        Dim f As Font = Font
        ' Keeps the control's font family but always uses size 22, whatever Font size is set.
        f = New Font(f.Name, 22)

        pevent.Graphics.FillPath(br, gp)
        pevent.Graphics.DrawPath(p, gp)
        ' Black is drawn one pixel right of and below the white copy, so it shows as a shadow;
        ' with leftOffset 15 the text starts at x 127.
        pevent.Graphics.DrawString(_text, f, Brushes.Black, leftOffset + 100 + 12, topOffset + 7)
        pevent.Graphics.DrawString(_text, f, Brushes.White, leftOffset + 100 + 11, topOffset + 6)
        f.Dispose()
        gp.Dispose()
        p.Dispose()
        br.Dispose()
    End Sub

    Private Sub MGHeader_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Redraws immediately on every resize, because the curves depend on Width and Height.
        Refresh()
    End Sub
End Class
