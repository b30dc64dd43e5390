Imports System.Globalization

''' <summary>
''' Text box for numbers: it takes digits only, plus one decimal separator when AllowDecimal is
''' set, and Value stays within Min and Max. GotFoucsColor is the background while it has the
''' focus and LostFoucsColor the one after (Empty gives the default).
''' </summary>
Public Class NumericTextControl
	Inherits System.Windows.Forms.TextBox

	Private _AllowDecimal As Boolean
	<System.ComponentModel.Category("NumericTextControl"), _
	System.ComponentModel.DefaultValue(False)> _
	Public Property AllowDecimal() As Boolean
		Get
			Return _AllowDecimal
		End Get
		Set(ByVal Value As Boolean)
			_AllowDecimal = Value
		End Set
	End Property

	Private _GotFoucsColor As Color
	<System.ComponentModel.Category("NumericTextControl")> _
	Public Property GotFoucsColor() As Color
		Get
			Return _GotFoucsColor
		End Get
		Set(ByVal Value As Color)
			_GotFoucsColor = Value
		End Set
	End Property

	Private _LostFoucsColor As Color
	<System.ComponentModel.Category("NumericTextControl")> _
	Public Property LostFoucsColor() As Color
		Get
			Return _LostFoucsColor
		End Get
		Set(ByVal Value As Color)
			_LostFoucsColor = Value
		End Set
	End Property

	Private _Min As Long = 0
	<System.ComponentModel.Category("NumericTextControl"), _
	System.ComponentModel.DefaultValue(0L)> _
	Public Property Min() As Long
		Get
			Return _Min
		End Get
		Set(ByVal Value As Long)
			_Min = Value
		End Set
	End Property

	Private _Max As Long = Long.MaxValue
	<System.ComponentModel.Category("NumericTextControl"), _
	System.ComponentModel.DefaultValue(Long.MaxValue)> _
	Public Property Max() As Long
		Get
			Return _Max
		End Get
		Set(ByVal Value As Long)
			_Max = Value
		End Set
	End Property

	''' <summary>The number in the box, brought within Min and Max; an empty box reads as 0 (or Min).</summary>
	<System.ComponentModel.Category("NumericTextControl")> _
	Public Property Value() As Double
		Get
			Dim numero As Double = 0
			Double.TryParse(Me.Text, NumberStyles.Number, CultureInfo.CurrentCulture, numero)
			Return Math.Min(Math.Max(numero, _Min), _Max)
		End Get
		Set(ByVal Value As Double)
			Me.Text = Math.Min(Math.Max(Value, _Min), _Max).ToString(CultureInfo.CurrentCulture)
		End Set
	End Property

	Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
		Dim separador As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
		If Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) Then
			e.Handled = False
		ElseIf _AllowDecimal AndAlso CStr(e.KeyChar) = separador AndAlso Not Me.Text.Contains(separador) Then
			e.Handled = False
		Else
			e.Handled = True
		End If
		MyBase.OnKeyPress(e)
	End Sub

	Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
		If Not _GotFoucsColor.IsEmpty Then Me.BackColor = _GotFoucsColor
		MyBase.OnGotFocus(e)
	End Sub

	''' <summary>A typed number outside the bounds, or pasted text, is replaced by Value on leaving.</summary>
	Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
		Me.BackColor = _LostFoucsColor
		If Me.Text <> "" Then Me.Value = Me.Value
		MyBase.OnLostFocus(e)
	End Sub

End Class
