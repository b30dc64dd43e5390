Imports CommonUI

Public Class NumericTextControlTests

	Private Class Teclado
		Inherits NumericTextControl

		''' <summary>True when the control accepts the key.</summary>
		Public Function Teclear(ByVal pTecla As Char) As Boolean
			' Teclado subclasses the control only to reach its protected OnKeyPress, so a key can
			' be fed in without a window or a real keyboard.
			Dim e As New KeyPressEventArgs(pTecla)
			OnKeyPress(e)
			' The control refuses a key by setting Handled, so an event left unhandled means the
			' key was taken.
			Return Not e.Handled
		End Function
	End Class

	<Fact>
	Public Sub RefusesLetters_TakesDigits_AndOneDecimalSeparatorOnlyWhenAllowed()
		' Taken from the running culture, so the test holds whether the separator is "." or ",".
		Dim separador As Char = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator(0)
		Dim caja As New Teclado
		Assert.False(caja.Teclear("a"c))
		Assert.True(caja.Teclear("7"c))
		Assert.False(caja.Teclear(separador))
		caja.AllowDecimal = True
		Assert.True(caja.Teclear(separador))
		caja.Text = "7" & separador & "5"
		' With "7" & separator & "5" already in the text, a second separator is refused even
		' though decimals are allowed.
		Assert.False(caja.Teclear(separador))
	End Sub

	<Fact>
	Public Sub Value_StaysWithinMinAndMax()
		Dim caja As New NumericTextControl
		caja.Min = 5
		caja.Max = 100
		' 250 is above Max, so Value reads back as 100; setting Text to "2" below Min reads back
		' as 5.
		caja.Value = 250
		Assert.Equal(100.0, caja.Value)
		caja.Text = "2"
		Assert.Equal(5.0, caja.Value)
	End Sub

End Class
