' Draws a custom WinForms bar with a vertical gradient fill, a border, an optional icon on the
' left and a centred caption with a drop shadow. Every appearance property stores its value and
' invalidates the control, so OnPaint reads only the private fields on each repaint.
' LayOutControls sizes the ImageContainer from its image and margin. OnPaint then uses that width
' to decide where the text starts and how far to shrink the font.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
''' <summary>
''' The values follow the usual -1/0/1 sign convention of comparison results.
''' </summary>
Public Enum CompareResult
	FirstIsSmallerThanSecond = -1
	FirstIsEqualToSecond = 0
	FirstIsBiggerThanSecond = 1
End Enum

Public Enum ListViewColumnType
	Text = 1
	Numeric = 2
	[Date] = 3
	AutoDetect = 4
End Enum

Public Class MGBar

	Public Sub New()
		MyBase.New()
		' SupportsTransparentBackColor must be set before the BackColor assignment below, because
		' WinForms rejects a transparent BackColor without it.
		SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
		InitializeComponent()
		Me.BackColor = Color.Transparent
		_ColorInicial = Color.Goldenrod
		_ColorFinal = Color.Maroon
		_ColorInicialDisabled = Color.Gray
		_ColorFinalDisabled = Color.WhiteSmoke
		_ColorTexto = Color.White
		_ColorSombra = Color.Black
		_ColorBorde = Color.Black
		_MargenIcono = 0
		_OffsetSombra = 1
		' At this point _text is Nothing, so the overridden getter returns an empty string and
		' _text starts as "".
		_text = Me.Text
	End Sub

	Private _text As String
	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.Browsable(True), _
	System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), _
	System.ComponentModel.DefaultValue("")> _
	Overrides Property [Text]() As String
		Get
			' Appending "" turns a Nothing value into an empty string, so painting and callers
			' never receive Nothing.
			Return _text & ""
		End Get
		Set(ByVal Value As String)
			_text = Value
			Me.Invalidate()
		End Set
	End Property

	Private _ColorInicial As Color
	<System.ComponentModel.DefaultValue(GetType(Color), "180, 207, 254"), _
	System.ComponentModel.Category("MGBar")> _
	Public Property ColorInicial() As Color
		Get
			Return _ColorInicial
		End Get
		Set(ByVal Value As Color)
			_ColorInicial = Value
			Me.Invalidate()
		End Set
	End Property

	Private _ColorFinal As Color
	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.DefaultValue(GetType(Color), "216, 228, 248")> _
	Public Property ColorFinal() As Color
		Get
			Return _ColorFinal
		End Get
		Set(ByVal Value As Color)
			_ColorFinal = Value
			Me.Invalidate()
		End Set
	End Property

	Private _ColorInicialDisabled As Color
	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.DefaultValue(GetType(Color), "WhiteSmoke")> _
	Public Property ColorInicialDisabled() As Color
		Get
			Return _ColorInicialDisabled
		End Get
		Set(ByVal Value As Color)
			_ColorInicialDisabled = Value
			Me.Invalidate()
		End Set
	End Property

	Private _ColorFinalDisabled As Color
	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.DefaultValue(GetType(Color), "Gray")> _
	Public Property ColorFinalDisabled() As Color
		Get
			Return _ColorFinalDisabled
		End Get
		Set(ByVal Value As Color)
			_ColorFinalDisabled = Value
			Me.Invalidate()
		End Set
	End Property

	Private _ColorTexto As Color
	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.DefaultValue(GetType(Color), "White")> _
	Public Property ColorTexto() As Color
		Get
			Return _ColorTexto
		End Get
		Set(ByVal Value As Color)
			_ColorTexto = Value
			Me.Invalidate()
		End Set
	End Property

	Private _ColorBorde As Color
	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.DefaultValue(GetType(Color), "Black")> _
	Public Property ColorBorde() As Color
		Get
			Return _ColorBorde
		End Get
		Set(ByVal Value As Color)
			_ColorBorde = Value
			Me.Invalidate()
		End Set
	End Property

	Private _ColorSombra As Color
	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.DefaultValue(GetType(Color), "Black")> _
	Public Property ColorSombra() As Color
		Get
			Return _ColorSombra
		End Get
		Set(ByVal Value As Color)
			_ColorSombra = Value
			Me.Invalidate()
		End Set
	End Property

	Private _array As Hashtable
	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.DefaultValue(GetType(Hashtable), "{1,2,3}")> _
	Public Property elArray() As Hashtable
		Get
			Return _array
		End Get
		Set(ByVal Value As Hashtable)
			_array = Value
			Me.Invalidate()
		End Set
	End Property


	Private _IconoNormal As Image
	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.DefaultValue(GetType(Image), Nothing)> _
	Public Property Icono() As Image
		Get
			Return _IconoNormal
		End Get
		Set(ByVal Value As Image)
			_IconoNormal = Value
			' The image is pushed into ImageContainer so that LayOutControls can size the icon
			' area from it.
			Me.ImageContainer.Image = _IconoNormal
			Me.Invalidate()
			LayOutControls()
		End Set
	End Property

	Private _IconoSmooth As Image

	Private _MargenIcono As Integer
	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.DefaultValue(0)> _
	Public Property MargenIcono() As Integer
		Get
			Return _MargenIcono
		End Get
		Set(ByVal Value As Integer)
			' Only the icon area is re-laid out here; the text start position is recomputed on the
			' next paint.
			_MargenIcono = Value
			LayOutControls()
		End Set
	End Property

	Private _OffsetSombra As Integer

	<System.ComponentModel.Category("MGBar"), _
	System.ComponentModel.DefaultValue(1)> _
	Public Property OffsetSombra() As Integer
		Get
			Return _OffsetSombra
		End Get
		Set(ByVal Value As Integer)
			_OffsetSombra = Value
			LayOutControls()
		End Set
	End Property

	Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
		e.Graphics.SmoothingMode = SmoothingMode.AntiAlias

		Dim DrawBounds As Rectangle
		Dim fuente As Font = MyBase.Font
		Dim fuente2 As Font = MyBase.Font
		Dim stringFormat As New System.Drawing.StringFormat

		stringFormat.Alignment = StringAlignment.Center
		stringFormat.LineAlignment = StringAlignment.Center


		' Dibuja rellena el área.
		DrawBounds = New Rectangle(0, 0, Me.Width, Me.Height)
		Dim degradado As Drawing2D.LinearGradientBrush

		' The disabled colour pair is chosen whenever the control is disabled, and EnabledChanged
		' triggers that repaint.
		If Not Me.Enabled Then
			degradado = New Drawing2D.LinearGradientBrush(DrawBounds, _ColorInicialDisabled, _ColorFinalDisabled, LinearGradientMode.Vertical)
		Else
			degradado = New Drawing2D.LinearGradientBrush(DrawBounds, _ColorInicial, _ColorFinal, LinearGradientMode.Vertical)
		End If

		' With factors 0, 0.5, 1, 0.5, 0 across positions 0 to 1, the fill starts at the initial
		' colour at the top and reaches the final colour at mid height. It then returns to the
		' initial colour at the bottom.
		Dim FactoresGradiente(4), PosicionGradiente(4) As Single
		FactoresGradiente(0) = 0.0F
		FactoresGradiente(1) = 0.5F
		FactoresGradiente(2) = 1.0F
		FactoresGradiente(3) = 0.5F
		FactoresGradiente(4) = 0.0F
		PosicionGradiente(0) = 0.0F
		PosicionGradiente(1) = 0.25F
		PosicionGradiente(2) = 0.5F
		PosicionGradiente(3) = 0.75F
		PosicionGradiente(4) = 1.0F


		Dim b As New Blend

		b.Factors = FactoresGradiente
		b.Positions = PosicionGradiente
		degradado.Blend = b

		Dim p As New Pen(_ColorBorde)
		' This first border is covered by the fill and redrawn at the end.
		e.Graphics.DrawRectangle(p, DrawBounds)
		e.Graphics.FillRectangle(degradado, DrawBounds)
		Dim t As String = _text
		' ImageContainer.Width already includes twice the margin, so the margin is added once
		' more. For example, a 16 px icon with margin 2 gives a width of 20 and a text start of
		' 22.
		Dim textree As Single = ImageContainer.Width + MargenIcono
		Dim sizeString As SizeF = e.Graphics.MeasureString(t, fuente)
		Dim recorredor As Single = sizeString.Width
		' Shrinks the font one point at a time while the text does not fit in the width left after
		' the icon. It stops before reaching a size of 1 or below, so very long text can still
		' overflow.
		While recorredor >= Me.Width - textree
			If fuente.Size - 1 > 1 Then
				fuente = New System.Drawing.Font(MyBase.Font.FontFamily, fuente.Size - 1, fuente.Style, MyBase.Font.Unit)
			Else
				Exit While
			End If
			' Once the font drops below 7 points, the shadow colour field itself becomes
			' Transparent. It stays that way on later paints until ColorSombra is set again.
			If fuente.Size < 7 Then
				_ColorSombra = Color.Transparent
			End If
			sizeString = e.Graphics.MeasureString(t, fuente)
			recorredor = sizeString.Width
		End While
		fuente2 = fuente
		Dim sb As New SolidBrush(_ColorTexto)
		Dim sba As New SolidBrush(_ColorSombra)

		' The shadow is drawn at the base position. The main text is then shifted up and left by
		' OffsetSombra, so the shadow appears below and to the right; with offset 1 the text
		' starts at (21, 0) when the text start is 22.
		e.Graphics.DrawString(t, fuente2, sba, New RectangleF(textree, 1, Me.Width - textree, Me.Height - 2), stringFormat)
		e.Graphics.DrawString(t, fuente, sb, New RectangleF(textree - _OffsetSombra, 1 - _OffsetSombra, Me.Width - textree, Me.Height - 2), stringFormat)
		' A rectangle drawn with the full size puts its right and bottom edges one pixel outside
		' the client area, so the size is reduced by one to keep the final border visible.
		DrawBounds.Width -= 1
		DrawBounds.Height -= 1
		e.Graphics.DrawRectangle(p, DrawBounds)
	End Sub

	Private Sub LayOutControls()
		ImageContainer.Top = 1
		ImageContainer.Height = Me.Height - 2

		ImageContainer.Left = 1
		' Without an image the icon area has zero width, so the text starts at MargenIcono.
		If ImageContainer.Image Is Nothing Then
			ImageContainer.Width = 0
		Else
			ImageContainer.Width = ImageContainer.Image.Width + _MargenIcono * 2
		End If
	End Sub

	Private Sub MGBar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		ImageContainer.Height = Me.Height - 4
		' Refresh repaints immediately rather than waiting for the next paint message.
		Me.Refresh()
	End Sub

	Private Sub MGBar_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
		Me.Invalidate()
	End Sub

End Class
