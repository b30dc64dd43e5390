Imports DorriNor
Imports GalriRel

''' <summary>
''' Follow-ups of jobs E (reproduction hub) and F (stables), driven through the program's windows.
''' </summary>
Public Class JobsFollowUpTests

	<Fact>
	Public Sub E_StallionHub_ShowsItsFirstPage_WithoutAClick()
		Preparar()
		Using frm As New frmReproduccion(NuevoCaballo("Padrillo W11", "Macho"))
			frm.Show()
			Dim tabs As TabControl = Buscar(Of TabControl)(frm, "TabControlReproduccion")
			Assert.Equal("TabPageListaEspera", tabs.SelectedTab.Name)
			Assert.True(tabs.SelectedTab.Visible)
		End Using
	End Sub

End Class
