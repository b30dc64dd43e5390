' Stand-in for the Pabo.MozBar control library: a pane of selectable items with images, with the
' members the forms use.
Namespace Pabo.MozBar

	''' <summary>
	''' Pane holding MozItems. Clicking an item selects it and clears the others; ItemColors and
	''' ItemBorderStyles give the look of the selected item and of the one under the pointer.
	''' </summary>
	Public Class MozPane
		Inherits Panel
		Implements System.ComponentModel.ISupportInitialize

		Public Sub New()
			MyBase.New()
			SetStyle(ControlStyles.ResizeRedraw, True)
			Me.Items = New MozItemCollection(Me)
		End Sub

		Public Property BorderColor() As Color = SystemColors.ControlDark
		Public Property ImageList() As ImageList
		Public ReadOnly Property Items() As MozItemCollection
		Public ReadOnly Property ItemColors() As New MozItemColors
		Public ReadOnly Property ItemBorderStyles() As New MozItemBorderStyles
		''' <summary>Space around the items, in pixels.</summary>
		Public Shadows ReadOnly Property Padding() As New MozPadding

		Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
		End Sub

		Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
		End Sub

		''' <summary>Marks pItem as the selected item and every other item as not selected.</summary>
		Friend Sub Seleccionar(ByVal pItem As MozItem)
			For Each item As MozItem In Me.Items
				item.Seleccionado = item Is pItem
			Next
		End Sub

		Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
			MyBase.OnPaint(e)
			ControlPaint.DrawBorder(e.Graphics, Me.ClientRectangle, Me.BorderColor, ButtonBorderStyle.Solid)
		End Sub

	End Class

	Public Class MozItemCollection
		Inherits System.Collections.ObjectModel.Collection(Of MozItem)

		Private ReadOnly _pane As MozPane

		Friend Sub New(ByVal pPane As MozPane)
			_pane = pPane
		End Sub

		Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As MozItem)
			MyBase.InsertItem(index, item)
			_pane.Controls.Add(item)
		End Sub

		Public Sub AddRange(ByVal pItems() As MozItem)
			For Each item As MozItem In pItems
				Me.Add(item)
			Next
		End Sub

	End Class

	Public Class MozItemColors
		Public Property Border() As Color
		Public Property Divider() As Color
		Public Property FocusBackground() As Color = SystemColors.ControlLight
		Public Property FocusBorder() As Color = SystemColors.ControlDark
		Public Property SelectedBackground() As Color = SystemColors.Highlight
		Public Property SelectedBorder() As Color = SystemColors.ControlDarkDark
	End Class

	Public Class MozItemBorderStyles
		Public Property Focus() As ButtonBorderStyle = ButtonBorderStyle.Solid
	End Class

	Public Class MozPadding
		Public Property Horizontal() As Integer
		Public Property Vertical() As Integer
	End Class

	''' <summary>Images of an item per state: an image, or else an index in the pane's ImageList (-1 for none).</summary>
	Public Class MozItemImages
		Public Property Normal() As Integer = -1
		Public Property NormalImage() As Image
		Public Property Focus() As Integer = -1
		Public Property FocusImage() As Image
		Public Property Selected() As Integer = -1
		Public Property SelectedImage() As Image
	End Class

	''' <summary>Item of a MozPane: image above its text; a click selects it and raises Click.</summary>
	Public Class MozItem
		Inherits Control

		Private _seleccionado As Boolean
		Private _bajoPuntero As Boolean

		Public Sub New()
			MyBase.New()
			SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
			Me.BackColor = Color.Transparent
		End Sub

		Public ReadOnly Property Images() As New MozItemImages

		Public ReadOnly Property IsSelected() As Boolean
			Get
				Return _seleccionado
			End Get
		End Property

		Friend WriteOnly Property Seleccionado() As Boolean
			Set(ByVal value As Boolean)
				_seleccionado = value
				Me.Invalidate()
			End Set
		End Property

		''' <summary>Selects this item, clearing the pane's others, without raising Click.</summary>
		Public Sub SelectItem()
			Dim pane As MozPane = TryCast(Me.Parent, MozPane)
			If pane Is Nothing Then
				Seleccionado = True
			Else
				pane.Seleccionar(Me)
			End If
		End Sub

		Protected Overrides Sub OnClick(ByVal e As EventArgs)
			SelectItem()
			MyBase.OnClick(e)
		End Sub

		Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
			_bajoPuntero = True
			Me.Invalidate()
			MyBase.OnMouseEnter(e)
		End Sub

		Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
			_bajoPuntero = False
			Me.Invalidate()
			MyBase.OnMouseLeave(e)
		End Sub

		Private Function Imagen(ByVal pImagen As Image, ByVal pIndice As Integer, ByVal pLista As ImageList) As Image
			If pImagen IsNot Nothing Then Return pImagen
			If pLista IsNot Nothing AndAlso pIndice >= 0 AndAlso pIndice < pLista.Images.Count Then Return pLista.Images(pIndice)
			Return Nothing
		End Function

		Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
			Dim pane As MozPane = TryCast(Me.Parent, MozPane)
			Dim lista As ImageList = Nothing
			Dim colores As New MozItemColors
			Dim estiloBorde As ButtonBorderStyle = ButtonBorderStyle.Solid
			If pane IsNot Nothing Then
				lista = pane.ImageList
				colores = pane.ItemColors
				estiloBorde = pane.ItemBorderStyles.Focus
			End If
			Dim img As Image = Imagen(Images.NormalImage, Images.Normal, lista)
			Dim area As Rectangle = Me.ClientRectangle
			If _seleccionado Then
				img = If(Imagen(Images.SelectedImage, Images.Selected, lista), img)
				Using b As New SolidBrush(colores.SelectedBackground)
					e.Graphics.FillRectangle(b, area)
				End Using
				ControlPaint.DrawBorder(e.Graphics, area, colores.SelectedBorder, ButtonBorderStyle.Solid)
			ElseIf _bajoPuntero Then
				img = If(Imagen(Images.FocusImage, Images.Focus, lista), img)
				Using b As New SolidBrush(colores.FocusBackground)
					e.Graphics.FillRectangle(b, area)
				End Using
				ControlPaint.DrawBorder(e.Graphics, area, colores.FocusBorder, estiloBorde)
			End If
			Dim alto As Integer = 0
			If img IsNot Nothing Then
				alto = img.Height + 4
				e.Graphics.DrawImage(img, (Me.Width - img.Width) \ 2, 4, img.Width, img.Height)
			End If
			TextRenderer.DrawText(e.Graphics, Me.Text, Me.Font, New Rectangle(0, alto, Me.Width, Me.Height - alto), Me.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
		End Sub

	End Class

End Namespace
