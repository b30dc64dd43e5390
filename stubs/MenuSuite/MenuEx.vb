' Stand-in for ControlVault.MenuSuite (menu items drawn with an image each), written from what
' this program uses: MenuEx keeps an image index per MenuItem of a MainMenu or ContextMenu, draws
' the owner-drawn items through its painter; SkinMenuPainter is a plain painter whose Skin picks
' the colours.
Namespace ControlVault.MenuSuite

    Public Enum Skin
        Office2003
        XP
    End Enum

    Public Interface IMenuPainter
        Sub MeasureItem(ByVal item As MenuItem, ByVal e As MeasureItemEventArgs, ByVal image As Image)
        Sub DrawItem(ByVal item As MenuItem, ByVal e As DrawItemEventArgs, ByVal image As Image)
    End Interface

    Public Class MenuEx
        Inherits Component

        Private ReadOnly m_index As New Dictionary(Of MenuItem, Integer)
        Private m_painter As IMenuPainter

        Public ImageList As ImageList

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property MenuPainter() As IMenuPainter
            Get
                If m_painter Is Nothing Then m_painter = New SkinMenuPainter()
                Return m_painter
            End Get
            Set(ByVal value As IMenuPainter)
                m_painter = value
            End Set
        End Property

        ''' <summary>Gives the item the image at index in ImageList; -1 means no image.</summary>
        Public Sub SetImageIndex(ByVal item As MenuItem, ByVal index As Integer)
            Hook(item)
            m_index(item) = index
        End Sub

        ''' <summary>Draws these items, and the items below them, through the painter.</summary>
        Public Sub Attach(ByVal items As Menu.MenuItemCollection)
            For Each item As MenuItem In items
                Hook(item)
                item.OwnerDraw = True
                Attach(item.MenuItems)
            Next
        End Sub

        ''' <summary>Repaints the forms whose main menu holds drawn items.</summary>
        Public Sub RefreshBar()
            Dim forms As New HashSet(Of Form)
            For Each item As MenuItem In m_index.Keys
                Dim mm As MainMenu = item.GetMainMenu()
                If mm IsNot Nothing AndAlso mm.GetForm() IsNot Nothing Then forms.Add(mm.GetForm())
            Next
            For Each f As Form In forms
                f.Refresh()
            Next
        End Sub

        Private Sub Hook(ByVal item As MenuItem)
            If m_index.ContainsKey(item) Then Return
            m_index.Add(item, -1)
            AddHandler item.MeasureItem, AddressOf OnMeasureItem
            AddHandler item.DrawItem, AddressOf OnDrawItem
        End Sub

        Private Function ImageOf(ByVal item As MenuItem) As Image
            Dim i As Integer = -1
            If ImageList Is Nothing OrElse Not m_index.TryGetValue(item, i) OrElse i < 0 OrElse i >= ImageList.Images.Count Then Return Nothing
            Return ImageList.Images(i)
        End Function

        Private Sub OnMeasureItem(ByVal sender As Object, ByVal e As MeasureItemEventArgs)
            Dim item As MenuItem = CType(sender, MenuItem)
            ' A hidden item takes no space; Mono still raises its events, with empty bounds.
            If Not item.Visible Then e.ItemWidth = 0 : e.ItemHeight = 0 : Return
            MenuPainter.MeasureItem(item, e, ImageOf(item))
        End Sub

        Private Sub OnDrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            Dim item As MenuItem = CType(sender, MenuItem)
            If Not item.Visible Then Return
            MenuPainter.DrawItem(item, e, ImageOf(item))
        End Sub
    End Class

    Public Class SkinMenuPainter
        Inherits Component
        Implements IMenuPainter

        Private Const ImageColumn As Integer = 24

        Public Skin As Skin = Skin.Office2003

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Private Function IsTopLevel(ByVal item As MenuItem) As Boolean
            Return TypeOf item.Parent Is MainMenu
        End Function

        Private Function Caption(ByVal item As MenuItem) As String
            Dim t As String = item.Text
            If item.ShowShortcut AndAlso item.Shortcut <> Shortcut.None Then t &= vbTab & TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(CType(item.Shortcut, Keys))
            Return t
        End Function

        Public Sub MeasureItem(ByVal item As MenuItem, ByVal e As MeasureItemEventArgs, ByVal image As Image) Implements IMenuPainter.MeasureItem
            If item.Text = "-" Then
                e.ItemHeight = 5
                e.ItemWidth = ImageColumn
                Return
            End If
            Using sf As New StringFormat()
                sf.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show
                sf.SetTabStops(0, New Single() {40})
                Dim size As SizeF = e.Graphics.MeasureString(Caption(item), SystemInformation.MenuFont, New PointF(0, 0), sf)
                If IsTopLevel(item) Then
                    e.ItemWidth = CInt(Math.Ceiling(size.Width)) + 8
                    e.ItemHeight = SystemInformation.MenuHeight
                Else
                    e.ItemWidth = ImageColumn + 8 + CInt(Math.Ceiling(size.Width)) + 16
                    e.ItemHeight = Math.Max(22, CInt(Math.Ceiling(size.Height)) + 6)
                End If
            End Using
        End Sub

        Public Sub DrawItem(ByVal item As MenuItem, ByVal e As DrawItemEventArgs, ByVal image As Image) Implements IMenuPainter.DrawItem
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = e.Bounds
            Dim column As Color = If(Skin = Skin.Office2003, Color.FromArgb(227, 239, 255), Color.FromArgb(236, 233, 216))
            Dim highlight As Color = If(Skin = Skin.Office2003, Color.FromArgb(255, 238, 194), Color.FromArgb(193, 210, 238))
            Dim selected As Boolean = (e.State And (DrawItemState.Selected Or DrawItemState.HotLight)) <> 0
            Dim enabled As Boolean = item.Enabled AndAlso (e.State And (DrawItemState.Disabled Or DrawItemState.Grayed)) = 0

            g.FillRectangle(SystemBrushes.Menu, r)
            If Not IsTopLevel(item) Then
                Using b As New SolidBrush(column)
                    g.FillRectangle(b, r.X, r.Y, ImageColumn, r.Height)
                End Using
            End If
            If item.Text = "-" Then
                g.DrawLine(SystemPens.ControlDark, r.X + ImageColumn + 4, r.Y + r.Height \ 2, r.Right - 2, r.Y + r.Height \ 2)
                Return
            End If
            If selected AndAlso enabled Then
                Using b As New SolidBrush(highlight)
                    g.FillRectangle(b, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
                g.DrawRectangle(SystemPens.Highlight, r.X, r.Y, r.Width - 1, r.Height - 1)
            End If

            Dim textLeft As Integer = r.X + 4
            If Not IsTopLevel(item) Then
                textLeft = r.X + ImageColumn + 8
                If image IsNot Nothing Then
                    Dim p As New Point(r.X + (ImageColumn - image.Width) \ 2, r.Y + (r.Height - image.Height) \ 2)
                    If enabled Then g.DrawImage(image, p.X, p.Y, image.Width, image.Height) Else ControlPaint.DrawImageDisabled(g, image, p.X, p.Y, column)
                ElseIf item.Checked Then
                    ControlPaint.DrawMenuGlyph(g, New Rectangle(r.X + 4, r.Y + (r.Height - 16) \ 2, 16, 16), If(item.RadioCheck, MenuGlyph.Bullet, MenuGlyph.Checkmark))
                End If
            End If

            Using sf As New StringFormat()
                sf.LineAlignment = StringAlignment.Center
                sf.HotkeyPrefix = If((e.State And DrawItemState.NoAccelerator) <> 0, Drawing.Text.HotkeyPrefix.Hide, Drawing.Text.HotkeyPrefix.Show)
                sf.SetTabStops(0, New Single() {40})
                Using b As New SolidBrush(If(enabled, SystemColors.MenuText, SystemColors.GrayText))
                    g.DrawString(Caption(item), SystemInformation.MenuFont, b, New RectangleF(textLeft, r.Y, r.Right - textLeft, r.Height), sf)
                End Using
            End Using
        End Sub
    End Class

End Namespace
