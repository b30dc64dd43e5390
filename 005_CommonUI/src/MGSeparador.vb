Imports System.Drawing.Drawing2D

''' <summary>
''' Separator line. AlineacionColores tells where the colour is strongest: at the centre, at the
''' left or right end fading towards the other, flat along the whole line (Horizontal), or across
''' the height fading up and down (Vertical).
''' </summary>
Public Class MGSeparador
	Inherits System.Windows.Forms.Control

	Public Enum AlineacionSeparador
		Centro = 0
		Izquierda = 1
		Derecha = 2
		Horizontal = 3
		Vertical = 4
	End Enum

	Public Sub New()
		MyBase.New()
		SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
		Me.BackColor = Color.Transparent
		_ColorSeparador = Color.Peru
		_ColorDeshabilitado = Color.Gainsboro
		_AlineacionColores = AlineacionSeparador.Centro
	End Sub

	Private _ColorSeparador As Color
	<System.ComponentModel.Category("MGSeparador"), _
	System.ComponentModel.DefaultValue(GetType(Color), "Peru")> _
	Public Property ColorSeparador() As Color
		Get
			Return _ColorSeparador
		End Get
		Set(ByVal Value As Color)
			_ColorSeparador = Value
			Me.Invalidate()
		End Set
	End Property

	Private _ColorDeshabilitado As Color
	<System.ComponentModel.Category("MGSeparador"), _
	System.ComponentModel.DefaultValue(GetType(Color), "Gainsboro")> _
	Public Property ColorDeshabilitado() As Color
		Get
			Return _ColorDeshabilitado
		End Get
		Set(ByVal Value As Color)
			_ColorDeshabilitado = Value
			Me.Invalidate()
		End Set
	End Property

	Private _AlineacionColores As AlineacionSeparador
	<System.ComponentModel.Category("MGSeparador"), _
	System.ComponentModel.DefaultValue(AlineacionSeparador.Centro)> _
	Public Property AlineacionColores() As AlineacionSeparador
		Get
			Return _AlineacionColores
		End Get
		Set(ByVal Value As AlineacionSeparador)
			_AlineacionColores = Value
			Me.Invalidate()
		End Set
	End Property

	Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
		If Me.Width <= 0 OrElse Me.Height <= 0 Then Return
		Dim color As Color = _ColorSeparador
		If Not Me.Enabled Then color = _ColorDeshabilitado
		Dim transparente As Color = Color.FromArgb(0, color)
		' The line is two pixels thick across the middle of the control, except Vertical, which
		' fills the height.
		Dim linea As New Rectangle(0, Me.Height \ 2 - 1, Me.Width, Math.Min(2, Me.Height))
		Dim modo As LinearGradientMode = LinearGradientMode.Horizontal
		Dim factores() As Single = {0.0F, 1.0F, 0.0F}
		Select Case _AlineacionColores
			Case AlineacionSeparador.Izquierda
				factores = New Single() {1.0F, 0.5F, 0.0F}
			Case AlineacionSeparador.Derecha
				factores = New Single() {0.0F, 0.5F, 1.0F}
			Case AlineacionSeparador.Horizontal
				factores = New Single() {1.0F, 1.0F, 1.0F}
			Case AlineacionSeparador.Vertical
				linea = New Rectangle(0, 0, Me.Width, Me.Height)
				modo = LinearGradientMode.Vertical
		End Select
		' Factor 1 is the full colour and 0 is transparent.
		Dim degradado As New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), transparente, color, modo)
		Dim b As New Blend(3)
		b.Factors = factores
		b.Positions = New Single() {0.0F, 0.5F, 1.0F}
		degradado.Blend = b
		e.Graphics.FillRectangle(degradado, linea)
		degradado.Dispose()
	End Sub

	Private Sub MGSeparador_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
		Me.Invalidate()
	End Sub

End Class
