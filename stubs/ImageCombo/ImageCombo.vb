' Stand-in for the ImageCombo control library: a combo box drawing each item's image from its
' ImageList, with the members the forms use.
Namespace System.Windows.Forms

	''' <summary>Combo box that draws each ImageComboItem with the ImageList image at its ImageIndex.</summary>
	Public Class ImageCombo
		Inherits ComboBox

		Public Sub New()
			MyBase.New()
			Me.DrawMode = DrawMode.OwnerDrawFixed
		End Sub

		Public Property ImageList() As ImageList

		Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
			e.DrawBackground()
			If e.Index >= 0 AndAlso e.Index < Me.Items.Count Then
				Dim item As ImageComboItem = TryCast(Me.Items(e.Index), ImageComboItem)
				Dim x As Integer = e.Bounds.Left
				Dim texto As String = Convert.ToString(Me.Items(e.Index))
				Dim color As Color = e.ForeColor
				Dim fuente As Font = e.Font
				If item IsNot Nothing Then
					If Me.ImageList IsNot Nothing AndAlso item.ImageIndex >= 0 AndAlso item.ImageIndex < Me.ImageList.Images.Count Then
						e.Graphics.DrawImage(Me.ImageList.Images(item.ImageIndex), x, e.Bounds.Top, e.Bounds.Height, e.Bounds.Height)
					End If
					If Me.ImageList IsNot Nothing Then x += e.Bounds.Height + 2
					If (e.State And DrawItemState.Selected) = 0 AndAlso Not item.ForeColor.IsEmpty Then color = item.ForeColor
					If item.Mark Then fuente = New Font(e.Font, FontStyle.Bold)
				End If
				TextRenderer.DrawText(e.Graphics, texto, fuente, New Rectangle(x, e.Bounds.Top, e.Bounds.Right - x, e.Bounds.Height), color, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
			End If
			e.DrawFocusRectangle()
			MyBase.OnDrawItem(e)
		End Sub

	End Class

	''' <summary>An ImageCombo entry: text, image index (-1 for none), bold mark, colour and Tag.</summary>
	Public Class ImageComboItem

		Public Property Text As String
		Public Property ImageIndex As Integer
		Public Property Mark As Boolean
		Public Property ForeColor As Color
		Public Property Tag As Object

		Public Sub New(ByVal pText As String, ByVal pImageIndex As Integer)
			Me.New(pText, pImageIndex, False, Color.Empty, Nothing)
		End Sub

		Public Sub New(ByVal pText As String, ByVal pImageIndex As Integer, ByVal pMark As Boolean, ByVal pForeColor As Color)
			Me.New(pText, pImageIndex, pMark, pForeColor, Nothing)
		End Sub

		Public Sub New(ByVal pText As String, ByVal pImageIndex As Integer, ByVal pMark As Boolean, ByVal pForeColor As Color, ByVal pTag As Object)
			Text = pText
			ImageIndex = pImageIndex
			Mark = pMark
			ForeColor = pForeColor
			Tag = pTag
		End Sub

		Public Overrides Function ToString() As String
			Return Text
		End Function

	End Class

End Namespace
