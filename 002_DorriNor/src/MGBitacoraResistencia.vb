''' <summary>
''' User control that shows one log entry: a date header panel with an observation panel below it
''' whose height follows its text. Setting Observacion runs calcular, which chooses between two
''' layouts. Empty text shows a "no data" label and shrinks the control to the header plus 25
''' pixels. Otherwise the text is measured, the observation panel is resized to fit, and the control
''' grows to hold both panels. Each panel paints its own gradient background.
''' </summary>
Public Class MGBitacoraResistencia
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()


        'Agregue cualquier inicialización después de la llamada a InitializeComponent()

        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        lblObservaciones.Text = MetodosShared.Traductor.GetTextFor(lblObservaciones.Text) + ":"
        ' calcular passes this format to MeasureString, so text is laid out from the near edge and
        ' trimmed at word boundaries.
        strFormat.Alignment = StringAlignment.Near
        strFormat.Trimming = StringTrimming.Word


        ' The 25-pixel height matches the 25 pixels calcular adds below the header when there is
        ' no observation.
        lbl = New Label
        lbl.Text = MetodosShared.Traductor.GetTextFor("_intl_CE_NoHayDatos_")
        lbl.Location = New Point(0, 0)
        lbl.Height = 25
        lbl.Width = PanelBitacora.Width
        lbl.TextAlign = ContentAlignment.MiddleCenter
        PanelBitacora.Controls.Add(lbl)
        lbl.Visible = False
    End Sub

#End Region

#Region "propiedades"
    Dim altoObservacion As Integer
    Dim _observacion As String = ""
    Dim strFormat As New System.Drawing.StringFormat
    Dim estoyAjustando As Boolean = False
    Dim lbl As Label

#End Region

    Public Property Observacion() As String
        Get
            Return _observacion
        End Get
        Set(ByVal Value As String)
            _observacion = Value
            calcular()
        End Set
    End Property

    Private Sub calcular()

        If _observacion = "" Then
            panelObservacion.Visible = False
            altoObservacion = 0
            lbl.Visible = True
            lbl.BringToFront()
            Me.Height = PanelFecha.Height + 25
        Else
            lbl.Visible = False
            estoyAjustando = True
            panelObservacion.Visible = True
            Label1.Text = _observacion
            Using g As Graphics = Label1.CreateGraphics
                ' Appending a newline and a padded line adds about one line of slack to the
                ' measured height; the layout box is Label1's width and 500 pixels high.
                altoObservacion = g.MeasureString(_observacion + System.Environment.NewLine + "                 _", Label1.Font, New SizeF(Label1.Width, 500), strFormat).Height
            End Using
            ' The panel is never shorter than its caption label.
            If altoObservacion < lblObservaciones.Height Then
                altoObservacion = lblObservaciones.Height
            End If
            If altoObservacion <> panelObservacion.Height Then
                ' Example: a measured height of 40 gives a panel of 44 and a control height of the
                ' header plus 54.
                panelObservacion.Height = altoObservacion * 1.1
                Me.Height = PanelFecha.Height + panelObservacion.Height + 10
            End If
            estoyAjustando = False
        End If
        Me.Invalidate()
    End Sub

    Private Sub PanelFecha_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelFecha.Paint
        Dim rect As New Rectangle(0, 0, sender.Width, sender.Height)
        Dim linear As New System.Drawing.Drawing2D.LinearGradientBrush(rect, Color.MidnightBlue, Color.WhiteSmoke, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
        ' Factors 0, 0.5, 1, 0.5, 0 give MidnightBlue at the top and bottom edges and WhiteSmoke
        ' at the vertical centre.
        Dim mifb() As Single = {0.0F, 0.5F, 1.0F, 0.5F, 0.0F}
        Dim mifp() As Single = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        Dim blend As New System.Drawing.Drawing2D.Blend
        blend.Factors = mifb
        blend.Positions = mifp
        linear.Blend = blend

        e.Graphics.FillRectangle(linear, rect)
        linear.Dispose()
    End Sub

    Private Sub PanelBitacora_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelBitacora.Paint
        Dim rect As New Rectangle(0, 0, sender.Width, sender.Height)
        Dim linear As New System.Drawing.Drawing2D.LinearGradientBrush(rect, Color.LightSteelBlue, Color.WhiteSmoke, System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal)

        e.Graphics.FillRectangle(linear, rect)
        linear.Dispose()
    End Sub

End Class
