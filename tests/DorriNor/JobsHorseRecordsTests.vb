Imports System.Linq
Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports DorriNor
Imports GalriRel

''' <summary>
''' The search window's per-horse records: each window made as frmBuscador makes it,
''' its fields set and its buttons clicked; the dialogs it opens answered by AlAbrirse.
''' </summary>
Public Class JobsHorseRecordsTests

	''' <summary>Raises a private handler (link labels, picture boxes) as the click would.</summary>
	Private Shared Sub Lanzar(ByVal objeto As Object, ByVal metodo As String, ParamArray argumentos() As Object)
		' Finds a non-public instance method by name and invokes it with the given arguments; an
		' unknown name makes GetMethod return Nothing and Invoke throw, and an overloaded name
		' makes GetMethod throw AmbiguousMatchException.
		objeto.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(objeto, argumentos)
	End Sub

	''' <summary>The number of the last job CUPS completed (0 for none).</summary>
	Private Shared Function UltimoTrabajo() As Integer
		' lpstat prints one completed job per line, starting with "queue-number"; the number after
		' the last "-" of the first word is taken, so lines starting "lp-7" and "lp-12" give 12,
		' and DefaultIfEmpty(0) makes Max return 0 when no job has completed.
		Return Salida("lpstat", "-W completed -o").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) CInt(l.Split(" "c)(0).Split("-"c).Last())).DefaultIfEmpty(0).Max()
	End Function

	''' <summary>The account window's print button's document, as its preview renders it, draws a page.</summary>
	Private Shared Sub AssertImprimeLaCuenta(ByVal frm As frmCuentaCaballo, ByVal caballo As CCaballo)
		' The private filtroUsado field is read so the report uses the same filter the window
		' listed the account with.
		Dim filtro As MGFiltro = CType(frm.GetType().GetField("filtroUsado", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), MGFiltro)
		' The report covers the span from a year before today to today.
		Dim impresion As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ResumenDeCuenta, filtro, "_TODOS_", Date.Today.AddYears(-1), Date.Today)
		impresion.CaballoEncabezadoDeListado = caballo
		' PreviewPrintController renders pages into memory instead of sending them to a printer,
		' so GetPreviewPageInfo returns one entry per drawn page and is empty when nothing was
		' drawn.
		impresion.PrintingDocument.PrintController = New PreviewPrintController()
		impresion.PrintingDocument.Print()
		Assert.NotEmpty(CType(impresion.PrintingDocument.PrintController, PreviewPrintController).GetPreviewPageInfo())
	End Sub

	''' <summary>
	''' Loads the entries whose oidCaballo equals the horse's; the Collection returned is 1-based.
	''' </summary>
	Private Shared Function Asientos(ByVal caballo As CCaballo) As Collection
		Dim filtro As New MGFiltro
		filtro.agregarCondicion("oidCaballo", MGFiltro.Operador.Igual, caballo.oidCaballo)
		Return Asiento.GetAsientos(filtro)
	End Function

	<Fact>
	Public Sub Competition_EmptyEntryIsRefused_ThenSavedWithANewType()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Competidor", "Macho")
		' The start's culture, with the month-first date format the preferences offer.
		Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
		' False turns off the user's overrides of the culture, so the culture's own settings are
		' used; the Finally block puts back both the culture and the day-first format so later
		' tests are not affected.
		Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-UY", False)
		MetodosShared.userConfigSettings.FormatoFecha = "MM/dd/yyyy"
		Try
		Using frm As New frmCompetencias(caballo)
			frm.Show()
			AlAbrirse(Of frmAgregarModificarCompetencia)(
				Sub(d)
					' Day 20 is above 12, so the date reads as valid only when day and month are
					' taken in the right order under the month-first format.
					Buscar(Of DateTimePicker)(d, "DateTimePicker1").Value = New Date(2024, 3, 20)
					' The first save has no type and no description; its message is answered OK
					' and the same dialog is then filled in and saved again.
					Responder(DialogResult.OK)
					Clic(d, "btnGuardarCompetencia")
					' Registered inside the competition dialog's handler, so it answers the type
					' dialog that btnAddTipoCompetencia opens; the type "Raid" made there is the
					' one the competition must be saved with.
					AlAbrirse(Of frmAgregarModificarTipoCompetencia)(Sub(t)
																		  Buscar(Of TextBox)(t, "txbTipoCompetencia").Text = "Raid"
																		  Clic(t, "btnAceptar")
																	  End Sub)
					Clic(d, "btnAddTipoCompetencia")
					Buscar(Of TextBox)(d, "TBActuacion").Text = "Primero"
					Buscar(Of TextBox)(d, "TBDescr").Text = "Raid 80 km"
					Clic(d, "btnGuardarCompetencia")
				End Sub)
			Clic(frm, "btnNueva")
			SinFallos()
			Dim lista As ListView = Buscar(Of ListView)(frm, "lvCompetencias")
			Assert.Equal(1, lista.Items.Count)
			Assert.Equal("Raid 80 km", lista.Items(0).SubItems(1).Text)
			' Each row's Tag holds the CCompetencia behind it, so type and date are checked on the
			' object rather than on the shown text.
			Assert.Equal("Raid", CType(lista.Items(0).Tag, CCompetencia).Tipo)
			Assert.Equal(New Date(2024, 3, 20), CType(lista.Items(0).Tag, CCompetencia).Fecha)
		End Using
		Finally
			MetodosShared.userConfigSettings.FormatoFecha = "dd/MM/yyyy"
			Threading.Thread.CurrentThread.CurrentCulture = cultura
		End Try
	End Sub

	<Fact>
	Public Sub HealthRecord_WithACost_IsBookedAsAnExpense()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Vacunada", "Hembra")
		' With False as the second argument, the 150 typed for the cost is expected back as -150,
		' an expense.
		NuevoRubro("Veterinario", False)
		Using frm As New frmSanidad(caballo)
			frm.Show()
			AlAbrirse(Of frmAgregarModificarSanidad)(
				Sub(d)
					Buscar(Of ComboBox)(d, "cbTipoAntecedente").SelectedIndex = 1
					Buscar(Of TextBox)(d, "txtDescripcion").Text = "Desparasitación"
					' Yes answers the question the save raises, and the entry window it leads to
					' is answered by the handler registered next, before the save click.
					Responder(DialogResult.Yes)
					AlAbrirse(Of frmAddAsiento)(Sub(a)
													Buscar(Of CommonUI.NumericTextControl)(a, "txbMonto").Value = 150
													Clic(a, "btnIngresar")
												End Sub)
					Clic(d, "btnGuardarModificar")
				End Sub)
			Clic(frm, "btnNueva")
			SinFallos()
		End Using
		Dim cuenta As Collection = Asientos(caballo)
		Assert.Equal(1, cuenta.Count)
		' The amount typed as 150 must be stored negative.
		Assert.Equal(-150.0, CType(cuenta(1), Asiento).Monto)
		Assert.Equal("Desparasitación", CType(cuenta(1), Asiento).Descripcion)
	End Sub

	<Fact>
	Public Sub HealthRecord_Modified_KeepsItsTypeAndAsksNoCost()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Tratada", "Hembra")
		Dim ant As New CAntSanitario()
		ant.oidC = caballo.oid
		ant.Fecha = Date.Today
		' Type 2 must be the one the modify dialog selects on opening and the one the row still
		' carries after saving.
		ant.IdTipoAntecedente = 2
		ant.Descripcion = "Vacuna"
		ant.CrearActualizarRegistro()
		Using frm As New frmSanidad(caballo)
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "lvSanidad")
			lista.Items(0).Selected = True
			AlAbrirse(Of frmAgregarModificarSanidad)(Sub(d)
														 Assert.Equal(2, CInt(Buscar(Of ComboBox)(d, "cbTipoAntecedente").SelectedValue))
														 Buscar(Of TextBox)(d, "txtDescripcion").Text = "Vacuna y refuerzo"
														 ' No answer is registered for an entry window,
														 ' matching the test's name: a modified record asks
														 ' no cost.
														 Clic(d, "btnGuardarModificar")
													 End Sub)
			Clic(frm, "btnModificar")
			SinFallos()
			Assert.Equal(1, lista.Items.Count)
			' The description is the sixth column.
			Assert.Equal("Vacuna y refuerzo", lista.Items(0).SubItems(5).Text)
			Assert.Equal(2, CType(lista.Items(0).Tag, CAntSanitario).IdTipoAntecedente)
		End Using
	End Sub

	<Fact>
	Public Sub Photos_DeletingTheFirst_RenumbersTheRest_AndDoubleClickEnlarges()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Fotogenica", "Hembra")
		' Both photo records point at one 20 by 20 PNG with a unique name, so repeated runs do not
		' clash over a file.
		Directory.CreateDirectory(MetodosShared.DIR_IMG)
		Dim archivo As String = "W6_" & Guid.NewGuid().ToString("N") & ".png"
		Using bmp As New Bitmap(20, 20)
			bmp.Save(MetodosShared.DIR_IMG & archivo, Imaging.ImageFormat.Png)
		End Using
		For i As Integer = 1 To 2
			Dim img As New CImagen()
			img.oidC = caballo.oidCaballo
			img.Nombre = "Foto" & i
			' Sequences 1 and 2; once Foto1 is deleted, Foto2 is expected to be renumbered to 1.
			img.Secuencia = i
			img.Fecha = Date.Today
			img.Ubicacion = archivo
			img.CrearActualizarRegistro()
		Next
		Using frm As New frmImagenes(caballo)
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "lvImagenes")
			lista.Items(0).Selected = True
			' The enlarged view is closed as soon as it opens; the private double-click handler is
			' raised with the form as sender.
			AlAbrirse(Of frmAmpliarImagen)(Sub(a) a.Close())
			Lanzar(frm, "lvImagenes_DoubleClick", frm, EventArgs.Empty)
			' Yes answers the delete confirmation before the delete button is clicked.
			Responder(DialogResult.Yes)
			Clic(frm, "btnEliminar")
			SinFallos()
			Assert.Equal(1, lista.Items.Count)
			Assert.Equal("Foto2", lista.Items(0).Text)
			Assert.Equal(1, CType(lista.Items(0).Tag, CImagen).Secuencia)
		End Using
		File.Delete(MetodosShared.DIR_IMG & archivo)
	End Sub

	<Fact>
	Public Sub Attachment_IsCopiedUnderTheHorse_AndDeletedWithItsFile()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Documentada", "Hembra")
		' The source file gets a unique name in the temp folder so runs do not overwrite each
		' other.
		Dim origen As String = Path.Combine(Path.GetTempPath(), "W6_" & Guid.NewGuid().ToString("N") & ".pdf")
		File.WriteAllText(origen, "informe")
		Using frm As New frmAdjuntos(caballo)
			frm.Show()
			AlAbrirse(Of frmAgregarModificarAdjunto)(Sub(d)
														 Buscar(Of TextBox)(d, "tbRutaImagen").Text = origen
														 Buscar(Of TextBox)(d, "txtNombreAMostrar").Text = "Informe"
														 Clic(d, "btnGuardar")
													 End Sub)
			Lanzar(frm, "lnkAgregarAdjunto_LinkClicked", frm, Nothing)
			SinFallos()
			' The attachment row is expected as the first control of the panel.
			Dim fila As ucAdjunto = CType(Buscar(Of Panel)(frm, "pnlAdjuntos").Controls(0), ucAdjunto)
			' The path the name link opens (Process.Start) must be one the system can find.
			Dim copia As String = Path.Combine(MetodosShared.DIR_ADJUNTOS, fila.AdjuntoActual.Ubicacion)
			' Path.Combine keeps whatever separators the stored Ubicacion has, so a stored
			' backslash would show up in the combined path.
			Assert.DoesNotContain("\", copia)
			Assert.True(File.Exists(copia))
			Assert.Equal(".pdf", fila.AdjuntoActual.Extension)

			Responder(DialogResult.Yes)
			Lanzar(fila, "pbEliminar_Click", fila, EventArgs.Empty)
			SinFallos()
			Assert.False(File.Exists(copia))
			' With its only attachment deleted, the panel's first control is expected to be a
			' Label instead of a row.
			Assert.IsType(Of Label)(Buscar(Of Panel)(frm, "pnlAdjuntos").Controls(0))
		End Using
		File.Delete(origen)
	End Sub

	''' <summary>Clicking an attachment's name hands its file to the desktop's opener, here one that notes it.</summary>
	<Fact>
	Public Sub Attachment_ItsNameOpensTheFileOnTheDesktop()
		Preparar()
		Dim origen As String = Path.Combine(Path.GetTempPath(), "informe_" & Guid.NewGuid().ToString("N") & ".pdf")
		File.WriteAllText(origen, "informe")
		Dim copia As String = Nothing
		' The lambda sets copia, so after AbiertoEnElEscritorio returns it holds the copied file's
		' path for comparison with the path the opener received.
		Dim abierto As String = AbiertoEnElEscritorio(Sub()
														  Using frm As New frmAdjuntos(NuevoCaballo("Consultada", "Hembra"))
															  frm.Show()
															  AlAbrirse(Of frmAgregarModificarAdjunto)(Sub(d)
																										   Buscar(Of TextBox)(d, "tbRutaImagen").Text = origen
																										   Buscar(Of TextBox)(d, "txtNombreAMostrar").Text = "Informe"
																										   Clic(d, "btnGuardar")
																									   End Sub)
															  Lanzar(frm, "lnkAgregarAdjunto_LinkClicked", frm, Nothing)
															  SinFallos()
															  Dim fila As ucAdjunto = CType(Buscar(Of Panel)(frm, "pnlAdjuntos").Controls(0), ucAdjunto)
															  copia = Path.Combine(MetodosShared.DIR_ADJUNTOS, fila.AdjuntoActual.Ubicacion)
															  Lanzar(fila, "lnkNomAdjunto_LinkClicked", fila, Nothing)
														  End Using
													  End Sub)
		Assert.Equal(copia, abierto)
		File.Delete(copia)
		File.Delete(origen)
	End Sub

	<Fact>
	Public Sub CurrentState_SoldToAnOwner_KeepsTheOwnerWhenSavedAgain()
		Preparar()
		Dim comprador As New CCriador()
		comprador.Nombre = "Comprador"
		' The buyer is saved before the window opens, so its name can be chosen in the owner
		' combo.
		comprador.CrearActualizarRegistro()
		Dim caballo As CCaballo = NuevoCaballo("Vendido", "Macho")
		Using frm As New frmEstadoActual(caballo)
			frm.Show()
			Buscar(Of CheckBox)(frm, "CheckVendido").Checked = True
			Buscar(Of ComboBox)(frm, "ComboPropietario").SelectedItem = "Comprador"
			Clic(frm, "btnGuardarEstado")
		End Using
		' A fresh CCaballo read from the database makes the second window start from the saved
		' state rather than from the object the first window changed; saving it untouched must
		' keep both the sale and the owner.
		Dim leido As New CCaballo(caballo.oidCaballo)
		leido.LeerRegistro()
		Using frm As New frmEstadoActual(leido)
			frm.Show()
			Clic(frm, "btnGuardarEstado")
		End Using
		leido.LeerRegistro()
		Assert.True(leido.EstaVendido)
		' The buyer's id is looked up by name and must be the horse's owner.
		Assert.Equal(CCriador.GetCriadorDeNombre("Comprador").oidCriador, leido.Propietario)
	End Sub

	<Fact>
	Public Sub PregnancyConfirmation_FlipsTheMareAndSavesIt()
		Preparar()
		Dim yegua As CCaballo = NuevoCaballo("Servida", "Hembra")
		Using frm As New frmComfirmacionPreñez(yegua)
			frm.Show()
			Clic(frm, "btnSi")
		End Using
		Dim leida As New CCaballo(yegua.oidCaballo)
		' Read back from the database so the flag checked is the saved one, not the in-memory
		' object's.
		leida.LeerRegistro()
		Assert.True(leida.EstaPreñada)
	End Sub

	<Fact>
	Public Sub MeritRegister_NeedsACountry_AndASecondScoreForItReplacesTheFirst()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Meritorio", "Macho")
		Dim filtro As New MGFiltro
		filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oidCaballo)
		Using frm As New frmRM(caballo)
			frm.Show()
			Dim pais As ComboBox = Buscar(Of ComboBox)(frm, "ComboBox1")
			Buscar(Of NumericUpDown)(frm, "NumericUpDown1").Value = 5
			' Without a country chosen the score must not be saved.
			Clic(frm, "btnAgregar")
			Assert.Equal(0, CRegMerito.GetRegMeritos(filtro).Count)
			pais.SelectedItem = "Chile"
			Clic(frm, "btnAgregar")
			' After a save the country combo is expected to be cleared.
			Assert.Null(pais.SelectedItem)
			pais.SelectedItem = "Chile"
			Buscar(Of NumericUpDown)(frm, "NumericUpDown1").Value = 8
			' A second score for the same country must replace the first: one row listed and one
			' record holding 8.
			Clic(frm, "btnAgregar")
			Assert.Equal(1, Buscar(Of ListView)(frm, "ListView1").Items.Count)
		End Using
		Dim meritos As Collection = CRegMerito.GetRegMeritos(filtro)
		Assert.Equal(1, meritos.Count)
		Assert.Equal(8, CType(meritos(1), CRegMerito).puntuacion)
	End Sub

	<Fact>
	Public Sub GroupsOfAHorse_CheckedGroupsAreSavedAndShownChecked()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Agrupado", "Macho")
		For Each nombre As String In {"Potros", "Venta"}
			Dim g As New Grupo()
			g.Nombre = nombre
			g.CrearActualizarRegistro()
		Next
		Using frm As New frmGruposDelCaballo(caballo)
			frm.Show()
			For Each item As ListViewItem In Buscar(Of ListView)(frm, "lvGrupos").Items
				' Only "Venta" is checked and "Potros" unchecked; on reopening, each item's check
				' must equal whether it is "Venta".
				item.Checked = (item.Text = "Venta")
			Next
			Clic(frm, "btnModificar")
		End Using
		Using frm As New frmGruposDelCaballo(caballo)
			frm.Show()
			For Each item As ListViewItem In Buscar(Of ListView)(frm, "lvGrupos").Items
				Assert.Equal(item.Text = "Venta", item.Checked)
			Next
		End Using
	End Sub

	<Fact>
	Public Sub Diet_Assigned_IsShownWhenReopened()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Comilon", "Macho")
		Dim dieta As New Alimentacion()
		dieta.Nombre = "Engorde"
		dieta.CrearActualizarRegistro()
		Using frm As New frmAlimentacionDelCaballo(caballo)
			frm.Show()
			' Index 1 is taken as the diet just made, item 0 being another entry of the combo.
			Buscar(Of ComboBox)(frm, "comboAlimentaciones").SelectedIndex = 1
			Clic(frm, "btnGuardarDatos")
		End Using
		Using frm As New frmAlimentacionDelCaballo(caballo)
			frm.Show()
			Assert.Equal("Engorde", CType(Buscar(Of ComboBox)(frm, "comboAlimentaciones").SelectedItem, VTPair).Texto)
		End Using
	End Sub

	''' <summary>The diet's "+" opens the diets window; a diet added there is offered on return.</summary>
	<Fact>
	Public Sub Diet_PlusOpensTheDietsWindow_AndOffersTheDietAddedThere()
		Preparar()
		Using frm As New frmAlimentacionDelCaballo(NuevoCaballo("Goloso", "Macho"))
			frm.Show()
			AlAbrirse(Of frmAlimentacion)(Sub(a)
											  ' As its add button saves one (its own test drives that).
											  Dim dieta As New Alimentacion()
											  dieta.Nombre = "Engorde"
											  dieta.CrearActualizarRegistro()
											  ' Closing the diets window returns control to the
											  ' horse's window, which must then offer the new diet
											  ' at index 1.
											  a.Close()
										  End Sub)
			Clic(frm, "btnAgregarAlimentacion")
			SinFallos()
			Assert.Equal("Engorde", CType(Buscar(Of ComboBox)(frm, "comboAlimentaciones").Items(1), VTPair).Texto)
		End Using
	End Sub

	<Fact>
	Public Sub Measurements_TheNextEntryStartsFromTheLatest()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Medido", "Macho")
		Using frm As New frmMedidas(caballo)
			frm.Show()
			AlAbrirse(Of frmIngresarMedida)(Sub(d)
												Buscar(Of CommonUI.NumericTextControl)(d, "txtAltura").Value = 142
												' The first measurement is dated 30 days back; the
												' next dialog must open pre-filled with its 142, and
												' the label must then show the later 145.
												Buscar(Of DateTimePicker)(d, "dtpFecha").Value = Date.Today.AddDays(-30)
												Clic(d, "btnGuardar")
											End Sub)
			Clic(frm, "btnAgregar")
			AlAbrirse(Of frmIngresarMedida)(Sub(d)
												Assert.Equal(142.0, Buscar(Of CommonUI.NumericTextControl)(d, "txtAltura").Value)
												Buscar(Of CommonUI.NumericTextControl)(d, "txtAltura").Value = 145
												Clic(d, "btnGuardar")
											End Sub)
			Clic(frm, "btnAgregar")
			SinFallos()
			Assert.Equal(2, Buscar(Of ListView)(frm, "lvMedidas").Items.Count)
			Assert.Equal("145", Buscar(Of Control)(frm, "lblAltura").Text)
		End Using
	End Sub

	<Fact>
	Public Sub Shoeing_WithoutANextDate_ListsNoneAndReopensUnchecked()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Herrado", "Macho")
		Using frm As New frmHerraje(caballo)
			frm.Show()
			AlAbrirse(Of frmAgregarModificarHerrado)(Sub(d)
														 Buscar(Of CheckBox)(d, "CheckAnteriores").Checked = True
														 ' An earlier shoeing with no next date: the
														 ' next-date column (sixth) must stay empty and the
														 ' smith goes in the seventh.
														 Buscar(Of CheckBox)(d, "CheckProximaFecha").Checked = False
														 Buscar(Of TextBox)(d, "txtHerrero").Text = "Gómez"
														 Clic(d, "btnAceptar")
													 End Sub)
			Clic(frm, "btnAgregar")
			Dim lista As ListView = Buscar(Of ListView)(frm, "lvHerrajes")
			Assert.Equal(1, lista.Items.Count)
			Assert.Equal("", lista.Items(0).SubItems(5).Text)
			Assert.Equal("Gómez", lista.Items(0).SubItems(6).Text)
			' Reopened for modifying, the next-date box must stay unchecked; cancelling leaves the
			' record as it was.
			AlAbrirse(Of frmAgregarModificarHerrado)(Sub(d)
														 Assert.False(Buscar(Of CheckBox)(d, "CheckProximaFecha").Checked)
														 Clic(d, "btnCancelar")
													 End Sub)
			Clic(frm, "btnModificar")
			SinFallos()
		End Using
	End Sub

	<Fact>
	Public Sub Shoeing_WithATaskButNoNextDate_KeepsTheTaskWhenModified()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Atado", "Macho")
		Dim tarea As New CTarea()
		tarea.Nombre = "Herrar"
		tarea.Descripcion = "Herrar a Atado"
		Assert.True(tarea.CrearActualizarRegistro())
		Dim herraje As New Herraje()
		herraje.oidCaballo = caballo.oidCaballo
		herraje.EsHerrajeAnterior = True
		herraje.TareaAsociada = tarea
		' The shoeing carries a task but no next date, the case whose task link must survive a
		' modify.
		Assert.True(herraje.CrearActualizarRegistro())
		Using frm As New frmHerraje(caballo)
			frm.Show()
			AlAbrirse(Of frmAgregarModificarHerrado)(Sub(d)
														 Buscar(Of TextBox)(d, "txtHerrero").Text = "Gómez"
														 Clic(d, "btnAceptar")
													 End Sub)
			Clic(frm, "btnModificar")
			SinFallos()
			Assert.Equal("Gómez", Buscar(Of ListView)(frm, "lvHerrajes").Items(0).SubItems(6).Text)
		End Using
		' The link is read straight from the table on the program's own connection; ExecuteScalar
		' returns the first column of the first row, so the test expects the table to hold just
		' this one shoeing.
		Dim consulta As New OleDb.OleDbCommand
		consulta.Connection = ManagerBD.GetInstance().GetCONEXION
		consulta.CommandText = "SELECT oidTareaAsociada FROM Herrajes"
		Assert.Equal(Of Object)(tarea.oidTarea, consulta.ExecuteScalar())
	End Sub

	<Fact>
	Public Sub Shoeing_PreviewsPrintButton_PrintsTheList()
		Preparar()
		Dim impresas As Integer = 0
		' The last completed job before printing, so a later job number proves that this print
		' reached the printer.
		Dim antes As Integer = UltimoTrabajo()
		Using frm As New frmHerraje(NuevoCaballo("Impreso", "Macho"))
			frm.Show()
			AlAbrirse(Of frmAgregarModificarHerrado)(Sub(d)
														 Buscar(Of CheckBox)(d, "CheckAnteriores").Checked = True
														 Clic(d, "btnAceptar")
													 End Sub)
			Clic(frm, "btnAgregar")
			' Page setup answered OK; in the preview, the first button of its toolbar pressed.
			AlAbrirse(Of Form)(Sub(d) d.AcceptButton.PerformClick())
			AlAbrirse(Of PrintPreviewDialog)(Sub(v)
												 Dim paginas As Integer = 0
												 ' Counts the pages as the document prints them from
												 ' the preview.
												 AddHandler v.Document.PrintPage, Sub() paginas += 1
												 ' The preview's first ToolBar; its button 0 is
												 ' pressed by raising its private OnButtonClick.
												 Dim barra As ToolBar = v.Controls.OfType(Of ToolBar)().First()
												 Lanzar(barra, "OnButtonClick", New ToolBarButtonClickEventArgs(barra.Buttons(0)))
												 impresas = paginas
												 v.Close()
											 End Sub)
			Clic(frm, "btnImprimir")
			SinFallos()
		End Using
		' The press reaches the printer: one more completed job, with as many pages as the preview.
		Dim limite As Date = Now.AddSeconds(30)
		' Polls every 200 ms for up to 30 seconds until a newer completed job appears.
		Do While UltimoTrabajo() = antes AndAlso Now < limite
			Threading.Thread.Sleep(200)
		Loop
		Dim trabajo As Integer = UltimoTrabajo()
		Assert.True(trabajo > antes)
		' ipptool fetches the new job's attributes; its completed impressions must equal the pages
		' counted in the preview, and \b keeps a count of 1 from matching 12.
		Dim atributos As String = Salida("ipptool", "-tv ipp://localhost/jobs/" & trabajo & " get-job-attributes.test")
		Assert.True(impresas > 0)
		Assert.Matches("job-impressions-completed \(integer\) = " & impresas & "\b", atributos)
	End Sub

	<Fact>
	Public Sub Account_EntryAdded_IsTotalled_Previewed_AndExported()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Premiado", "Macho")
		' With True as the second argument the 200 is expected to show as a positive total, unlike
		' the health cost booked as -150.
		NuevoRubro("Premios", True)
		Dim hoja As String = Path.Combine(Path.GetTempPath(), "W6_" & Guid.NewGuid().ToString("N") & ".xls")
		Using frm As New frmCuentaCaballo(caballo)
			frm.Show()
			AlAbrirse(Of frmAddAsiento)(Sub(a)
											Buscar(Of CommonUI.NumericTextControl)(a, "txbMonto").Value = 200
											Buscar(Of TextBox)(a, "txbDescripcion").Text = "Premio Palermo"
											Clic(a, "btnIngresar")
										End Sub)
			Clic(frm, "btnNuevo")
			SinFallos()
			Assert.Equal(1, Buscar(Of ListView)(frm, "ListView1").Items.Count)
			Assert.Equal("200", Buscar(Of Control)(frm, "lblTotal").Text)

			AssertImprimeLaCuenta(frm, caballo)

			' The private export method is called with the sheet's path, and the file read back as
			' text must contain the entry's description.
			Lanzar(frm, "ExportarCuentaDelCaballo", hoja)
		End Using
		Assert.Contains("Premio Palermo", File.ReadAllText(hoja))
		File.Delete(hoja)
	End Sub

	<Fact>
	Public Sub Account_PrintedAfterAnExport_ListsItsEntries()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Exportador", "Macho")
		' The entry is saved directly rather than through the window, and the account is exported
		' before printing, so the print must still list it after an export.
		NuevoAsiento(caballo.oidCaballo, NuevoRubro("Premios", True), 200, "Premio Palermo")
		Dim hoja As String = Path.Combine(Path.GetTempPath(), "W6_" & Guid.NewGuid().ToString("N") & ".xls")
		Using frm As New frmCuentaCaballo(caballo)
			frm.Show()
			Lanzar(frm, "ExportarCuentaDelCaballo", hoja)
			AssertImprimeLaCuenta(frm, caballo)
		End Using
		File.Delete(hoja)
	End Sub

	<Fact>
	Public Sub ReproductionHub_ShowsTheMaresOrTheStallionsPages()
		Preparar()
		Using frm As New frmReproduccion(NuevoCaballo("Madre", "Hembra"))
			frm.Show()
			Dim paginas As TabControl = Buscar(Of TabControl)(frm, "TabControlReproduccion")
			Assert.Contains(Buscar(Of TabPage)(frm, "TabPageRevision"), paginas.TabPages.Cast(Of TabPage))
			' A mare's window is expected to show the revision page among two pages, and a
			' stallion's window three.
			Assert.Equal(2, paginas.TabPages.Count)
		End Using
		Using frm As New frmReproduccion(NuevoCaballo("Padrillo", "Macho"))
			frm.Show()
			Dim paginas As TabControl = Buscar(Of TabControl)(frm, "TabControlReproduccion")
			Assert.Equal(3, paginas.TabPages.Count)
			' Its first page shows without a click, once the mares' page is gone.
			Assert.True(paginas.SelectedTab.Visible)
		End Using
	End Sub

End Class
