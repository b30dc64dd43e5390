Imports System.Collections.Generic
Imports System.IO
Imports CommonUI
Imports DorriNor
Imports GalriRel

''' <summary>
''' Jobs of the main window's menus, driven through their windows as
''' FrmPRINCIPAL opens them, on a database made from the schema.
''' </summary>
Public Class JobsMenusTests

	''' <summary>Answers the next InfoMessage with the given button.</summary>
	<Fact>
	Public Sub Breeders_AddUpdateDelete()
		Preparar()
		Using frm As New frmListadoCriadores()
			frm.Show()
			' The name is typed in lower case; the list is expected to show "Juan perez", with
			' only the first letter raised and the "p" of the surname left as typed.
			Buscar(Of TextBox)(frm, "TBNombre").Text = "juan perez"
			Clic(frm, "btnAgregar")
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListView1")
			Assert.Equal({"Juan perez"}, Textos(lista, 0))
			' With the row selected, btnAgregar saves onto that breeder instead of adding one. The
			' count of 0 after the single delete below shows that only one breeder was ever
			' stored.
			lista.Items(0).Selected = True
			Buscar(Of TextBox)(frm, "TBTelefonos").Text = "099 123"
			Clic(frm, "btnAgregar")
			' The breeder lists are read from index 1 for their first item. With a single breeder
			' stored, index 1 is that breeder, so these lists count from 1.
			Assert.Equal("099 123", CType(CCriador.GetCriadores(Nothing)(1), CCriador).Telefonos)
			lista.Items(0).Selected = True
			Responder(DialogResult.Yes)
			Clic(frm, "btnEliminar")
			SinFallos()
			' The delete must empty both the on-screen list and the store. Checking only one of
			' them would miss a list left stale after the delete.
			Assert.Empty(lista.Items)
			Assert.Equal(0, CCriador.GetCriadores(Nothing).Count)
		End Using
	End Sub

	<Fact>
	Public Sub Breeders_SearchMatchesPrefixAndWildcard()
		Preparar()
		' Three breeders are stored so that each search below matches a different pair of two.
		For Each nombre As String In {"Haras Norte", "Haras Sur", "Cabaña Norte"}
			Dim c As New CCriador
			c.Nombre = nombre
			c.CrearActualizarRegistro()
		Next
		Using frm As New frmListadoCriadores()
			frm.Show()
			' A bare word matches the start of the name: "Haras" finds Haras Norte and Haras Sur,
			' but not Cabaña Norte.
			Buscar(Of TextBox)(frm, "TBNombre").Text = "Haras"
			Clic(frm, "btnBuscar")
			Assert.Equal(2, Buscar(Of ListView)(frm, "ListView1").Items.Count)
			' A leading star lets the match fall anywhere in the name: "*Norte" finds Haras Norte
			' and Cabaña Norte, but not Haras Sur.
			Buscar(Of TextBox)(frm, "TBNombre").Text = "*Norte"
			Clic(frm, "btnBuscar")
			Assert.Equal(2, Buscar(Of ListView)(frm, "ListView1").Items.Count)
		End Using
	End Sub

	<Fact>
	Public Sub Breeders_BlankNameOrBadEmail_AreRejected()
		Preparar()
		Using frm As New frmListadoCriadores()
			frm.Show()
			' There are three rounds, each expected to be refused: a blank name, then the name
			' "Haras" with a mail lacking "@", then "Haras" with a mail holding two "@". The final
			' count of 0 proves that none of them was saved.
			For Each correo As String In {"", "sin-arroba", "a@b@c"}
				Buscar(Of TextBox)(frm, "TBNombre").Text = If(correo = "", "", "Haras")
				Buscar(Of TextBox)(frm, "TBeMail").Text = correo
				Responder(DialogResult.OK)
				Clic(frm, "btnAgregar")
			Next
			SinFallos()
		End Using
		Assert.Equal(0, CCriador.GetCriadores(Nothing).Count)
	End Sub

	''' <summary>A studbook horse line: fixed columns as MetodosLoader.IngresoCaballos reads them.</summary>
	Private Shared Function LineaRRGG(ByVal bu As String, ByVal sexo As String, ByVal nombre As String, ByVal padre As String, ByVal madre As String, ByVal pelo As String) As String
		' The line starts as 180 spaces, and each field is written over it at its fixed column. A
		' field left empty therefore stays blank in the file.
		Dim c As Char() = New String(" "c, 180).ToCharArray()
		' CopyTo overwrites c from column pos for the length of t. An empty string writes nothing,
		' and a string running past column 179 would throw.
		Dim poner As Action(Of Integer, String) = Sub(pos As Integer, t As String) t.CopyTo(0, c, pos, t.Length)
		' The BU fills columns 0 to 14 and the sex is the single column 15. The eight-character
		' field runs over columns 16 to 23, and the name begins at 24.
		poner(0, bu) : poner(15, sexo) : poner(16, "20100102") : poner(24, nombre)
		' Both four-character fields carry "0001", the code that opens each line of the breeders
		' file. The sire's BU sits at 93 and the dam's at 103, ten columns each, and the coat sits
		' at 165.
		poner(83, "0001") : poner(88, "0001") : poner(93, padre) : poner(103, madre) : poner(165, pelo)
		Return New String(c)
	End Function

	''' <summary>Runs ARULoader on the files and waits for its thread; Detener is clicked at once when asked.</summary>
	Private Shared Sub Cargar(ByVal animales As String, ByVal criadores As String, ByVal detener As Boolean)
		' ARULoader works on its own thread, so this waits on the form instead of on a return
		' value.
		Using frm As New ARULoader()
			frm.Show()
			Buscar(Of TextBox)(frm, "txtArchivoAnimales").Text = animales
			Buscar(Of TextBox)(frm, "txtArchivoCriadores").Text = criadores
			Clic(frm, "btnComenzar")
			' Detener is clicked right after btnComenzar, while the load is still under way.
			If detener Then Clic(frm, "btnDetener")
			' The loop pumps messages so the worker's updates to the form can run. GroupBox1
			' becoming enabled again marks the end of the load. The wait is capped at 60 seconds,
			' and the assert after it fails the test if the cap was hit.
			Dim fin As Date = Date.Now.AddSeconds(60)
			Do Until Buscar(Of GroupBox)(frm, "GroupBox1").Enabled OrElse Date.Now > fin
				Application.DoEvents()
			Loop
			Assert.True(Buscar(Of GroupBox)(frm, "GroupBox1").Enabled)
		End Using
	End Sub

	<Fact>
	Public Sub StudbookLoad_SavesBreedCoatBreederAndParents()
		Preparar()
		' Each test gets a fresh folder under the temp path, named by a new GUID, so runs never
		' share files.
		Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
		File.WriteAllLines(Path.Combine(dir, "Criadores.txt"), {"0001 HARAS EL ESPINILLO"})
		File.WriteAllLines(Path.Combine(dir, "Animales.txt"), {
			LineaRRGG("33A0000001", "M", "PADRILLO", "", "", "A86"),
			LineaRRGG("33B0000002", "H", "YEGUA", "", "", ""),
			LineaRRGG("33B0000003", "H", "POTRANCA", "33A0000001", "33B0000002", "A86")})
		Cargar(Path.Combine(dir, "Animales.txt"), Path.Combine(dir, "Criadores.txt"), False)

		Dim padre As CCaballo = CCaballo.GetCaballoDeBU("33A0000001")
		Dim hija As CCaballo = CCaballo.GetCaballoDeBU("33B0000003")
		Assert.Equal("Criolla", hija.Raza)
		Assert.Equal("ZAINO", padre.Pelo) ' the first horse of a coat new to the database
		' The sire and dam are found by the BUs in columns 93 and 103 of the foal's line, so both
		' must be read in before the foal.
		Assert.Equal(padre.oid, hija.Padre.oid)
		Assert.Equal(CCaballo.GetCaballoDeBU("33B0000002").oid, hija.Madre.oid)
		' The breeder is linked by the code "0001" and named from the rest of that line in the
		' breeders file.
		Assert.Equal("HARAS EL ESPINILLO", CCriador.GetCriadorDeOID(hija.Criador).Nombre)
		Directory.Delete(dir, True)
	End Sub

	<Fact>
	Public Sub StudbookLoad_StopEndsItEarly_AndTheNextLoadRunsToTheEnd()
		Preparar()
		Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
		Dim lineas As New List(Of String)
		' There are 150 horses so that the stop lands before the end. The BUs run from
		' "33A0000001" for i = 1 to "33A0000150" for i = 150, all ten characters.
		For i As Integer = 1 To 150
			lineas.Add(LineaRRGG("33A" & i.ToString("0000000"), "M", "CABALLO " & i, "", "", ""))
		Next
		File.WriteAllLines(Path.Combine(dir, "Animales.txt"), lineas)
		File.WriteAllLines(Path.Combine(dir, "Criadores.txt"), {"0001 HARAS"})
		Cargar(Path.Combine(dir, "Animales.txt"), Path.Combine(dir, "Criadores.txt"), True)
		' How many horses are saved before the stop takes effect depends on timing. The test asks
		' only that the load did not reach all 150.
		Assert.InRange(CCaballo.GetCantidadDeCaballos(), 0, 149)
		Cargar(Path.Combine(dir, "Animales.txt"), Path.Combine(dir, "Criadores.txt"), False)
		' The second load on the same files must reach exactly 150. That proves the stopped run
		' leaves nothing blocking the next one, and that the horses saved before the stop are not
		' stored twice.
		Assert.Equal(150, CCaballo.GetCantidadDeCaballos())
		Directory.Delete(dir, True)
	End Sub

	<Fact>
	Public Sub StudbookLoad_AShortLine_EndsTheLoadWithItsMessage_AndKeepsTheHorsesBeforeIt()
		Preparar()
		Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
		File.WriteAllLines(Path.Combine(dir, "Criadores.txt"), {"0001 HARAS"})
		' The second line, "33A0000002 M", is 12 characters against the 180 the columns need. The
		' load ends on it with a message, and the horse read before it is kept, for a count of 1.
		File.WriteAllLines(Path.Combine(dir, "Animales.txt"), {LineaRRGG("33A0000001", "M", "PADRILLO", "", "", ""), "33A0000002 M"})
		Dim visto As Boolean = False
		' The handler is set before Cargar so the message raised on the loader's thread is caught
		' when it opens.
		AlAbrirse(Of InfoMessage)(Sub(m)
									  visto = True
									  m.Close()
								  End Sub)
		Cargar(Path.Combine(dir, "Animales.txt"), Path.Combine(dir, "Criadores.txt"), False)
		SinFallos()
		Assert.True(visto)
		Assert.Equal(1, CCaballo.GetCantidadDeCaballos())
		Directory.Delete(dir, True)
	End Sub

	<Fact>
	Public Sub Stable_CreatedWithItsBoxes_AndShrinkingRemovesThem()
		Preparar()
		Using frm As New frmABMEstablos()
			frm.Show()
			Clic(frm, "btnNuevo")
			Buscar(Of TextBox)(frm, "txbNombre").Text = "Galpón"
			' Two rows of 3 and 2 boxes give 3 + 2 = 5 boxes for the stable.
			Buscar(Of NumericUpDown)(frm, "numCantHileras").Value = 2
			Buscar(Of NumericUpDown)(frm, "numCant1").Value = 3
			Buscar(Of NumericUpDown)(frm, "numCant2").Value = 2
			Clic(frm, "btnGuardar")
			Assert.Equal(5, Caballeriza.GetCaballerizas(New MGFiltro).Count)

			Buscar(Of ComboBox)(frm, "cbEstablos").SelectedIndex = 1 ' row 0 is the blank -1 entry
			' Shrinking the stable to one row of 2 boxes leaves 2 boxes; the other 3 are removed,
			' not merely hidden.
			Buscar(Of NumericUpDown)(frm, "numCantHileras").Value = 1
			Buscar(Of NumericUpDown)(frm, "numCant1").Value = 2
			Clic(frm, "btnGuardar")
		End Using
		Assert.Equal(2, Caballeriza.GetCaballerizas(New MGFiltro).Count)
		' Saving the smaller layout keeps the stable's name.
		Assert.Equal("Galpón", CType(Establo.GetEstablos(Nothing)(1), Establo).Nombre)
	End Sub

	<Fact>
	Public Sub Stable_BlankOrRepeatedName_IsRejected()
		Preparar()
		Using frm As New frmABMEstablos()
			frm.Show()
			Clic(frm, "btnNuevo")
			Buscar(Of TextBox)(frm, "txbNombre").Text = "Galpón"
			Clic(frm, "btnGuardar")
			' A name of a single space counts as blank, and "Galpón" repeats the stable saved just
			' above. Both are refused, so only one stable remains.
			For Each nombre As String In {" ", "Galpón"}
				Clic(frm, "btnNuevo")
				Buscar(Of TextBox)(frm, "txbNombre").Text = nombre
				Responder(DialogResult.OK)
				Clic(frm, "btnGuardar")
			Next
			SinFallos()
		End Using
		Assert.Equal(1, Establo.GetEstablos(Nothing).Count)
	End Sub

	<Fact>
	Public Sub Breeds_AddedOneByOne_AndInBulk_WithoutBlanksOrRepeats()
		Preparar()
		Using frm As New frmABMRazas()
			frm.Show()
			For Each nombre As String In {"Criolla", "Criolla"}
				AlAbrirse(Of frmAgregarModificarRaza)(Sub(d)
														  Buscar(Of TextBox)(d, "txbRaza").Text = nombre
														  ' This is computed inside the dialog, just before
														  ' btnAceptar. The first round finds no breed stored
														  ' and saves; the second finds "Criolla" already
														  ' there, answers the message and leaves with
														  ' btnCancelar.
														  Dim repetida As Boolean = Raza.GetRazas(Nothing).Count > 0
														  If repetida Then Responder(DialogResult.OK)
														  Clic(d, "btnAceptar")
														  If repetida Then Clic(d, "btnCancelar")
													  End Sub)
				Clic(frm, "btnNueva")
			Next
			SinFallos()
			Assert.Equal({"Criolla"}, Textos(Buscar(Of ListView)(frm, "lvRazas"), 0))
		End Using
		Using bulk As New frmIngresoMultipleRazas()
			bulk.Show()
			' The three lines hold a padded name, a blank line and a plain name. The count going
			' from 1 to 3 shows the blank line adds nothing.
			Buscar(Of TextBox)(bulk, "txtMasivo").Lines = {"  Árabe ", "", "Percherón"}
			Clic(bulk, "btnGuardarTodo")
		End Using
		Assert.Equal(3, Raza.GetRazas(Nothing).Count)
	End Sub

	<Fact>
	Public Sub AccountCategory_AddedAndRepeatRejected()
		Preparar()
		Dim aviso As String = Nothing
		Using frm As New frmABMRubros()
			frm.Show()
			' The first category is saved as income through rbEntrada; the asserts at the end read
			' that choice back.
			AlAbrirse(Of frmAgregarModificarRubro)(Sub(d)
													   Buscar(Of TextBox)(d, "txbNombre").Text = "Pensión"
													   Buscar(Of RadioButton)(d, "rbEntrada").Checked = True
													   Clic(d, "btnAceptar")
												   End Sub)
			Clic(frm, "btnAgregar")
			AlAbrirse(Of frmAgregarModificarRubro)(Sub(d)
													   Buscar(Of TextBox)(d, "txbNombre").Text = "Pensión"
													   ' This handler is set inside the dialog's own
													   ' handler so it is in place before the btnAceptar
													   ' that raises the refusal. It keeps the message's
													   ' text for the check below.
													   AlAbrirse(Of InfoMessage)(Sub(m)
																					 aviso = Buscar(Of Label)(m, "lblTexto").Text
																					 m.Close()
																				 End Sub)
													   Clic(d, "btnAceptar")
													   ' btnCancelar is then clicked to leave the dialog.
													   Clic(d, "btnCancelar")
												   End Sub)
			Clic(frm, "btnAgregar")
			SinFallos()
			Assert.Equal(1, Buscar(Of ListView)(frm, "ListView1").Items.Count)
			' The repeat is refused naming the category.
			Assert.Contains("Pensión", aviso)
		End Using
		' The single stored category must keep the income type and the active state from the first
		' save. This shows the refused repeat changed nothing.
		Dim rubro As Rubro = CType(Rubro.GetRubros(Nothing)(1), Rubro)
		Assert.True(rubro.esEntrada)
		Assert.True(rubro.estaActivo)
	End Sub

	<Fact>
	Public Sub HorseGroup_HorsesAddedAndRemoved_GroupDeleted()
		Preparar()
		NuevoCaballo("Zorzal", "Macho")
		NuevoCaballo("Zafira", "Hembra")
		Using frm As New frmABMGrupos()
			frm.Show()
			AlAbrirse(Of frmAgregarModificarGrupo)(Sub(d)
													   Buscar(Of TextBox)(d, "txbNombreGrupo").Text = "Madres"
													   Clic(d, "btnAceptar")
												   End Sub)
			Clic(frm, "btnAgregar")
			' Every horse in the selector is checked, so both stored horses join the group.
			AlAbrirse(Of frmSeleccCaballo)(Sub(d)
											   For Each item As ListViewItem In Buscar(Of ListView)(d, "lvCaballos").Items
												   item.Checked = True
											   Next
											   Clic(d, "btnAceptar")
										   End Sub)
			Clic(frm, "btnAgregarCaballo")
			SinFallos()
			Dim caballos As ListView = Buscar(Of ListView)(frm, "lvCaballosDelGrupo")
			Assert.Equal(2, caballos.Items.Count)
			caballos.Items(0).Selected = True
			' Removing one selected horse leaves one member in the store as well as on screen.
			Clic(frm, "btnQuitarCaballo")
			Dim grupo As Grupo = CType(Grupo.GetGrupos(Nothing)(1), Grupo)
			Assert.Equal(1, CCaballo.GetCaballosDelGrupo(CInt(grupo.oidGrupo)).Count)
			Responder(DialogResult.Yes)
			Clic(frm, "btnEliminar")
			SinFallos()
			' Deleting the group also clears its membership, so no horse is left pointing at the
			' removed group.
			Assert.Equal(0, CCaballo.GetCaballosDelGrupo(CInt(grupo.oidGrupo)).Count)
		End Using
		Assert.Equal(0, Grupo.GetGrupos(Nothing).Count)
	End Sub

	''' <summary>Preferences: the stored category name and date format are shown, kept through a language change and saved.</summary>
	<Fact>
	Public Sub Preferences_KeepTheStoredCategoryAndDateFormat_ThroughALanguageChange()
		Preparar()
		' The variable is kept so the Finally block can put it back, leaving later tests with the
		' user's own setting folder.
		Dim config As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
		' Both buttons save the user's settings file: here into a folder of the test's own.
		Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N")))
		' These are set before the window opens, so they stand for the stored values the window
		' must show.
		MetodosShared.userConfigSettings.NombreCategoría = "Potranca"
		MetodosShared.userConfigSettings.FormatoFecha = "MM/dd/yyyy"
		' The owner the menu gives it, the main window, with its controls only: its constructor counts a trial run.
		Dim principal As FrmPRINCIPAL = PrincipalSinContar()
		Try
			Using frm As New frmPreferenciasDeUsuario()
				' The window is shown with the main window as its owner.
				frm.Show(principal)
				Assert.Equal("Potranca", Buscar(Of TextBox)(frm, "txtNombreCategoria").Text)
				Clic(frm, "btnCambiarIdioma")
				' The date format must survive the language change, which redraws the window's
				' texts.
				Assert.Equal("MM/dd/yyyy", Buscar(Of ComboBox)(frm, "ddlFormatoFecha").SelectedValue)
				Clic(frm, "btnGuardarConfiguracion")
			End Using
			Assert.Equal("Potranca", MetodosShared.userConfigSettings.NombreCategoría)
			Assert.Equal("MM/dd/yyyy", MetodosShared.userConfigSettings.FormatoFecha)
		Finally
			' The settings are shared by the whole program, so they are reset here whether the
			' test passed or failed.
			MetodosShared.userConfigSettings.NombreCategoría = ""
			MetodosShared.userConfigSettings.FormatoFecha = "dd/MM/yyyy"
			Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", config)
			principal.Dispose()
		End Try
	End Sub

	''' <summary>Preferences: a date format picked before a language change is the one saved.</summary>
	<Fact>
	Public Sub Preferences_ADateFormatPickedBeforeALanguageChange_IsSaved()
		Preparar()
		Dim config As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
		Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N")))
		Dim principal As FrmPRINCIPAL = PrincipalSinContar()
		Try
			Using frm As New frmPreferenciasDeUsuario()
				frm.Show(principal)
				' Unlike the test above, the format is picked in the window itself, so it exists
				' only in the combo box when the language changes.
				Buscar(Of ComboBox)(frm, "ddlFormatoFecha").SelectedValue = "MM/dd/yyyy"
				Clic(frm, "btnCambiarIdioma")
				Clic(frm, "btnGuardarConfiguracion")
			End Using
			Assert.Equal("MM/dd/yyyy", MetodosShared.userConfigSettings.FormatoFecha)
		Finally
			MetodosShared.userConfigSettings.FormatoFecha = "dd/MM/yyyy"
			Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", config)
			principal.Dispose()
		End Try
	End Sub

	''' <summary>Saves a feed type of the category through frmABMTipoAlimentacion.</summary>
	''' <summary>The main window with its controls only: its constructor counts a trial run.</summary>
	Private Shared Function PrincipalSinContar() As FrmPRINCIPAL
		' GetUninitializedObject makes the instance without running any constructor, so
		' FrmPRINCIPAL's constructor and its field initializers never run.
		Dim principal As FrmPRINCIPAL = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(FrmPRINCIPAL)), FrmPRINCIPAL)
		' Form's parameterless constructor is then run on that same instance so the base window is
		' set up. It has to come before InitializeComponent, which adds controls to it.
		GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(principal, Nothing)
		GetType(FrmPRINCIPAL).GetMethod("InitializeComponent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(principal, Nothing)
		Return principal
	End Function

	Private Shared Sub NuevoTipo(ByVal frm As Form, ByVal categoria As Integer, ByVal nombre As String)
		AlAbrirse(Of frmAltaModTipoAlimentacion)(Sub(d)
													 Buscar(Of TextBox)(d, "txtNombreTipo").Text = nombre
													 Clic(d, "btnAgregar")
												 End Sub)
		' The button name is built from the category: categoria 2 clicks "btnNuevaFeed2". The
		' dialog handler is set before the click that opens the dialog.
		Clic(frm, "btnNuevaFeed" & categoria)
	End Sub

	<Fact>
	Public Sub FeedTypes_ListedByCategory_RepeatRejected()
		Preparar()
		Using frm As New frmABMTipoAlimentacion()
			frm.Show()
			NuevoTipo(frm, 2, "Alfalfa")
			AlAbrirse(Of frmAltaModTipoAlimentacion)(Sub(d)
														 Buscar(Of TextBox)(d, "txtNombreTipo").Text = "Alfalfa"
														 ' The repeated name in the same category is answered
														 ' and refused, and btnSalir closes the dialog
														 ' without a second type.
														 Responder(DialogResult.OK)
														 Clic(d, "btnAgregar")
														 Clic(d, "btnSalir")
													 End Sub)
			Clic(frm, "btnNuevaFeed2")
			SinFallos()
			Assert.Equal({"Alfalfa"}, Textos(Buscar(Of ListView)(frm, "lvFeed2"), 0))
			' Alfalfa was added under category 2, so category 1's list stays empty.
			Assert.Empty(Buscar(Of ListView)(frm, "lvFeed1").Items)
		End Using
	End Sub

	<Fact>
	Public Sub Diet_CreatedWithAMeal_ItsEditShowsTheFeedType_RepeatRejected()
		Preparar()
		Using tipos As New frmABMTipoAlimentacion()
			tipos.Show()
			' Cebada comes first and Avena second, which puts Avena at index 2 once the blank row
			' 0 is counted.
			NuevoTipo(tipos, 1, "Cebada")
			NuevoTipo(tipos, 1, "Avena")
		End Using
		' The same steps serve the first meal and the repeat below, so the repeat differs only in
		' the form it runs on.
		Dim ponerItem As Action(Of frmAltaModItemAlimentacion) = Sub(i As frmAltaModItemAlimentacion)
							Buscar(Of ComboBox)(i, "comboCategoria").SelectedValue = 1
							Buscar(Of ComboBox)(i, "comboAlimentacion").SelectedIndex = 2 ' Avena; row 0 is the blank -1 entry
							Buscar(Of TextBox)(i, "txbCantidad").Text = "2 kg"
							Clic(i, "btnAgregar")
						End Sub
		Using frm As New frmAlimentacion()
			frm.Show()
			' Three dialogs nest here. Each handler is set inside its parent's handler, before the
			' click that opens the child.
			AlAbrirse(Of frmAltaModAlimentacion)(Sub(d)
													 Buscar(Of TextBox)(d, "txbNombre").Text = "Invierno"
													 AlAbrirse(Of frmABMAlimentacion)(Sub(a)
																						  AlAbrirse(Of frmAltaModItemAlimentacion)(ponerItem)
																						  Clic(a, "btnAgregar")
																						  a.Close()
																					  End Sub)
													 Clic(d, "btnAgregar")
												 End Sub)
			CType(frm.Controls("btnAgregar"), MGButton).PerformClick() ' FeedViewer1 holds a btnAgregar too
			SinFallos()
			Assert.Equal({"Invierno"}, Textos(Buscar(Of ListView)(frm, "lstAlimentaciones"), 0))
		End Using
		' The diet's meals are read back from the store, not from the window.
		Dim comidas As ComidasDiarias = CType(Alimentacion.GetAlimentaciones(Nothing)(1), Alimentacion).Comidas
		Assert.Equal(1, comidas.Comidas.Rows.Count)
		Dim fila As ComidasDiarias.ComidasRow = CType(comidas.Comidas.Rows(0), ComidasDiarias.ComidasRow)
		Assert.Equal("Avena", fila.Descripcion)

		Using edicion As New frmAltaModItemAlimentacion(fila, comidas)
			edicion.Show()
			' Editing the stored row must select Avena again, at index 2, from the description
			' saved with it.
			Assert.Equal(2, Buscar(Of ComboBox)(edicion, "comboAlimentacion").SelectedIndex)
		End Using
		Using repetido As New frmAltaModItemAlimentacion(comidas)
			repetido.Show()
			' The second meal names the same feed as the stored one and is refused, so the row
			' count stays at 1.
			Responder(DialogResult.OK)
			ponerItem(repetido)
			SinFallos()
		End Using
		Assert.Equal(1, comidas.Comidas.Rows.Count)
	End Sub

	<Fact>
	Public Sub StudbookLoad_AnUnregisteredSireEndingInADash_KeepsTheDamAndTakesNoOtherSire()
		Preparar()
		Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
		File.WriteAllLines(Path.Combine(dir, "Criadores.txt"), {"0001 HARAS"})
		' The foal's sire field reads "33A000001-", while the stored horse's BU is "33A000001"
		' with no dash.
		File.WriteAllLines(Path.Combine(dir, "Animales.txt"), {
			LineaRRGG("33A000001", "M", "OTRO PADRILLO", "", "", ""),
			LineaRRGG("33B0000002", "H", "YEGUA", "", "", ""),
			LineaRRGG("33B0000003", "H", "POTRANCA", "33A000001-", "33B0000002", "")})
		Cargar(Path.Combine(dir, "Animales.txt"), Path.Combine(dir, "Criadores.txt"), False)

		Dim hija As CCaballo = CCaballo.GetCaballoDeBU("33B0000003")
		' The dash-ended BU must not be matched to "33A000001" by dropping the dash, so the foal
		' gets no sire. The dam's BU is plain and still links.
		Assert.Null(hija.Padre)
		Assert.Equal(CCaballo.GetCaballoDeBU("33B0000002").oid, hija.Madre.oid)
		Directory.Delete(dir, True)
	End Sub

	<Fact>
	Public Sub StudbookLoad_ABUAnotherBreedAlsoCarries_UpdatesTheHorseOfItsOwnBreed()
		Preparar()
		' Two horses are stored with the same BU. The load is expected to reach only guardados(1),
		' while guardados(0), the Arabe one, keeps its name and breed.
		Dim guardados As List(Of CCaballo) = ArabeYCriollo("GUARDADO", "33A0000001")
		Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
		File.WriteAllLines(Path.Combine(dir, "Criadores.txt"), {"0001 HARAS"})
		File.WriteAllLines(Path.Combine(dir, "Animales.txt"), {LineaRRGG("33A0000001", "M", "PADRILLO", "", "", "")})
		Cargar(Path.Combine(dir, "Animales.txt"), Path.Combine(dir, "Criadores.txt"), False)

		Assert.Equal("PADRILLO", CCaballo.GetCaballoDeOID(guardados(1).oidCaballo).Nombre)
		Dim otro As CCaballo = CCaballo.GetCaballoDeOID(guardados(0).oidCaballo)
		Assert.Equal("GUARDADO Arabe", otro.Nombre)
		Assert.Equal("Arabe", otro.Raza)
		Directory.Delete(dir, True)
	End Sub

End Class
