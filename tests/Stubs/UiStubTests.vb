Imports Pabo.MozBar

Public Class UiStubTests

	<Fact>
	Public Sub ImageCombo_KeepsEachItemsImageIndexAndTag()
		Dim combo As New ImageCombo
		Dim categoria As New Object
		combo.Items.Add(New ImageComboItem("", -1, False, Color.Black, Nothing))
		combo.Items.Add(New ImageComboItem("Potro", 3, False, Color.Black, categoria))
		combo.SelectedIndex = combo.FindStringExact("Potro")
		Dim elegido As ImageComboItem = CType(combo.SelectedItem, ImageComboItem)
		Assert.Equal(3, elegido.ImageIndex)
		Assert.Same(categoria, elegido.Tag)
	End Sub

	<Fact>
	Public Sub MozPane_ClickSelectsOneItemAndClearsTheOthers()
		Dim pane As New MozPane
		Dim primero As New MozItem
		Dim segundo As New MozItem
		pane.Items.AddRange(New MozItem() {primero, segundo})
		primero.SelectItem()
		Dim clics As Integer = 0
		AddHandler segundo.Click, Sub(s, e) clics += 1
		Dim onClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
		onClick.Invoke(segundo, New Object() {EventArgs.Empty})
		Assert.Equal(1, clics)
		Assert.True(segundo.IsSelected)
		Assert.False(primero.IsSelected)
	End Sub

End Class
