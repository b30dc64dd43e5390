Imports System.Reflection
Imports DorriNor
Imports GalriRel

''' <summary>
''' The catalogues of the Configuración menu (coat colours, markings, competition types,
''' associations, horse categories), driven through their windows on a database made from the
''' schema; the add and modify dialogs and the program's messages are answered as a user does.
''' </summary>
Public Class JobsCataloguesTests

	''' <summary>
	''' Concatenates each item's Text followed by "|", so an empty list gives "" and items "A" and
	''' "B" give "A|B|"; the assertions compare whole strings, so item order and count both matter.
	''' </summary>
	Private Shared Function Nombres(ByVal padre As Control, ByVal lista As String) As String
		Dim texto As String = ""
		For Each item As ListViewItem In Buscar(Of ListView)(padre, lista).Items
			texto &= item.Text & "|"
		Next
		Return texto
	End Function

	<Fact>
	Public Sub CoatColours_BulkEntry_SavesEachFilledLineOnce_AndRelists()
		Preparar()
		Using frm As New frmABMPelos()
			frm.Show()
			AlAbrirse(Of frmIngresoMultiplePelos)(Sub(d)
													  ' The bulk text has four lines: "Tostado", a line of
													  ' two spaces, "Rosillo", and a lowercase "tostado";
													  ' the expected list holds only "Rosillo|Tostado|",
													  ' so the test expects the blank line and the
													  ' case-differing repeat to add nothing, and the list
													  ' to come out in name order rather than entry order.
													  Buscar(Of TextBox)(d, "txtMasivo").Text = "Tostado" & vbCrLf & "  " & vbCrLf & "Rosillo" & vbCrLf & "tostado"
													  Clic(d, "btnGuardarTodo")
												  End Sub)
			' The link handler is private, so it is found by reflection and invoked with Nothing
			' for both sender and event args; the answer for the bulk window is registered before
			' this call so it is in place when the handler opens that window.
			frm.GetType().GetMethod("lnkIngresoMasivo_LinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, Nothing})
			SinFallos()
			Assert.Equal("Rosillo|Tostado|", Nombres(frm, "lvPelos"))
		End Using
	End Sub

	<Fact>
	Public Sub CoatColour_WithoutName_IsRefused_AndALongNameIsAbbreviatedTo49()
		Preparar()
		Using d As New frmAgregarModificarPelo()
			d.Show()
			' The refusal message for an empty name is answered before the click, and UltimoPelo
			' staying Nothing shows that no coat colour was made.
			Responder(DialogResult.Cancel)
			Clic(d, "btnAceptar")
			SinFallos()
			Assert.Null(d.UltimoPelo)

			' A 60-character name is longer than the 49 characters the test expects the
			' abbreviation to keep.
			Buscar(Of TextBox)(d, "txbPelo").Text = New String("L"c, 60)
			Clic(d, "btnAceptar")
			Assert.Equal(DialogResult.OK, d.DialogResult)
		End Using
		Dim largo As Pelo = Nothing
		' Picks the record whose name is 60 characters long; if none was saved, largo stays
		' Nothing and the final assertion fails on it.
		For Each p As Pelo In Pelo.GetPelos(New MGFiltro())
			If p.Nombre.Length = 60 Then largo = p
		Next
		Assert.Equal(New String("L"c, 49), largo.Abreviatura)
	End Sub

	<Fact>
	Public Sub Markings_AreListedUnderTheirBodyPart_OnceInEach()
		Preparar()
		Using frm As New frmABMSeniasParticulares()
			frm.Show()
			Dim veces As Integer = 0
			' The legs button is pressed twice with the head in between, so the same name "Blanca"
			' goes once under the head and twice under the legs, and only the second legs entry is
			' a repeat.
			For Each boton As String In {"btnNuevaPatas", "btnNuevaCabeza", "btnNuevaPatas"}
				veces += 1
				' The third, a repeat under the legs, is refused with a message.
				Dim repetida As Boolean = veces = 3
				AlAbrirse(Of frmAgregarModificarSeniasParticulares)(Sub(d)
																		Buscar(Of TextBox)(d, "txbNombreSenia").Text = "Blanca"
																		If repetida Then Responder(DialogResult.Cancel)
																		Clic(d, "btnAceptar")
																		' The refused dialog is closed with its cancel
																		' button once the message is answered.
																		If repetida Then Clic(d, "btnCancelar")
																	End Sub)
				Clic(frm, boton)
			Next
			SinFallos()
			' Removing the "PATA DERECHA BLANCA|" entry, which the test allows to be in the legs
			' list already, must leave exactly one "Blanca|", so a saved repeat would fail here.
			Assert.Equal("Blanca|", Nombres(frm, "lvPatas").Replace("PATA DERECHA BLANCA|", ""))
			Assert.Contains("Blanca|", Nombres(frm, "lvCabeza"))
			Assert.DoesNotContain("Blanca|", Nombres(frm, "lvCuerpo"))
		End Using
	End Sub

	<Fact>
	Public Sub CompetitionType_Renamed_ThenDeletedOnlyWhenConfirmed()
		Preparar()
		Dim tipo As New TipoCompetencia()
		tipo.Nombre = "Raid"
		Assert.True(tipo.CrearActualizarRegistro())
		Using frm As New frmABMTipoCompetencias()
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "lvTiposCompetencias")
			' Item 0 is the type made above; the rename's assertion expects it to be the only row.
			lista.Items(0).Selected = True
			AlAbrirse(Of frmAgregarModificarTipoCompetencia)(Sub(d)
																 Buscar(Of TextBox)(d, "txbTipoCompetencia").Text = "Raid federado"
																 Clic(d, "btnAceptar")
															 End Sub)
			Clic(frm, "btnModificar")
			Assert.Equal("Raid federado|", Nombres(frm, "lvTiposCompetencias"))

			lista.Items(0).Selected = True
			' The selection made just before serves both presses: "BotonNO" must leave the record
			' (count 1), then "BotonSI" must delete it (count 0).
			For Each respuesta As String In {"BotonNO", "BotonSI"}
				AlAbrirse(Of InfoMessage)(Sub(m) Clic(m, respuesta))
				Clic(frm, "btnEliminar")
				SinFallos()
				Assert.Equal(If(respuesta = "BotonNO", 1, 0), TipoCompetencia.GetTiposDeCompetencias(Nothing).Count)
			Next
			Assert.Equal(0, lista.Items.Count)
		End Using
	End Sub

	<Fact>
	Public Sub Association_EmptyNameKeepsTheDialogOpen_ThenTheRenameIsListed()
		Preparar()
		Dim asociacion As New Asociacion()
		asociacion.Nombre = "Criollos"
		Assert.True(asociacion.CrearActualizarRegistro())
		Using frm As New frmABMAsociaciones()
			frm.Show()
			Buscar(Of ListView)(frm, "lvAsociaciones").Items(0).Selected = True
			AlAbrirse(Of frmAgregarModificarAsociacion)(Sub(d)
															' Two spaces count as no name: the message is
															' answered with Cancel, the dialog must still be
															' visible, and the real name is then typed and
															' accepted within the same opening.
															Buscar(Of TextBox)(d, "txbNombre").Text = "  "
															Responder(DialogResult.Cancel)
															Clic(d, "btnAceptar")
															Assert.True(d.Visible)
															Buscar(Of TextBox)(d, "txbNombre").Text = "Criollos del Sur"
															Clic(d, "btnAceptar")
														End Sub)
			Clic(frm, "btnModificar")
			SinFallos()
			Assert.Equal("Criollos del Sur|", Nombres(frm, "lvAsociaciones"))
		End Using
		' The Collection returned is 1-based, so index 1 is the first association.
		Assert.Equal("Criollos del Sur", CType(Asociacion.GetAsociaciones(Nothing)(1), Asociacion).Nombre)
	End Sub

	<Fact>
	Public Sub Category_KeepsItsIcon_AndNoImageClearsIt()
		Preparar()
		Using frm As New frmABMCategoria()
			frm.Show()
			AlAbrirse(Of frmAgregarModificarCategoria)(Sub(d)
														   Buscar(Of TextBox)(d, "txbCategoria").Text = "Potrillos"
														   Buscar(Of ComboBox)(d, "comboImagenes").SelectedIndex = 4 ' item 0 is "no image", so 4 is icon 3
														   Clic(d, "btnAceptar")
													   End Sub)
			Clic(frm, "btnNueva")
			SinFallos()
			Dim fila As ListViewItem = Buscar(Of ListView)(frm, "lvCategorias").Items(0)
			' Combo index 4 minus the "no image" entry gives icon 3; the name sits in the second
			' column.
			Assert.Equal(3, fila.ImageIndex)
			Assert.Equal("Potrillos", fila.SubItems(1).Text)

			fila.Selected = True
			AlAbrirse(Of frmAgregarModificarCategoria)(Sub(d)
														   Dim combo As ComboBox = Buscar(Of ComboBox)(d, "comboImagenes")
														   ' Reopened for modifying, the combo must show the
														   ' saved icon at index 4; choosing index 0 must clear
														   ' the picture box, and the saved category must then
														   ' hold -1 as IndiceImagen.
														   Assert.Equal(4, combo.SelectedIndex)
														   combo.SelectedIndex = 0
														   Assert.Null(Buscar(Of PictureBox)(d, "pbImagen").Image)
														   Clic(d, "btnAceptar")
													   End Sub)
			Clic(frm, "btnModificar")
			SinFallos()
		End Using
		Assert.Equal(-1, CType(Categoria.GetCategorias(Nothing)(1), Categoria).IndiceImagen)
	End Sub

End Class
