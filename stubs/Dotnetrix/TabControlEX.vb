' Stand-in for the Dotnetrix.Controls tab control library: TabControlEX and TabPageEX with the
' style properties the forms set, drawn on WinForms' TabControl.
Namespace Dotnetrix.Controls

	Public Enum TabAppearanceEX
		Normal = 0
		Bevel = 1
	End Enum

	''' <summary>
	''' Tab control that paints its tabs itself: TabColor as the tab background, HotColor under the
	''' pointer when HotTrack is set, the tab's image from ImageList, the selected tab's caption in
	''' SelectedTabFontStyle, and a FlatBorderColor outline (raised edge with Bevel).
	''' </summary>
	Public Class TabControlEX
		Inherits TabControl

		Private _hotIndex As Integer = -1

		Public Sub New()
			MyBase.New()
			SetStyle(ControlStyles.SupportsTransparentBackColor, True)
			Me.DrawMode = TabDrawMode.OwnerDrawFixed
		End Sub

		Public Shadows Property Appearance() As TabAppearanceEX
		Public Property FlatBorderColor() As Color = SystemColors.ControlDark
		Public Property HotColor() As Color = SystemColors.HotTrack
		Public Property SelectedTabFontStyle() As FontStyle = FontStyle.Regular
		Public Property TabColor() As Color = SystemColors.Control
		Public Property UseVisualStyles() As Boolean

		Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
			MyBase.OnMouseMove(e)
			Dim hot As Integer = -1
			For i As Integer = 0 To Me.TabCount - 1
				If Me.GetTabRect(i).Contains(e.Location) Then hot = i
			Next
			If hot <> _hotIndex Then
				_hotIndex = hot
				Me.Invalidate()
			End If
		End Sub

		Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
			MyBase.OnMouseLeave(e)
			_hotIndex = -1
			Me.Invalidate()
		End Sub

		Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
			Dim pagina As TabPage = Me.TabPages(e.Index)
			Dim fondo As Color = Me.TabColor
			If Me.HotTrack AndAlso e.Index = _hotIndex Then fondo = Me.HotColor
			If fondo.A > 0 Then
				Using b As New SolidBrush(fondo)
					e.Graphics.FillRectangle(b, e.Bounds)
				End Using
			End If
			Dim x As Integer = e.Bounds.Left + 3
			If Me.ImageList IsNot Nothing AndAlso pagina.ImageIndex >= 0 AndAlso pagina.ImageIndex < Me.ImageList.Images.Count Then
				Dim img As Image = Me.ImageList.Images(pagina.ImageIndex)
				e.Graphics.DrawImage(img, x, e.Bounds.Top + (e.Bounds.Height - img.Height) \ 2, img.Width, img.Height)
				x += img.Width + 3
			End If
			Dim estilo As FontStyle = Me.Font.Style
			If e.Index = Me.SelectedIndex Then estilo = Me.SelectedTabFontStyle
			Using f As New Font(Me.Font, estilo)
				TextRenderer.DrawText(e.Graphics, pagina.Text, f, New Rectangle(x, e.Bounds.Top, e.Bounds.Right - x, e.Bounds.Height), Me.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
			End Using
			If Me.Appearance = TabAppearanceEX.Bevel Then
				ControlPaint.DrawBorder3D(e.Graphics, e.Bounds, Border3DStyle.Raised)
			Else
				ControlPaint.DrawBorder(e.Graphics, e.Bounds, Me.FlatBorderColor, ButtonBorderStyle.Solid)
			End If
			MyBase.OnDrawItem(e)
		End Sub

	End Class

	Public Class TabPageEX
		Inherits TabPage
	End Class

End Namespace
