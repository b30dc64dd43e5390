Imports CommonUI
Imports DorriNor
Imports GalriRel

''' <summary>
''' The reproduction tabs of frmReproduccion and the stables and paddocks, driven through
''' their windows' own handlers on a database made from the schema.
''' </summary>
Public Class JobsReproductionStablesTests

	''' <summary>
	''' Builds a filter holding a single equality condition on one field; the queries below use it
	''' to fetch the records of one horse, box or service.
	''' </summary>
	Private Shared Function Filtro(ByVal campo As String, ByVal valor As Object) As MGFiltro
		Dim f As New MGFiltro
		f.agregarCondicion(campo, MGFiltro.Operador.Igual, valor)
		Return f
	End Function

	''' <summary>Designs a stable through frmABMEstablos, as the user does before opening the stable map.</summary>
	Private Shared Function NuevoEstablo(ByVal nombre As String, ByVal boxes As Integer) As Integer
		Using frm As New frmABMEstablos()
			frm.Show()
			Clic(frm, "btnNuevo")
			Buscar(Of TextBox)(frm, "txbNombre").Text = nombre
			Buscar(Of NumericUpDown)(frm, "numCantHileras").Value = 1
			Buscar(Of NumericUpDown)(frm, "numCant1").Value = boxes
			Clic(frm, "btnGuardar")
		End Using
		' Nothing is passed as the filter, so every stable is listed and the first one with the
		' same name gives the id.
		For Each r As DataRow In Establo.GetEstablosCombo(Nothing).Rows
			If CStr(r("Nombre")) = nombre Then Return CInt(r("idEstablo"))
		Next
		Throw New Exception("stable not saved")
	End Function

	<Fact>
	Public Sub Service_AddedFromTheMaresTab_IsListed_AndConfirmsPregnancy()
		Preparar()
		Dim yegua As CCaballo = NuevoCaballo("Yegua", "Hembra")
		NuevoCaballo("Padrillo", "Macho")
		Using frm As New frmReproduccion(yegua)
			frm.Show()
			Dim uc As ucServicios = Buscar(Of ucServicios)(frm, "UcServicios1")
			' The handlers are registered before the click that opens each window: the stallion
			' picker's handler is set up inside the service dialog's handler, just before
			' btnSeleccionarPadrillo is clicked.
			AlAbrirse(Of frmIngresarServicio)(Sub(d)
												  AlAbrirse(Of frmSeleccCaballo)(Sub(s)
																				   Buscar(Of ListView)(s, "lvCaballos").Items(0).Selected = True
																				   Clic(s, "btnAceptar")
																			   End Sub)
												  Clic(d, "btnSeleccionarPadrillo")
												  ' Index 2 of the type combo is what the stored
												  ' service later reports as Tipo 2.
												  Buscar(Of ComboBox)(d, "cbTipoServicio").SelectedIndex = 2
												  Buscar(Of CheckBox)(d, "CheckConfirmacion").Checked = True
												  ' The Cancel answer is set up before the save click,
												  ' so any prompt the save raises is answered without
												  ' blocking the test.
												  Responder(DialogResult.Cancel)
												  Clic(d, "btnIngresarServicio")
											  End Sub)
			Clic(uc, "btnAgregarServicio")
			SinFallos()
			Dim lista As ListView = Buscar(Of ListView)(uc, "lvServicios")
			Assert.Equal(1, lista.Items.Count)
			Assert.Equal("Padrillo", lista.Items(0).Text)
		End Using
		' The service is fetched again from the store rather than read from the window, so the
		' assertions check what was persisted.
		Dim servicio As CServicio = CType(CServicio.GetServicios(Filtro("OidYegua", yegua.oidCaballo))(1), CServicio)
		Assert.Equal(2, servicio.Tipo)
		' The mare is reread so that the pregnancy set by the ticked confirmation box is seen in
		' the stored record.
		yegua.LeerRegistro()
		Assert.True(yegua.EstaPreñada)
	End Sub

	<Fact>
	Public Sub Service_IsRefused_WithoutStallion_OrType()
		Preparar()
		Dim yegua As CCaballo = NuevoCaballo("Yegua", "Hembra")
		Using d As New frmIngresarServicio(yegua)
			d.Show()
			' The first attempt has neither a stallion nor a type. DoEvents lets pending window
			' messages run before SinFallos is checked.
			Responder(DialogResult.Cancel)
			Clic(d, "btnIngresarServicio")
			Application.DoEvents()
			SinFallos()
		End Using
		Using d As New frmIngresarServicio(yegua)
			d.Show()
			' The picker closes without a selection, so this attempt has a stallion button click
			' but no stallion. The dialog must not end with OK.
			AlAbrirse(Of frmSeleccCaballo)(Sub(s) s.Close())
			Clic(d, "btnSeleccionarPadrillo")
			Responder(DialogResult.Cancel)
			Clic(d, "btnIngresarServicio")
			Assert.NotEqual(DialogResult.OK, d.DialogResult)
		End Using
		' Neither refused attempt may leave a service row for the mare.
		Assert.Equal(0, CServicio.GetServicios(Filtro("OidYegua", yegua.oidCaballo)).Count)
	End Sub

	<Fact>
	Public Sub Service_FoalChosenThenRemoved_IsStoredThenCleared()
		Preparar()
		Dim yegua As CCaballo = NuevoCaballo("Yegua", "Hembra")
		Dim padrillo As CCaballo = NuevoCaballo("Padrillo", "Macho")
		Dim potranca As CCaballo = NuevoCaballo("Potranca", "Hembra")
		' The foal gets this mare and stallion as parents and is saved, so it exists in the store
		' before the service dialog is opened.
		potranca.Madre = yegua
		potranca.Padre = padrillo
		Assert.True(potranca.CrearActualizarRegistro())
		Using d As New frmIngresarServicio(yegua)
			d.Show()
			' The same handler answers both pickers by taking the first list item. The assertion
			' on IdProducto shows that the product picker returned the foal.
			For Each boton As String In {"btnSeleccionarPadrillo", "btnSeleccionarProducto"}
				AlAbrirse(Of frmSeleccCaballo)(Sub(s)
												   Buscar(Of ListView)(s, "lvCaballos").Items(0).Selected = True
												   Clic(s, "btnAceptar")
											   End Sub)
				Clic(d, boton)
			Next
			Buscar(Of ComboBox)(d, "cbTipoServicio").SelectedIndex = 1
			Clic(d, "btnIngresarServicio")
		End Using
		Dim servicio As CServicio = CType(CServicio.GetServicios(Filtro("OidYegua", yegua.oidCaballo))(1), CServicio)
		Assert.Equal(potranca.oidCaballo, servicio.IdProducto)
		Using d As New frmIngresarServicio(servicio)
			d.Show()
			Assert.Equal("Potranca", Buscar(Of Label)(d, "lblProducto").Text)
			Dim quitar As LinkLabel = Buscar(Of LinkLabel)(d, "lnkQuitarProducto")
			' OnLinkClicked is protected, so it is invoked by reflection with the control's first
			' link. This raises LinkClicked as a user click on "remove product" would.
			GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(quitar, New Object() {New LinkLabelLinkClickedEventArgs(quitar.Links(0))})
			Clic(d, "btnIngresarServicio")
		End Using
		servicio = CType(CServicio.GetServicios(Filtro("OidYegua", yegua.oidCaballo))(1), CServicio)
		' Once the product is removed and the service saved again, the stored IdProducto is the
		' text "Indefinido" instead of the foal's id.
		Assert.Equal("Indefinido", servicio.IdProducto)
	End Sub

	<Fact>
	Public Sub WaitingListEntry_IsListed_AndTheDoneFilterHidesIt()
		Preparar()
		Dim padrillo As CCaballo = NuevoCaballo("Padrillo", "Macho")
		Using frm As New frmReproduccion(padrillo)
			frm.Show()
			Dim uc As ucListaDeEsperaReproductor = Buscar(Of ucListaDeEsperaReproductor)(frm, "UcListaDeEsperaReproductor1")
			AlAbrirse(Of frmAgregarModificarEntradaListaEspera)(Sub(d)
																	Buscar(Of TextBox)(d, "txtCliente").Text = "Cliente"
																	Buscar(Of ComboBox)(d, "cbTipoServicio").SelectedIndex = 1
																	Clic(d, "btnAceptar")
																End Sub)
			Clic(uc, "btnNuevaEntrada")
			SinFallos()
			Dim lista As ListView = Buscar(Of ListView)(uc, "lvListaEspera")
			Assert.Equal(1, lista.Items.Count)
			' Column 3 of the waiting list holds the client name typed in the dialog.
			Assert.Equal("Cliente", lista.Items(0).SubItems(3).Text)
			' A new entry is still pending, so the "done" filter empties the list and switching
			' back to pending shows it again. This proves the radio buttons reload the list.
			Buscar(Of RadioButton)(uc, "rbListas").Checked = True
			Assert.Equal(0, lista.Items.Count)
			Buscar(Of RadioButton)(uc, "rbPendientes").Checked = True
			Assert.Equal(1, lista.Items.Count)
		End Using
		Dim e As EsperaReproductor = CType(EsperaReproductor.GetListaDeEspera(Filtro("oidC", padrillo.oidCaballo))(1), EsperaReproductor)
		Assert.Equal(1, e.TipoDeServicio)
		Assert.True(e.EnEspera)
	End Sub

	<Fact>
	Public Sub MareCheck_IsListed_AndPregnantExcludesTheOtherFlags()
		Preparar()
		Dim yegua As CCaballo = NuevoCaballo("Yegua", "Hembra")
		Using frm As New frmReproduccion(yegua)
			frm.Show()
			Dim uc As ucControlReproductivo = Buscar(Of ucControlReproductivo)(frm, "UcControlReproductivo1")
			AlAbrirse(Of frmAgregarModificarControlReproductivo)(Sub(d)
																	 Buscar(Of TextBox)(d, "txtVeterinario").Text = "Vet"
																	 ' All four status boxes are ticked in this order.
																	 ' The stored record keeps only StatusVacia, the last
																	 ' one ticked, with the other three false.
																	 Buscar(Of CheckBox)(d, "checkFoliculo").Checked = True
																	 Buscar(Of CheckBox)(d, "checkOvulo").Checked = True
																	 Buscar(Of CheckBox)(d, "checkPreñada").Checked = True
																	 Buscar(Of CheckBox)(d, "checkVacia").Checked = True
																	 Clic(d, "btnAceptar")
																 End Sub)
			Clic(uc, "btnNuevaEntrada")
			SinFallos()
			Dim lista As ListView = Buscar(Of ListView)(uc, "lvRevisiones")
			Assert.Equal(1, lista.Items.Count)
			' Column 5 of the check list holds the vet's name.
			Assert.Equal("Vet", lista.Items(0).SubItems(5).Text)
		End Using
		Dim c As ControlReproductivo = CType(ControlReproductivo.GetControlesReproductivos(Filtro("oidC", yegua.oidCaballo))(1), ControlReproductivo)
		Assert.True(c.StatusVacia)
		Assert.False(c.StatusPreñada Or c.StatusFoliculo Or c.StatusOvulo)
	End Sub

	<Fact>
	Public Sub Collection_MakesItsStraws_AndAnEditAddsOnlyTheNewOnes()
		Preparar()
		Dim padrillo As CCaballo = NuevoCaballo("Padrillo", "Macho")
		Using frm As New frmReproduccion(padrillo)
			frm.Show()
			Dim tabs As TabControl = Buscar(Of TabControl)(frm, "TabControlReproduccion")
			' The stallion tab is selected before its collections control is used.
			tabs.SelectedTab = tabs.TabPages("TabPageReproductor")
			Dim uc As ucColectasReproductor = Buscar(Of ucColectasReproductor)(frm, "UcColectasReproductor1")
			AlAbrirse(Of frmAgregarModificarColecta)(Sub(d)
														 ' Three straws in the new collection give three rows
														 ' in the straw list.
														 Buscar(Of NumericUpDown)(d, "nudPajuelas").Value = 3
														 Clic(d, "btnAceptar")
													 End Sub)
			Clic(uc, "btnNuevaColecta")
			SinFallos()
			Dim pajillas As ListView = Buscar(Of ListView)(uc, "lvPajillas")
			Assert.Equal(3, pajillas.Items.Count)
			AlAbrirse(Of frmAgregarModificarColecta)(Sub(d)
														 ' Raising the count from 3 to 5 on the same
														 ' collection leaves one collection and five straws,
														 ' the last one numbered "5". Only straws 4 and 5 are
														 ' added, not a second set.
														 Buscar(Of NumericUpDown)(d, "nudPajuelas").Value = 5
														 Clic(d, "btnAceptar")
													 End Sub)
			Clic(uc, "btnModificarColecta")
			SinFallos()
			Assert.Equal(1, Buscar(Of ListView)(uc, "lvColectas").Items.Count)
			Assert.Equal(5, pajillas.Items.Count)
			Assert.Equal("5", pajillas.Items(4).Text)
		End Using
	End Sub

	<Fact>
	Public Sub StableMap_ShowsEveryBox_AndAHorsePutInABoxIsSaved()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Huesped", "Macho")
		NuevoEstablo("Establo", 3)
		Using frm As New frmEstablos()
			frm.Show()
			' One node control is drawn per box: 3 boxes give 3 nodes.
			Dim nodos As Control.ControlCollection = Buscar(Of Panel)(frm, "pnlContenedor").Controls
			Assert.Equal(3, nodos.Count)
			' Nodes follow box order from 1, so the node at index 1 is box 2, and the horse is
			' expected to be stored in box 2.
			Dim nodo As NodoEstablo = CType(nodos(1), NodoEstablo)
			Assert.Equal(2, nodo.NumeroDeCaballeriza)
			AlAbrirse(Of frmSeleccCaballo)(Sub(s)
											   Buscar(Of ListView)(s, "lvCaballos").Items(0).Selected = True
											   Clic(s, "btnAceptar")
										   End Sub)
			' OnClick is protected on PictureBox, so the add icon is clicked through reflection;
			' the picker handler above chooses the horse.
			Buscar(Of PictureBox)(nodo, "pictAdd").GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Buscar(Of PictureBox)(nodo, "pictAdd"), {EventArgs.Empty})
			SinFallos()
		End Using
		Dim boxes As Collection = Caballeriza.GetCaballerizas(Filtro("oidCaballo", caballo.oidCaballo))
		Assert.Equal(1, boxes.Count)
		Assert.Equal(2, CType(boxes(1), Caballeriza).NumeroDeBox)
	End Sub

	''' <summary>The one box of a new stable, holding the horse.</summary>
	Private Shared Function BoxCon(ByVal caballo As CCaballo) As Caballeriza
		NuevoEstablo("Establo", 1)
		' GetCaballerizas returns a Collection, whose items are numbered from 1.
		Dim box As Caballeriza = CType(Caballeriza.GetCaballerizas(Nothing)(1), Caballeriza)
		box.oidCaballo = caballo.oidCaballo
		box.CrearActualizarRegistro()
		Return box
	End Function

	''' <summary>
	''' Raises a control's Click by invoking its protected OnClick through reflection. PictureBox
	''' and the map nodes are clicked this way.
	''' </summary>
	Private Shared Sub ClicEn(ByVal control As Control)
		control.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
	End Sub

	<Fact>
	Public Sub BoxMarkedForAnotherUse_KeepsItsName()
		Preparar()
		NuevoEstablo("Establo", 1)
		Using frm As New frmEstablos()
			frm.Show()
			Dim nodo As NodoEstablo = CType(Buscar(Of Panel)(frm, "pnlContenedor").Controls(0), NodoEstablo)
			AlAbrirse(Of frmNombreOtraFuncion)(Sub(d)
												   Buscar(Of RadioButton)(d, "RadioButton1").Checked = True
												   Buscar(Of TextBox)(d, "txtNombreOtraFuncion").Text = "Monturas"
												   Clic(d, "btnGuardar")
											   End Sub)
			ClicEn(Buscar(Of PictureBox)(nodo, "picConfig"))
			SinFallos()
			' The box is reread by the id of the node's current box, so the name checked is the
			' one saved by frmNombreOtraFuncion.
			Dim box As Caballeriza = CType(Caballeriza.GetCaballerizas(Filtro("idCaballeriza", CInt(nodo.CaballerizaActual.oid)))(1), Caballeriza)
			Assert.True(box.TieneOtraFuncion)
			Assert.Equal("Monturas", box.NombreOtraFuncion)
		End Using
	End Sub

	<Fact>
	Public Sub BoxMarkedForAnotherUse_LosesItWhenAHorseGoesIn()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Huesped", "Macho")
		NuevoEstablo("Establo", 1)
		Dim box As Caballeriza = CType(Caballeriza.GetCaballerizas(Nothing)(1), Caballeriza)
		' The box is stored as used for something else before the map opens, so placing a horse
		' must clear that use.
		box.TieneOtraFuncion = True
		box.NombreOtraFuncion = "Monturas"
		box.CrearActualizarRegistro()
		Using frm As New frmEstablos()
			frm.Show()
			Dim nodo As NodoEstablo = CType(Buscar(Of Panel)(frm, "pnlContenedor").Controls(0), NodoEstablo)
			AlAbrirse(Of frmSeleccCaballo)(Sub(s)
											   Buscar(Of ListView)(s, "lvCaballos").Items(0).Selected = True
											   Clic(s, "btnAceptar")
										   End Sub)
			ClicEn(Buscar(Of PictureBox)(nodo, "pictAdd"))
			SinFallos()
		End Using
		box = CType(Caballeriza.GetCaballerizas(Filtro("oidCaballo", caballo.oidCaballo))(1), Caballeriza)
		Assert.False(box.TieneOtraFuncion)
		' After a horse goes in, the flag is false and the stored name is the empty string.
		Assert.Equal("", box.NombreOtraFuncion)
	End Sub

	<Fact>
	Public Sub BoxDetail_SavesItsData_AndEmptyingTheBoxRedrawsTheMap()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Huesped", "Hembra")
		Dim box As Caballeriza = BoxCon(caballo)
		Using frm As New frmEstablos()
			frm.Show()
			Dim nodo As NodoEstablo = CType(Buscar(Of Panel)(frm, "pnlContenedor").Controls(0), NodoEstablo)
			' Inside the detail window the data is saved first. A handler answering Yes is
			' registered before emptying, so the emptying confirmation is accepted.
			AlAbrirse(Of frmDetalleBox)(Sub(d)
											Buscar(Of TextBox)(d, "txbResponsable").Text = "Capataz"
											Responder(DialogResult.Cancel)
											Clic(d, "btnGuardarDatos")
											AlAbrirse(Of InfoMessage)(Sub(m)
																		  m.DialogResult = DialogResult.Yes
																		  m.Close()
																	  End Sub)
											Clic(d, "btnVaciarBox")
										End Sub)
			' Clicking a node that holds a horse opens its detail window.
			ClicEn(nodo)
			SinFallos()
			' The first node is read again from the panel, not through the old reference. Its box
			' now holds no horse, which shows the map was redrawn after emptying.
			Assert.Null(CType(Buscar(Of Panel)(frm, "pnlContenedor").Controls(0), NodoEstablo).CaballerizaActual.oidCaballo)
		End Using
		Assert.Equal(0, Caballeriza.GetCaballerizas(Filtro("oidCaballo", caballo.oidCaballo)).Count)
	End Sub

	<Fact>
	Public Sub BoxDetail_AfterAddingADiet_SavesTheHorsesDiet()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Huesped", "Macho")
		Dim box As Caballeriza = BoxCon(caballo)
		Dim dieta As New Alimentacion()
		dieta.Nombre = "Engorde"
		dieta.CrearActualizarRegistro()
		' The diet is assigned directly, and the diet window is then closed without changes.
		' Saving the box must keep the assignment and not clear it.
		caballo.AsignarAlimentacion(CInt(dieta.oid))
		Using d As New frmDetalleBox(box, 1)
			d.Show()
			AlAbrirse(Of frmAlimentacion)(Sub(a) a.Close())
			Clic(d, "btnAgregarAlimentacion")
			Responder(DialogResult.Cancel)
			Clic(d, "btnGuardarDatos")
			SinFallos()
		End Using
		Assert.Equal(CInt(dieta.oid), caballo.GetIDAlimentacion())
	End Sub

	<Fact>
	Public Sub Paddock_IsCreated_ButNotWithoutAName_NorTwice()
		Preparar()
		Using frm As New frmPotreros()
			frm.Show()
			' Three tries: an empty name is refused, the first "Potrero" is created and the second
			' is refused as a duplicate.
			For Each nombre As String In {"", "Potrero", "Potrero"}
				AlAbrirse(Of frmCrearPotrero)(Sub(d)
												  Buscar(Of TextBox)(d, "txtNombre").Text = nombre
												  ' Cancel is set up only where a refusal is expected:
												  ' an empty name, or when a paddock already exists.
												  If nombre = "" OrElse Potrero.GetPotreros(New MGFiltro).Count > 0 Then Responder(DialogResult.Cancel)
												  Clic(d, "btnAceptar")
												  ' A refused dialog may stay open, so it is closed
												  ' here to let the next try open a new one.
												  If d.Visible Then d.Close()
											  End Sub)
				Clic(frm, "btnAgregarPotrero")
				SinFallos()
			Next
			Dim nodos As Control.ControlCollection = Buscar(Of Panel)(frm, "pnlPotreros").Controls
			Assert.Equal(1, nodos.Count)
			Assert.IsType(Of NodoPotrero)(nodos(0))
		End Using
		Assert.Equal(1, Potrero.GetPotreros(New MGFiltro).Count)
	End Sub

	<Fact>
	Public Sub PaddockTopography_IsSaved_AndReadBackInTheEditAndDetailWindows()
		Preparar()
		Using frm As New frmPotreros()
			frm.Show()
			AlAbrirse(Of frmCrearPotrero)(Sub(d)
											  Buscar(Of TextBox)(d, "txtNombre").Text = "Potrero"
											  Buscar(Of TextBox)(d, "txtTopografia").Text = "Ondulada"
											  Clic(d, "btnAceptar")
										  End Sub)
			Clic(frm, "btnAgregarPotrero")
			SinFallos()
			Dim nodo As Control = Buscar(Of Panel)(frm, "pnlPotreros").Controls(0)
			' The paddock node is clicked before the edit button is used, as a user would select
			' it first.
			ClicEn(nodo)
			Dim leida As String = Nothing
			AlAbrirse(Of frmCrearPotrero)(Sub(d)
											  ' The edit window's topography is captured before it
											  ' is changed, to check that "Ondulada" was read
											  ' back.
											  leida = Buscar(Of TextBox)(d, "txtTopografia").Text
											  Buscar(Of TextBox)(d, "txtTopografia").Text = "Llana"
											  Clic(d, "btnAceptar")
										  End Sub)
			Clic(frm, "btnModificarPotrero")
			SinFallos()
			Assert.Equal("Ondulada", leida)
			' The node is fetched again from the panel after the edit, and is then double-clicked
			' through the protected OnDoubleClick to open the detail window.
			nodo = Buscar(Of Panel)(frm, "pnlPotreros").Controls(0)
			AlAbrirse(Of frmDetallePotrero)(Sub(d)
												leida = Buscar(Of Label)(d, "lblTopologia").Text
												Clic(d, "btnVolver")
											End Sub)
			nodo.GetType().GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(nodo, {EventArgs.Empty})
			SinFallos()
			Assert.Equal("Llana", leida)
		End Using
		Assert.Equal("Llana", CType(Potrero.GetPotreros(New MGFiltro)(1), Potrero).Topografia)
	End Sub

	''' <summary>A paddock saved with its surface, as the store gives it back (with its id).</summary>
	Private Shared Function NuevoPotrero(ByVal superficie As Double) As Potrero
		Dim p As New Potrero
		p.Nombre = "Potrero"
		p.Superficie = superficie
		Assert.True(p.CrearActualizarRegistro())
		Return CType(Potrero.GetPotreros(New MGFiltro)(1), Potrero)
	End Function

	<Fact>
	Public Sub PaddockDetail_ListsTheHorsePutInIt()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Pastor", "Macho")
		Dim p As Potrero = NuevoPotrero(4)
		Using d As New frmDetallePotrero(p)
			d.Show()
			AlAbrirse(Of frmSeleccCaballo)(Sub(s)
											   Buscar(Of ListView)(s, "lvCaballos").Items(0).Selected = True
											   ' The add-to-paddock dialog's handler is registered
											   ' inside the picker's handler, before btnAceptar,
											   ' which is the click that opens it.
											   AlAbrirse(Of frmAgregarCaballoAPotrero)(Sub(a) Clic(a, "btnAgregar"))
											   Clic(s, "btnAceptar")
										   End Sub)
			Clic(d, "btnAgregarCaballo")
			SinFallos()
			Dim lista As ListView = Buscar(Of ListView)(d, "lvCaballos")
			Assert.Equal(1, lista.Items.Count)
			Assert.Equal("Pastor", lista.Items(0).Text)
			' One horse on a surface of 4 gives 1 / 4 = 0.25 animals per hectare. The comma is
			' replaced so the check also holds where the culture uses a decimal comma.
			Assert.Equal("0.25", Buscar(Of Label)(d, "lblAnimalesXHa").Text.Replace(",", "."))
		End Using
		Assert.Equal(p.idPotrero, Potrero.GetPotreroDelCaballo(caballo.oidCaballo).idPotrero)
	End Sub

	<Fact>
	Public Sub PaddockDetail_CancelInTheHorseDialog_AddsNoHorse()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Pastor", "Macho")
		' A surface of 0 is enough here because only the horse list is checked.
		Dim p As Potrero = NuevoPotrero(0)
		Using d As New frmDetallePotrero(p)
			d.Show()
			AlAbrirse(Of frmSeleccCaballo)(Sub(s)
											   Buscar(Of ListView)(s, "lvCaballos").Items(0).Selected = True
											   AlAbrirse(Of frmAgregarCaballoAPotrero)(Sub(a) Clic(a, "btnCancelar"))
											   Clic(s, "btnAceptar")
										   End Sub)
			Clic(d, "btnAgregarCaballo")
			SinFallos()
			Assert.Equal(0, Buscar(Of ListView)(d, "lvCaballos").Items.Count)
		End Using
		' After Cancel the horse is in no paddock, so the lookup gives Nothing.
		Assert.Null(Potrero.GetPotreroDelCaballo(caballo.oidCaballo))
	End Sub

	<Fact>
	Public Sub PaddockDetail_ConfirmPregnancyMenu_FlipsTheSelectedMare()
		Preparar()
		Dim yegua As CCaballo = NuevoCaballo("Pastora", "Hembra")
		Dim p As Potrero = NuevoPotrero(0)
		' The mare is put in the paddock directly, with today's date and an empty note, so only
		' the menu path is exercised.
		Assert.True(Potrero.AgregarCaballo(p.idPotrero, yegua.oidCaballo, Date.Today, ""))
		Using d As New frmDetallePotrero(p)
			d.Show()
			Dim lista As ListView = Buscar(Of ListView)(d, "lvCaballos")
			lista.Items(0).Selected = True
			AlAbrirse(Of frmComfirmacionPreñez)(Sub(c) Clic(c, "btnSi"))
			' The menu item is a non-public property, so it is read by reflection and clicked with
			' MenuItem.PerformClick.
			CType(d.GetType().GetProperty("mnuConfirmarPreñez", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), MenuItem).PerformClick()
			SinFallos()
			' After the list refresh each item's Tag is still a DataRow.
			Assert.IsType(Of DataRow)(lista.Items(0).Tag)
		End Using
		Dim leida As New CCaballo(yegua.oidCaballo)
		leida.LeerRegistro()
		Assert.True(leida.EstaPreñada)
		' The name is checked as well, so confirming the pregnancy must not overwrite the mare's
		' other fields.
		Assert.Equal("Pastora", leida.Nombre)
	End Sub

	<Fact>
	Public Sub StableMap_HoverShowsTheAddAndConfigureIcons_OnTheEmptyBoxOnly()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Huesped", "Macho")
		NuevoEstablo("Establo", 2)
		' Of the two boxes, only the first one returned gets the horse, which leaves the other
		' empty.
		Dim box As Caballeriza = CType(Caballeriza.GetCaballerizas(Nothing)(1), Caballeriza)
		box.oidCaballo = caballo.oidCaballo
		box.CrearActualizarRegistro()
		Using frm As New frmEstablos()
			frm.Show()
			For Each nodo As NodoEstablo In Buscar(Of Panel)(frm, "pnlContenedor").Controls
				' OnMouseEnter is protected and is invoked by reflection to simulate the hover.
				' Both icons must show on the empty box and stay hidden on the occupied one.
				nodo.GetType().GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(nodo, {EventArgs.Empty})
				Dim vacio As Boolean = nodo.CaballerizaActual.oidCaballo Is Nothing
				Assert.Equal(vacio, Buscar(Of PictureBox)(nodo, "pictAdd").Visible)
				Assert.Equal(vacio, Buscar(Of PictureBox)(nodo, "picConfig").Visible)
			Next
		End Using
	End Sub

End Class
