''' <summary>
''' Pairs display text with an arbitrary value, for example as list items; ToString returns the text
''' so controls show it, while Valor carries the underlying object.
''' </summary>
Public Class VTPair
	Private _value As Object
	Private _text As String

	Sub New(ByVal pTexto As String, ByVal pValor As Object)
		_value = pValor
		_text = pTexto
	End Sub
	Public Property Valor() As Object
		Get
			Return _value
		End Get
		Set(ByVal Value As Object)
			_value = Value
		End Set
	End Property

	Public Property Texto() As String
		Get
			Return _text
		End Get
		Set(ByVal Value As String)
			_text = Value
		End Set
	End Property
	Public Overrides Function ToString() As String
		Return _text
	End Function
End Class
