Imports DorriNor
Imports GalriRel

''' <summary>
''' Follow-up cases for the reproduction hub and the stables, driven through the program's windows.
''' </summary>
Public Class JobsFollowUpTests

	<Fact>
	Public Sub NewCollection_TakesTheFirstTypedStrawCount()
		Preparar()
		Using frm As New frmAgregarModificarColecta(NuevoCaballo("Padrillo", "Macho").oid)
			frm.Show()
			Dim nud As NumericUpDown = Buscar(Of NumericUpDown)(frm, "nudPajuelas")
			' The key goes to the box inside the NumericUpDown as a typed character (WM_CHAR) does.
			For Each caja As Control In nud.Controls
				If TypeOf caja Is TextBox Then
					CType(caja, TextBox).SelectAll()
					caja.GetType().GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(caja, New Object() {Message.Create(caja.Handle, &H102, New IntPtr(AscW("3"c)), IntPtr.Zero)})
				End If
			Next
			Assert.Equal(3D, nud.Value)
		End Using
	End Sub

End Class
