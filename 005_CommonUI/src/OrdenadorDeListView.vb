Imports System.Globalization

''' <summary>
''' Orders the rows of a ListView by one column, read as text, number or date. Each call to
''' InvertSortOrder flips the order; the first call gives ascending order.
''' </summary>
Public Class OrdenadorDeListView
	Implements IComparer

	Private _descendente As Boolean = True

	''' <summary>Culture used to read numbers and dates and to compare text; empty means the current culture.</summary>
	Public Property CultureInfoName As String = ""
	Public Property Column As Integer
	Public Property ColumnType As ListViewColumnType = ListViewColumnType.Text
	Public Property CompareMethod As CompareMethod = CompareMethod.Binary
	''' <summary>When the column holds equal values, compares the columns from the left until one differs.</summary>
	Public Property CompareFromLeftToDiff As Boolean

	Public Sub InvertSortOrder()
		_descendente = Not _descendente
	End Sub

	Private Function Cultura() As CultureInfo
		If String.IsNullOrEmpty(CultureInfoName) Then Return CultureInfo.CurrentCulture
		Return New CultureInfo(CultureInfoName)
	End Function

	''' <summary>
	''' Numeric when every non-empty cell of the column reads as a number, Date when every one
	''' reads as a date, Text otherwise.
	''' </summary>
	Public Function DetectColumnType(ByVal pLista As ListView, ByVal pColumna As Integer) As ListViewColumnType
		Dim cultura As CultureInfo = Me.Cultura()
		Dim numerica As Boolean = True
		Dim fecha As Boolean = True
		Dim hayValores As Boolean = False
		Dim numero As Double
		Dim dia As DateTime
		For Each item As ListViewItem In pLista.Items
			Dim texto As String = TextoDe(item, pColumna)
			If texto <> "" Then
				hayValores = True
				If numerica AndAlso Not Double.TryParse(texto, NumberStyles.Any, cultura, numero) Then numerica = False
				If fecha AndAlso Not DateTime.TryParse(texto, cultura, DateTimeStyles.None, dia) Then fecha = False
			End If
		Next
		If Not hayValores Then Return ListViewColumnType.Text
		If numerica Then Return ListViewColumnType.Numeric
		If fecha Then Return ListViewColumnType.Date
		Return ListViewColumnType.Text
	End Function

	Private Shared Function TextoDe(ByVal pItem As ListViewItem, ByVal pColumna As Integer) As String
		If pColumna < pItem.SubItems.Count Then Return pItem.SubItems(pColumna).Text
		Return ""
	End Function

	Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
		Dim itemX As ListViewItem = CType(x, ListViewItem)
		Dim itemY As ListViewItem = CType(y, ListViewItem)
		Dim resultado As CompareResult = CompararColumna(itemX, itemY, _Column, _ColumnType)
		If resultado = CompareResult.FirstIsEqualToSecond AndAlso _CompareFromLeftToDiff Then
			Dim columnas As Integer = Math.Max(itemX.SubItems.Count, itemY.SubItems.Count)
			Dim i As Integer = 0
			While resultado = CompareResult.FirstIsEqualToSecond AndAlso i < columnas
				If i <> _Column Then resultado = CompararColumna(itemX, itemY, i, ListViewColumnType.Text)
				i += 1
			End While
		End If
		If _descendente Then Return -CInt(resultado)
		Return CInt(resultado)
	End Function

	''' <summary>Cells that do not read as the column's type go before those that do.</summary>
	Private Function CompararColumna(ByVal pX As ListViewItem, ByVal pY As ListViewItem, ByVal pColumna As Integer, ByVal pTipo As ListViewColumnType) As CompareResult
		Dim textoX As String = TextoDe(pX, pColumna)
		Dim textoY As String = TextoDe(pY, pColumna)
		Dim cultura As CultureInfo = Me.Cultura()
		Select Case pTipo
			Case ListViewColumnType.Numeric
				Dim numX, numY As Double
				Dim okX As Boolean = Double.TryParse(textoX, NumberStyles.Any, cultura, numX)
				Dim okY As Boolean = Double.TryParse(textoY, NumberStyles.Any, cultura, numY)
				If okX AndAlso okY Then Return Signo(numX.CompareTo(numY))
				Return Signo(okX.CompareTo(okY))
			Case ListViewColumnType.Date
				Dim fechaX, fechaY As DateTime
				Dim okX As Boolean = DateTime.TryParse(textoX, cultura, DateTimeStyles.None, fechaX)
				Dim okY As Boolean = DateTime.TryParse(textoY, cultura, DateTimeStyles.None, fechaY)
				If okX AndAlso okY Then Return Signo(fechaX.CompareTo(fechaY))
				Return Signo(okX.CompareTo(okY))
			Case Else
				Dim opciones As CompareOptions = CompareOptions.Ordinal
				If _CompareMethod = CompareMethod.Text Then opciones = CompareOptions.IgnoreCase
				Return Signo(cultura.CompareInfo.Compare(textoX, textoY, opciones))
		End Select
	End Function

	Private Shared Function Signo(ByVal pValor As Integer) As CompareResult
		Return CType(Math.Sign(pValor), CompareResult)
	End Function

End Class
