Imports System.Collections.Generic
Imports System.Drawing.Printing
Imports CommonUI
Imports CRIOReporting
Imports DorriNor
Imports GalriRel

''' <summary>
''' The search window's per-horse jobs, driven through the windows that
''' frmBuscador opens. The print tests need a printer queue (scripts/printer.sh).
''' </summary>
Public Class JobsSearchWindowTests

	''' <summary>
	''' Both parents are set on the new horse and it is saved again, so the links are in the
	''' database before a test reads them back. Either parent may be Nothing, as the right-click and
	''' tree tests pass.
	''' </summary>
	Private Shared Function Hijo(ByVal nombre As String, ByVal padre As CCaballo, ByVal madre As CCaballo) As CCaballo
		Dim c As CCaballo = NuevoCaballo(nombre, "Macho")
		c.Padre = padre
		c.Madre = madre
		Assert.True(c.CrearActualizarRegistro())
		Return c
	End Function

	''' <summary>
	''' The modify, register, quick-entry and delete-then-save tests call this before opening their
	''' windows, so a breed row exists for them.
	''' </summary>
	Private Shared Sub NuevaRaza()
		Dim raza As New Raza
		raza.Nombre = "Criolla"
		Assert.True(raza.CrearActualizarRegistro())
	End Sub

	''' <summary>
	''' Reads the horse again from the database by oid, so asserts see what was saved and not the
	''' test's in-memory object. Collection indexes start at 1, so (1) is the first and only match,
	''' and an oid with no row makes the indexer throw. LeerRef runs before callers read Nombre,
	''' Padre or Madre.
	''' </summary>
	Private Shared Function Leer(ByVal oid As String) As CCaballo
		Dim f As New MGFiltro
		f.agregarCondicion("oidCaballo", MGFiltro.Operador.igual, oid)
		Dim c As CCaballo = CType(CCaballo.GetCaballos(f)(1), CCaballo)
		c.LeerRef()
		Return c
	End Function

	<Fact>
	Public Sub Modify_RefusesAnEmptyName_AndSavesNothing()
		Preparar()
		Dim c As CCaballo = NuevoCaballo("Moro", "Macho")
		Using frm As New frmModificarCaballo(c)
			frm.Show()
			Buscar(Of TextBox)(frm, "TBNombre").Text = ""
			' guardoCaballo is called directly, not through the save button, so its False result
			' can be asserted.
			Assert.False(frm.guardoCaballo())
		End Using
		' The loop goes from the end because Close takes each InfoMessage out of
		' Application.OpenForms, which would shift the indexes of a forward loop.
		For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
			If TypeOf Application.OpenForms(i) Is InfoMessage Then Application.OpenForms(i).Close()
		Next
		' The database still holds "Moro", so the refused save wrote nothing.
		Assert.Equal("Moro", Leer(c.oidCaballo).Nombre)
	End Sub

	<Fact>
	Public Sub Modify_ABreederAddedThere_KeepsTheChosenOwner()
		Preparar()
		NuevaRaza()
		Dim duenio As New CCriador()
		duenio.Nombre = "Dueno"
		Assert.True(duenio.CrearActualizarRegistro())
		Dim c As CCaballo = NuevoCaballo("Moro", "Macho")
		Using frm As New frmModificarCaballo(c)
			frm.Show()
			' The owner is chosen first, so the asserts can show that adding a breeder afterwards
			' does not replace it.
			Buscar(Of ComboBox)(frm, "ComboPropietario").SelectedItem = "Dueno"
			' The handler is registered before the click, because btnAgregarCriador opens
			' frmQuickCriador as a dialog and the test's code only runs again when it closes.
			' Button1 is forced on so the click goes through.
			AlAbrirse(Of frmQuickCriador)(Sub(d)
											  Buscar(Of TextBox)(d, "TextBox1").Text = "Criador Nuevo"
											  Buscar(Of Button)(d, "Button1").Enabled = True
											  Clic(d, "Button1")
										  End Sub)
			Clic(frm, "btnAgregarCriador")
			SinFallos()
			Assert.True(frm.guardoCaballo())
		End Using
		Dim leido As CCaballo = Leer(c.oidCaballo)
		' The new breeder ends up as Criador, while Propietario is still "Dueno".
		Assert.Equal(CCriador.GetCriadorDeNombre("Criador Nuevo").oidCriador, leido.Criador)
		Assert.Equal(CCriador.GetCriadorDeNombre("Dueno").oidCriador, leido.Propietario)
	End Sub

	<Fact>
	Public Sub Delete_LeavesTheOffspringWithoutThatParent()
		Preparar()
		Dim padre As CCaballo = NuevoCaballo("Borrado", "Macho")
		Dim madre As CCaballo = NuevoCaballo("Queda", "Hembra")
		Dim potro As CCaballo = Hijo("Potro", padre, madre)
		' References to the sire are cleared before its row is deleted. The foal then reads back
		' with no Padre, but with its Madre still set.
		CCaballo.EliminoReferenciasACaballoEliminado(padre)
		padre.EliminarRegistro()
		Dim leido As CCaballo = Leer(potro.oidCaballo)
		Assert.Null(leido.Padre)
		Assert.Equal(madre.oidCaballo, leido.Madre.oidCaballo)
	End Sub

	<Fact>
	Public Sub Search_ByRP_FindsTheTextAsTyped()
		Preparar()
		' Three RPs that differ only in their text. Only the first two are searched, and each must
		' list exactly its own horse: "007" must not also bring "7", nor must "RP-7".
		For Each rp As String In {"RP-7", "007", "7"}
			Dim c As CCaballo = NuevoCaballo("Rp" & rp, "Macho")
			c.RP = rp
			Assert.True(c.CrearActualizarRegistro())
		Next
		Using frm As New frmBuscador()
			frm.Show()
			For Each rp As String In {"RP-7", "007"}
				Buscar(Of TextBox)(frm, "tbRP").Text = rp
				Clic(frm, "btnBuscar")
				' The search is over when btnBuscar is enabled again. Messages are pumped for at
				' most 10 seconds, and after that the assert checks whatever rows are shown.
				Dim hasta As Date = Date.Now.AddSeconds(10)
				Do Until Buscar(Of Control)(frm, "btnBuscar").Enabled OrElse Date.Now > hasta
					Application.DoEvents()
				Loop
				' Column 2 of each row is compared with the RP that was typed.
				Assert.Equal({rp}, Textos(Buscar(Of ListView)(frm, "ListaCaballos"), 2))
			Next
		End Using
	End Sub

	<Fact>
	Public Sub Search_ByNameAndACoatWithBrackets_FindsTheHorse()
		Preparar()
		Dim c As CCaballo = NuevoCaballo("Humo", "Macho")
		c.Pelo = "Tordo (claro)"
		Assert.True(c.CrearActualizarRegistro())
		Using frm As New frmBuscador()
			frm.Show()
			Buscar(Of TextBox)(frm, "tbNombre").Text = "Humo"
			' The coat text has brackets and matches only part of "Tordo (claro)", together with
			' the name.
			Buscar(Of TextBox)(frm, "tbPelo").Text = "(claro)"
			Clic(frm, "btnBuscar")
			Dim hasta As Date = Date.Now.AddSeconds(10)
			Do Until Buscar(Of Control)(frm, "btnBuscar").Enabled OrElse Date.Now > hasta
				Application.DoEvents()
			Loop
			Assert.Equal({"Humo"}, Textos(Buscar(Of ListView)(frm, "ListaCaballos"), 0))
		End Using
	End Sub

	<Fact>
	Public Sub RightClickDelete_LeavesTheOffspringWithoutThatParent()
		Preparar()
		Dim potro As CCaballo = Hijo("Potro", NuevoCaballo("Borrado", "Macho"), Nothing)
		Using frm As New frmBuscador()
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListaCaballos")
			lista.Items(0).Selected = True
			' The Yes answer is queued before the click, for the confirmation that the delete item
			' asks. Item 2 of the context menu is the one clicked.
			Responder(DialogResult.Yes)
			lista.ContextMenu.MenuItems(2).PerformClick()
			SinFallos()
			' Only the foal is left in column 0, and its Padre reads back as Nothing.
			Assert.Equal({"Potro"}, Textos(lista, 0))
		End Using
		Assert.Null(Leer(potro.oidCaballo).Padre)
	End Sub

	<Fact>
	Public Sub Delete_ThenSavingTheListedFoal_KeepsNoSire()
		Preparar()
		NuevaRaza()
		Dim potro As CCaballo = Hijo("Potro", NuevoCaballo("Borrado", "Macho"), Nothing)
		Using frm As New frmBuscador()
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListaCaballos")
			lista.Items(0).Selected = True
			' The sire is removed with btnEliminar. Row 0 is then selected again and the foal is
			' saved through frmModificarCaballo. The saved foal must still have no sire, even
			' though it was loaded while the sire existed.
			Responder(DialogResult.Yes)
			Clic(frm, "btnEliminar")
			lista.Items(0).Selected = True
			AlAbrirse(Of frmModificarCaballo)(Sub(d) Clic(d, "BotonGuardar"))
			Clic(frm, "btnModificar")
			SinFallos()
		End Using
		Assert.Null(Leer(potro.oidCaballo).Padre)
	End Sub

	<Fact>
	Public Sub RegisterWithoutBirthDate_ThenParents_KeepsNoBirthDate()
		Preparar()
		NuevaRaza()
		Using frm As New frmAgregarCaballo
			frm.Show()
			Buscar(Of TextBox)(frm, "TBNombre").Text = "SinFecha"
			Buscar(Of TextBox)(frm, "TBBU").Text = "F1"
			Buscar(Of ComboBox)(frm, "ComboBoxSexo").SelectedValue = "Macho"
			' Checking CheckFecha registers the horse without a birth date. The add button is off
			' once the horse is saved, and parents are then assigned through frmSeleccionarPadres.
			Buscar(Of CheckBox)(frm, "CheckFecha").Checked = True
			Clic(frm, "BotonAgregarCaballo")
			Assert.False(Buscar(Of Control)(frm, "BotonAgregarCaballo").Enabled)
			AlAbrirse(Of frmSeleccionarPadres)(Sub(d) Clic(d, "btnAsignarPadres"))
			Clic(frm, "btnAgregarPadres")
			SinFallos()
		End Using
		Dim f As New MGFiltro
		f.agregarCondicion("BU", MGFiltro.Operador.igual, "F1")
		' Date.MinValue is what Nacimiento holds when no birth date was kept, even after parents
		' were assigned.
		Assert.Equal(Date.MinValue, CType(CCaballo.GetCaballos(f)(1), CCaballo).Nacimiento)
	End Sub

	<Fact>
	Public Sub QuickEntry_SavesThePickedCategoryAsTheCategory()
		Preparar()
		NuevaRaza()
		Dim categoria As New Categoria
		categoria.Nombre = "Potranca"
		Assert.True(categoria.CrearActualizarRegistro())
		Using frm As New frmIngresoRapidoCaballos
			frm.Show()
			Buscar(Of TextBox)(frm, "TBQuickNombre").Text = "Rapida"
			Buscar(Of ComboBox)(frm, "ComboQuickSexo").SelectedValue = "Hembra"
			Buscar(Of ComboBox)(frm, "ComboRaza").SelectedIndex = 1
			Buscar(Of CheckBox)(frm, "checkBU").Checked = True
			Buscar(Of CheckBox)(frm, "checkRP").Checked = True
			' Index 1 is the "Potranca" row saved above. The horse is later looked up as "RAPIDA",
			' the upper-case form of the name that was typed.
			Buscar(Of ComboBox)(frm, "ComboQuickCategoria").SelectedIndex = 1
			Clic(frm, "btnGuardar")
		End Using
		Dim f As New MGFiltro
		f.agregarCondicion("Nombre", MGFiltro.Operador.igual, "RAPIDA")
		Assert.Equal("Potranca", CType(CCaballo.GetCaballos(f)(1), CCaballo).Categoria.Nombre)
	End Sub

	<Fact>
	Public Sub Task_ForTwoUnregisteredHorses_HandsBothOnKeyedByOid()
		Preparar()
		NuevoCaballo("SinBuUno", "Macho")
		NuevoCaballo("SinBuDos", "Hembra")
		Using frm As New frmBuscador()
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListaCaballos")
			' Checkboxes are turned on so the rows can be checked, and btnTareas then hands the
			' checked horses on.
			lista.CheckBoxes = True
			For Each item As ListViewItem In lista.Items
				' Unregistered horses all carry the BU "NO".
				CType(item.Tag, CCaballo).BU = "NO"
				item.Checked = True
			Next
			Dim recibidos As Collection = Nothing
			AlAbrirse(Of frmElegirTarea)(Sub(d)
											 recibidos = d.listaCaballos
											 d.Close()
										 End Sub)
			Clic(frm, "btnTareas")
			SinFallos()
			Assert.Equal(2, recibidos.Count)
			Dim primero As CCaballo = CType(lista.Items(0).Tag, CCaballo)
			recibidos.Remove(primero.oidCaballo)
			Assert.Equal(1, recibidos.Count)
		End Using
	End Sub

	<Fact>
	Public Sub Tree_ShowsTheParents_AndASelectedGrandmotherFillsHerTile()
		Preparar()
		Dim abuela As CCaballo = NuevoCaballo("Abuela", "Hembra")
		Dim padre As CCaballo = NuevoCaballo("Padrillo", "Macho")
		Dim potro As CCaballo = Hijo("Nieto", padre, Nothing)
		Using frm As New frmArbolGen(Leer(potro.oidCaballo))
			frm.Show()
			Dim nodoPadre As NodoArbolGenealogico = Buscar(Of NodoArbolGenealogico)(frm, "UCPadre")
			Assert.Equal(padre.oidCaballo, nodoPadre.caballoArbol.oidCaballo)
			Dim nodo As NodoArbolGenealogico = Buscar(Of NodoArbolGenealogico)(frm, "UCAbuelaP")
			' The sire was saved with no mother, so his mother's tile starts empty.
			Assert.Null(nodo.caballoArbol)
			AlAbrirse(Of frmSeleccCaballo)(Sub(d)
											   Dim lista As ListView = Buscar(Of ListView)(d, "lvCaballos")
											   ' The first row of the picker is chosen. Abuela is
											   ' the only mare in this database.
											   lista.Items(0).Selected = True
											   Clic(d, "btnAceptar")
										   End Sub)
			Clic(nodo, "btnSeleccionar")
			SinFallos()
			Assert.Equal(abuela.oidCaballo, nodo.caballoArbol.oidCaballo)
		End Using
		' Choosing her in the tree is saved as the sire's Madre in the database, not only shown in
		' the tile.
		Assert.Equal(abuela.oidCaballo, Leer(padre.oidCaballo).Madre.oidCaballo)
	End Sub

	<Fact>
	Public Sub FamilyLists_OffspringAndEachKindOfSibling()
		Preparar()
		Dim padre As CCaballo = NuevoCaballo("Semental", "Macho")
		Dim madre As CCaballo = NuevoCaballo("Madre", "Hembra")
		Dim otra As CCaballo = NuevoCaballo("Otra", "Hembra")
		Dim potro As CCaballo = Hijo("Uno", padre, madre)
		Hijo("Entero", padre, madre)
		Hijo("Medio", padre, otra)
		' Semental has three offspring: Uno, Entero and Medio. For Uno, the default list has two
		' siblings (Entero and Medio). Full siblings leave only Entero. Maternal siblings also
		' leave only Entero, since Medio's dam is Otra.
		Using hijos As New frmListaHijos(padre)
			hijos.Show()
			Assert.Equal(3, Buscar(Of ListView)(hijos, "ListaHijos").Items.Count)
		End Using
		Using frm As New frmListaHermanos(Leer(potro.oidCaballo))
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListaHijos")
			Assert.Equal(2, lista.Items.Count)
			Buscar(Of RadioButton)(frm, "radioHermanoEntero").Checked = True
			Assert.Equal(1, lista.Items.Count)
			Assert.Equal("Entero", lista.Items(0).Text)
			Buscar(Of RadioButton)(frm, "radioHermanoMaterno").Checked = True
			Assert.Equal(1, lista.Items.Count)
		End Using
	End Sub

	<Fact>
	Public Sub PrintPedigree_PreviewsOnTheInstalledPrinter()
		Preparar()
		Assert.True(PrinterSettings.InstalledPrinters.Count > 0, "no printer: run scripts/printer.sh")
		Dim col As New Collection
		col.Add(New PrintingHorse(Hijo("Hoja", NuevoCaballo("Impreso", "Macho"), Nothing)))
		' Preview of a one-page pedigree whose sire is "Impreso". The test fails at once when no
		' printer is installed.
		Dim doc As PrintDocument = New PrintingLogic(PrintingLogic.TipoImpresion.ArbolGenealogico, col).PrintingDocument
		' As frmArbolGen.btnImprimirArbol_Click sets it up before the preview.
		Using dialogo As New PageSetupDialog()
			dialogo.Document = doc
			dialogo.PageSettings.Landscape = True
		End Using
		' PreviewPrintController renders the pages in memory, so Print sends nothing to the queue.
		' The first page's PhysicalSize being wider than tall shows that landscape was kept.
		Dim vista As New PreviewPrintController
		doc.PrintController = vista
		doc.Print()
		Dim pagina As Size = vista.GetPreviewPageInfo()(0).PhysicalSize
		Assert.True(pagina.Width > pagina.Height)
	End Sub

	''' <summary>Clicks Buscar and waits for the search to end.</summary>
	Private Shared Sub BuscarYEsperar(ByVal frm As frmBuscador)
		Clic(frm, "btnBuscar")
		' The wait is bounded at 10 seconds. If a search never ends, the caller's asserts run on
		' whatever is listed by then.
		Dim hasta As Date = Date.Now.AddSeconds(10)
		Do Until Buscar(Of Control)(frm, "btnBuscar").Enabled OrElse Date.Now > hasta
			Application.DoEvents()
		Loop
	End Sub

	<Fact>
	Public Sub Search_AfterClearingTheFields_ListsEveryHorseAgain()
		Preparar()
		Dim categoria As New Categoria
		categoria.Nombre = "Potranca"
		Assert.True(categoria.CrearActualizarRegistro())
		Dim activo As CCaballo = NuevoCaballo("Activo", "Macho")
		activo.EstaActivo = True
		Assert.True(activo.CrearActualizarRegistro())
		NuevoCaballo("Inactivo", "Macho")
		Using frm As New frmBuscador()
			frm.Show()
			' Filtering on inactive horses of the "Potranca" category lists nothing. After
			' btnLimpiarCampos, a search with no filters lists both horses again.
			Buscar(Of ComboBox)(frm, "ComboActivo").SelectedValue = "No"
			Buscar(Of ComboBox)(frm, "ComboCategoria").SelectedIndex = 1
			BuscarYEsperar(frm)
			Assert.Empty(Buscar(Of ListView)(frm, "ListaCaballos").Items)
			Clic(frm, "btnLimpiarCampos")
			BuscarYEsperar(frm)
			Assert.Equal(2, Buscar(Of ListView)(frm, "ListaCaballos").Items.Count)
		End Using
	End Sub

	<Fact>
	Public Sub SearchOptions_APregnancyPickedAfterASex_StaysPicked()
		Preparar()
		Using frm As New frmBuscador()
			frm.Show()
			Dim sexo As ComboBox = Buscar(Of ComboBox)(frm, "cbSexo")
			Dim preñadas As ComboBox = Buscar(Of ComboBox)(frm, "ComboPreñadas")
			' The sex is set first. Picking a pregnancy afterwards must keep "Si" and leave the
			' sex combo disabled.
			sexo.SelectedValue = "Hembra"
			preñadas.SelectedValue = "Si"
			Assert.Equal("Si", preñadas.SelectedValue)
			Assert.False(sexo.Enabled)
		End Using
	End Sub

	<Fact>
	Public Sub Search_ChangesTheWindowOnItsOwnThreadOnly()
		Preparar()
		NuevoCaballo("Uno", "Macho")
		Using frm As New frmBuscador()
			frm.Show()
			Dim hilos As New List(Of Integer)
			' Each text change of Label7 and each enable change of btnBuscar records its thread.
			' Every record must be the test's own thread, even though the search ends on its own.
			Dim anotar As EventHandler = Sub(s, e) hilos.Add(Threading.Thread.CurrentThread.ManagedThreadId)
			AddHandler Buscar(Of Control)(frm, "Label7").TextChanged, anotar
			AddHandler Buscar(Of Control)(frm, "btnBuscar").EnabledChanged, anotar
			BuscarYEsperar(frm)
			Assert.NotEmpty(hilos)
			Assert.All(hilos, Sub(h) Assert.Equal(Threading.Thread.CurrentThread.ManagedThreadId, h))
		End Using
	End Sub

	<Fact>
	Public Sub Search_ByANameWithAnApostrophe_FindsTheHorse()
		Preparar()
		NuevoCaballo("O'Neil", "Macho")
		Using frm As New frmBuscador()
			frm.Show()
			' Part of a name with an apostrophe is searched, and it must still find "O'Neil".
			Buscar(Of TextBox)(frm, "tbNombre").Text = "O'Ne"
			BuscarYEsperar(frm)
			Assert.Equal({"O'Neil"}, Textos(Buscar(Of ListView)(frm, "ListaCaballos"), 0))
		End Using
	End Sub

End Class
