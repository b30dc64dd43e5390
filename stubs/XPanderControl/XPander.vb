' Stand-in for the XPanderControl library (collapsible panes with a caption bar), written from
' what this program's forms use: XPanderList stacks XPander panes; clicking a pane's caption
' collapses or expands it when CanToggle is True; Expand raises XPanderExpanded.
Namespace XPanderControl

    Public Class XPanderList
        Inherits Panel

        Private m_dark As Color = Color.Transparent
        Private m_light As Color = Color.Transparent

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property BackColorDark() As Color
            Get
                Return m_dark
            End Get
            Set(ByVal value As Color)
                m_dark = value
                Invalidate()
            End Set
        End Property

        Public Property BackColorLight() As Color
            Get
                Return m_light
            End Get
            Set(ByVal value As Color)
                m_light = value
                Invalidate()
            End Set
        End Property

        Public Sub CollapseAll()
            For Each c As Control In Controls
                If TypeOf c Is XPander Then CType(c, XPander).Collapse()
            Next
        End Sub

        ' Panes that are not docked are stacked top down; like docked panes, the last one added
        ' is at the top.
        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim y As Integer = AutoScrollPosition.Y
            For i As Integer = Controls.Count - 1 To 0 Step -1
                Dim c As Control = Controls(i)
                If TypeOf c Is XPander AndAlso c.Dock = DockStyle.None AndAlso c.Visible Then
                    c.SetBounds(0, y, ClientSize.Width, c.Height)
                    y += c.Height
                End If
            Next
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            If ClientRectangle.Width > 0 AndAlso ClientRectangle.Height > 0 AndAlso (m_light.A > 0 OrElse m_dark.A > 0) Then
                Using b As New LinearGradientBrush(ClientRectangle, m_light, m_dark, LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
        End Sub
    End Class

    Public Class XPander
        Inherits Panel

        Public Enum FormatFlag
            None
            [Default]
            All
            NoWrap
            Underline
            DT_VCENTER
        End Enum

        Public Enum CaptionStyleEnum
            Normal
            Base
            FadeInDark
            FullGradient
            CaptionStyleGradientH
        End Enum

        Public Enum CaptionTextAlignment
            csaNear
            Center
            Far
            MiddleCenter
        End Enum

        Public Enum ChevronStyleEnum
            None
            Simple
            ChevronDouble
            Hyphen
            LeftRight
            Bottom
            StrechChevron
        End Enum

        Public Event XPanderExpanded(ByVal x As XPander)

        Private m_expanded As Boolean = True
        Private m_expandedHeight As Integer
        Private m_hot As Boolean
        Private m_tip As ToolTip

        Private m_captionText As String = ""
        Private m_captionHeight As Integer = 25
        Private m_captionFont As Font = New Font("Verdana", 9.0!, FontStyle.Bold)
        Private m_border As Border3DStyle = Border3DStyle.Flat

        Public CanToggle As Boolean = True
        Public CaptionCurveRadius As Integer
        Public CaptionFormatFlag As FormatFlag = FormatFlag.None
        Public CaptionStyle As CaptionStyleEnum = CaptionStyleEnum.Normal
        Public CaptionTextAlign As CaptionTextAlignment = CaptionTextAlignment.csaNear
        Public ChevronStyle As ChevronStyleEnum = ChevronStyleEnum.None
        Public CaptionLeftColor As Color = Color.White
        Public CaptionRightColor As Color = Color.LightSteelBlue
        Public CaptionTextColor As Color = Color.Black
        Public CaptionTextHighlightColor As Color = Color.Gray
        Public PaneTopLeftColor As Color = Color.White
        Public PaneBottomRightColor As Color = Color.LightSteelBlue
        Public PaneOutlineColor As Color = Color.Gray
        Public CollapsedImage As Image
        Public CollapsedHighlightImage As Image
        Public ExpandedImage As Image
        Public ExpandedHighlightImage As Image
        Public Image As Image
        Public ImageOffset As Integer

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            m_expandedHeight = Height
        End Sub

        Public Property CaptionText() As String
            Get
                Return m_captionText
            End Get
            Set(ByVal value As String)
                m_captionText = value
                Invalidate()
            End Set
        End Property

        Public Property CaptionHeight() As Integer
            Get
                Return m_captionHeight
            End Get
            Set(ByVal value As Integer)
                m_captionHeight = value
                If Not m_expanded Then Height = value
                Invalidate()
            End Set
        End Property

        Public Property CaptionFont() As Font
            Get
                Return m_captionFont
            End Get
            Set(ByVal value As Font)
                m_captionFont = value
                Invalidate()
            End Set
        End Property

        Public Shadows Property BorderStyle() As Border3DStyle
            Get
                Return m_border
            End Get
            Set(ByVal value As Border3DStyle)
                m_border = value
                Invalidate()
            End Set
        End Property

        Public Property TooltipText() As String
            Get
                If m_tip Is Nothing Then Return Nothing
                Return m_tip.GetToolTip(Me)
            End Get
            Set(ByVal value As String)
                If m_tip Is Nothing AndAlso value Is Nothing Then Return
                If m_tip Is Nothing Then m_tip = New ToolTip()
                m_tip.SetToolTip(Me, value)
            End Set
        End Property

        Public Sub Expand()
            If m_expanded Then Return
            m_expanded = True
            Height = m_expandedHeight
            Invalidate()
            RaiseEvent XPanderExpanded(Me)
        End Sub

        Public Sub Collapse()
            If Not m_expanded Then Return
            m_expanded = False
            Height = m_captionHeight
            Invalidate()
        End Sub

        ' While expanded, every height given to the pane is the one to come back to.
        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            If m_expanded Then m_expandedHeight = Height
            MyBase.OnSizeChanged(e)
        End Sub

        Private Function CaptionRect() As Rectangle
            Return New Rectangle(0, 0, Width, m_captionHeight)
        End Function

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If e.Button = MouseButtons.Left AndAlso CanToggle AndAlso CaptionRect().Contains(e.Location) Then
                If m_expanded Then Collapse() Else Expand()
            End If
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            SetHot(CaptionRect().Contains(e.Location))
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            SetHot(False)
            MyBase.OnMouseLeave(e)
        End Sub

        Private Sub SetHot(ByVal hot As Boolean)
            If hot <> m_hot Then
                m_hot = hot
                Invalidate(CaptionRect())
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            If Width <= 0 OrElse m_captionHeight <= 0 Then Return
            g.SmoothingMode = SmoothingMode.AntiAlias

            ' Pane body below the caption.
            If m_expanded AndAlso Height > m_captionHeight Then
                Dim body As New Rectangle(0, m_captionHeight, Width, Height - m_captionHeight)
                Using b As New LinearGradientBrush(body, PaneTopLeftColor, PaneBottomRightColor, LinearGradientMode.ForwardDiagonal)
                    g.FillRectangle(b, body)
                End Using
                Using p As New Pen(PaneOutlineColor)
                    g.DrawRectangle(p, 0, m_captionHeight, Width - 1, Height - m_captionHeight - 1)
                End Using
            End If

            ' Caption bar, with rounded top corners when a radius is given.
            Dim cap As Rectangle = CaptionRect()
            Using path As New GraphicsPath()
                Dim r As Integer = Math.Min(CaptionCurveRadius, Math.Min(cap.Width, cap.Height) \ 2)
                If r > 0 Then
                    path.AddArc(0, 0, r * 2, r * 2, 180, 90)
                    path.AddArc(cap.Width - r * 2 - 1, 0, r * 2, r * 2, 270, 90)
                    path.AddLine(cap.Width - 1, r, cap.Width - 1, cap.Height)
                    path.AddLine(cap.Width - 1, cap.Height, 0, cap.Height)
                    path.CloseFigure()
                Else
                    path.AddRectangle(cap)
                End If
                Using b As New LinearGradientBrush(cap, CaptionLeftColor, CaptionRightColor, LinearGradientMode.Horizontal)
                    g.FillPath(b, path)
                End Using
            End Using
            If m_border <> Border3DStyle.Flat Then ControlPaint.DrawBorder3D(g, cap, m_border)

            ' Left image, then the expand/collapse image at the right, then the text between.
            Dim textLeft As Integer = 4
            If Image IsNot Nothing Then
                g.DrawImage(Image, ImageOffset, (m_captionHeight - Image.Height) \ 2, Image.Width, Image.Height)
                textLeft = ImageOffset + Image.Width + 4
            End If
            Dim stateImage As Image
            If m_expanded Then
                stateImage = If(m_hot AndAlso ExpandedHighlightImage IsNot Nothing, ExpandedHighlightImage, ExpandedImage)
            Else
                stateImage = If(m_hot AndAlso CollapsedHighlightImage IsNot Nothing, CollapsedHighlightImage, CollapsedImage)
            End If
            Dim textRight As Integer = Width - 4
            If stateImage IsNot Nothing Then
                textRight = Width - stateImage.Width - 4
                g.DrawImage(stateImage, textRight, (m_captionHeight - stateImage.Height) \ 2, stateImage.Width, stateImage.Height)
            End If

            Using sf As New StringFormat()
                Select Case CaptionTextAlign
                    Case CaptionTextAlignment.Center, CaptionTextAlignment.MiddleCenter
                        sf.Alignment = StringAlignment.Center
                    Case CaptionTextAlignment.Far
                        sf.Alignment = StringAlignment.Far
                    Case Else
                        sf.Alignment = StringAlignment.Near
                End Select
                sf.LineAlignment = StringAlignment.Center
                If CaptionFormatFlag = FormatFlag.NoWrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                sf.Trimming = StringTrimming.EllipsisCharacter
                Dim f As Font = m_captionFont
                If CaptionFormatFlag = FormatFlag.Underline Then f = New Font(m_captionFont, m_captionFont.Style Or FontStyle.Underline)
                Using tb As New SolidBrush(If(m_hot, CaptionTextHighlightColor, CaptionTextColor))
                    g.DrawString(m_captionText, f, tb, New RectangleF(textLeft, 0, Math.Max(0, textRight - textLeft), m_captionHeight), sf)
                End Using
                If f IsNot m_captionFont Then f.Dispose()
            End Using
        End Sub
    End Class

End Namespace
