Imports CommonUI

Public Class OrdenadorDeListViewTests

	''' <summary>
	''' Each string array becomes one row, its first entry the item's text and the rest its
	''' subitems.
	''' </summary>
	Private Shared Function Lista(ByVal ParamArray pFilas()() As String) As ListView
		Dim lv As New ListView
		For Each fila As String() In pFilas
			lv.Items.Add(New ListViewItem(fila))
		Next
		' Mono sorts a list only once its window exists, as it does on a shown form.
		lv.CreateControl()
		Return lv
	End Function

	Private Shared Function Columna(ByVal pLista As ListView, ByVal pColumna As Integer) As String()
		Dim valores As New Collections.Generic.List(Of String)
		For Each item As ListViewItem In pLista.Items
			valores.Add(item.SubItems(pColumna).Text)
		Next
		Return valores.ToArray()
	End Function

	<Fact>
	Public Sub ColumnClick_SortsNumericColumnByValue_AndSecondClickReverses()
		Dim lv As ListView = Lista({"b", "10"}, {"a", "9"}, {"c", "100"})
		' Calls the handler the windows share directly, with the argument a click on the second
		' column's header would carry.
		VentanaBase.Listas_ColumnClick(lv, New ColumnClickEventArgs(1))
		Dim primera As String() = Columna(lv, 1)
		' The shared sorter flips on every click, so the first click may give either order.
		If primera(0) = "100" Then Array.Reverse(primera)
		Assert.Equal(New String() {"9", "10", "100"}, primera)
		' The expected order after the second click is captured from the list as it stands now and
		' reversed before clicking.
		Dim esperado As String() = Columna(lv, 1)
		Array.Reverse(esperado)
		VentanaBase.Listas_ColumnClick(lv, New ColumnClickEventArgs(1))
		Assert.Equal(esperado, Columna(lv, 1))
	End Sub

	<Fact>
	Public Sub DateColumn_SortsByDate_NotByText()
		Dim lv As ListView = Lista({"2011-01-05"}, {"2009-12-31"}, {"2010-06-01"})
		Dim orden As New OrdenadorDeListView
		orden.Column = 0
		' Every value in column 0 reads as a date, so the detected type is Date; the assertion
		' below checks it.
		orden.ColumnType = orden.DetectColumnType(lv, 0)
		Assert.Equal(ListViewColumnType.Date, orden.ColumnType)
		' On a new sorter, one InvertSortOrder gives the ascending order asserted after Sort.
		orden.InvertSortOrder()
		lv.ListViewItemSorter = orden
		lv.Sort()
		Assert.Equal(New String() {"2009-12-31", "2010-06-01", "2011-01-05"}, Columna(lv, 0))
	End Sub

	<Fact>
	Public Sub ColumnWithAnyNonNumber_SortsAsText()
		' "-" and "Bravo" are not numbers, so the whole column is compared as text.
		Dim lv As ListView = Lista({"10"}, {"-"}, {"9"}, {"Bravo"})
		Dim orden As New OrdenadorDeListView
		orden.Column = 0
		orden.ColumnType = orden.DetectColumnType(lv, 0)
		Assert.Equal(ListViewColumnType.Text, orden.ColumnType)
		orden.InvertSortOrder()
		lv.ListViewItemSorter = orden
		lv.Sort()
		' As text "10" comes before "9", because the first characters compared are '1' and '9'.
		Assert.Equal(New String() {"-", "10", "9", "Bravo"}, Columna(lv, 0))
	End Sub

End Class
