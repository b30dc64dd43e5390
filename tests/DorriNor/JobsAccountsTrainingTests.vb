Imports System.Collections.Generic
Imports CommonUI
Imports DorriNor
Imports GalriRel

''' <summary>
''' The accounts and training jobs, driven through their windows as the main window and the
''' training centre open them, on a database made from the schema.
''' </summary>
Public Class JobsAccountsTrainingTests

	''' <summary>Fills frmAddAsiento with the named category and amount and enters it.</summary>
	Private Shared Sub Ingresar(ByVal d As frmAddAsiento, ByVal rubro As String, ByVal monto As Double, ByVal dividir As Boolean)
		' FindStringExact gives -1 when no item has that exact text, which leaves the combo with
		' nothing picked.
		Dim combo As ComboBox = Buscar(Of ComboBox)(d, "cbRubros")
		combo.SelectedIndex = combo.FindStringExact(rubro)
		Buscar(Of NumericTextControl)(d, "txbMonto").Value = monto
		Buscar(Of TextBox)(d, "txbDescripcion").Text = rubro
		' Checked, the amount is split among the horses of the window that opened this one.
		Buscar(Of RadioButton)(d, "rbDividir").Checked = dividir
		Clic(d, "btnIngresar")
	End Sub

	''' <summary>
	''' Resistance trainings are made here with idDefinicion -1; personalised ones get a stored
	''' definition's id.
	''' </summary>
	Private Shared Function NuevoEntrenamiento(ByVal caballo As CCaballo, ByVal tipo As CEntrenamiento.TipoEntrenamiento, ByVal idDefinicion As Integer) As CEntrenamiento
		Dim e As New CEntrenamiento
		e.oidC = caballo.oid
		e.TipoDeEntrenamiento = tipo
		e.idDefinicion = idDefinicion
		e.Entrenador = "Díaz"
		e.EstaActivo = True
		e.FechaInicio = Date.Today
		Assert.True(e.CrearActualizarRegistro())
		Return e
	End Function

	''' <summary>Runs accion under the start's culture (day first) with the month-first date format the preferences offer.</summary>
	Private Shared Sub ConFechasMesPrimero(ByVal accion As Action)
		Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
		Dim formato As String = MetodosShared.userConfigSettings.FormatoFecha
		' False keeps the machine's user overrides out, so es-UY gives its own day-first formats
		' on any machine.
		Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-UY", False)
		' Month first is where a day past the 12th cannot be read the other way: 03/20/2024 is
		' fine, 20/03 would need a 20th month.
		MetodosShared.userConfigSettings.FormatoFecha = "MM/dd/yyyy"
		Try
			accion()
		Finally
			' Both the setting and the culture go back even when accion fails, so later tests see
			' the start's values.
			MetodosShared.userConfigSettings.FormatoFecha = formato
			Threading.Thread.CurrentThread.CurrentCulture = cultura
		End Try
	End Sub

	''' <summary>Clicks the window's print button and cancels the page setup it opens.</summary>
	Private Shared Sub Imprimir(ByVal frm As Form)
		' Set before the click because the page setup opens modally inside Clic; the timer keeps
		' the last visible Form in OpenForms, which is the one opened on top.
		AlAbrirse(Of Form)(Sub(d) d.CancelButton.PerformClick())
		Clic(frm, "btnImprimirDetalle")
		SinFallos()
	End Sub

	''' <summary>The filter the window's report reads its rows with.</summary>
	Private Shared Function FiltroImpreso(ByVal frm As Form) As MGFiltro
		' filtroUsado is read by reflection, so renaming that field in a window breaks these tests
		' only when they run.
		Return CType(frm.GetType().GetField("filtroUsado", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), MGFiltro)
	End Function

	Private Shared Function NuevaDefinicion(ByVal nombre As String) As DefinicionEntrenamiento
		Dim esquema As New EsquemaEntrenamiento
		' Ej2 names Ej1 as its second value, and the windows show it as Ej1's child: two nodes,
		' one nested.
		esquema.Ejercicios.AddEjerciciosRow("Ej1", "", "Trote", "", "", 0, True)
		esquema.Ejercicios.AddEjerciciosRow("Ej2", "Ej1", "Trote largo", "", "", 0, True)
		Dim d As New DefinicionEntrenamiento
		d.Nombre = nombre
		d.Esquema = esquema
		d.CrearActualizarRegistro()
		' The copy read back carries the idDefinicion the store gave it; (1) is the first of the
		' 1-based collection, which is this one when no other definition exists.
		Return CType(DefinicionEntrenamiento.GetDeficionesDeEntrenamientos(Nothing)(1), DefinicionEntrenamiento)
	End Function

	' frmAddAsiento ------------------------------------------------------------------------------

	<Fact>
	Public Sub AccountEntry_WithoutCategories_IsRefused_ThenAnExpenseIsStoredNegativeWithNoHorse()
		Preparar()
		Using d As New frmAddAsiento(Nothing, False)
			d.Show()
			' Arranged before the click, since the message the refusal shows blocks inside Clic
			' until answered.
			Responder(DialogResult.OK)
			Clic(d, "btnIngresar")
			SinFallos()
			Assert.Equal(0, Asiento.GetAsientos(Nothing).Count)
		End Using

		NuevoRubro("Forraje", False)
		Using d As New frmAddAsiento(Nothing, False)
			d.Show()
			' Forraje was made with False, so the 200 typed is stored as -200.
			Ingresar(d, "Forraje", 200, False)
			Assert.Equal(DialogResult.OK, d.DialogResult)
		End Using
		' The window was opened with Nothing for the horse, and the entry reads back with oidC
		' empty.
		Dim a As Asiento = CType(Asiento.GetAsientos(Nothing)(1), Asiento)
		Assert.Equal(-200.0, a.Monto)
		Assert.Equal("", a.oidC)
	End Sub

	''' <summary>An account entry from the wizard's one-by-one entry: the entry belongs to the horse it was opened for.</summary>
	<Fact>
	Public Sub AccountEntry_ForOneHorse_IsStoredOnThatHorse()
		Preparar()
		NuevoRubro("Forraje", False)
		Dim caballo As CCaballo = NuevoCaballo("Unica", "Hembra")
		' Opened with one horse, the entry takes that horse's oid.
		Using d As New frmAddAsiento(caballo)
			d.Show()
			Ingresar(d, "Forraje", 100, False)
		End Using
		Assert.Equal(caballo.oid, CType(Asiento.GetAsientos(Nothing)(1), Asiento).oidC)
	End Sub

	' frmAgregarGastosCompartidos ----------------------------------------------------------------

	<Fact>
	Public Sub SharedExpense_SplitOverTheActiveHorses_GivesEachAShareWithOneSharedId()
		Preparar()
		NuevoRubro("Veterinario", False)
		For Each nombre As String In New String() {"Activo1", "Activo2"}
			Dim c As CCaballo = NuevoCaballo(nombre, "Hembra")
			c.EstaActivo = True
			c.CrearActualizarRegistro()
		Next
		' Not set active, so it stays out of the selected list, which holds only the two active
		' horses.
		NuevoCaballo("Inactivo", "Macho")

		Using frm As New frmAgregarGastosCompartidos()
			frm.Show()
			Assert.Equal(2, Buscar(Of ListView)(frm, "lvCaballosSeleccionados").Items.Count)
			' The entry window opens modally inside the click on btnSiguiente, so its answer is
			' set up first.
			AlAbrirse(Of frmAddAsiento)(Sub(d) Ingresar(d, "Veterinario", 300, True))
			Clic(frm, "btnSiguiente")
			SinFallos()
		End Using

		Dim asientos As Collection = Asiento.GetAsientos(Nothing)
		Assert.Equal(2, asientos.Count)
		Dim a1 As Asiento = CType(asientos(1), Asiento), a2 As Asiento = CType(asientos(2), Asiento)
		' 300 split over two horses gives -150 each, both carrying the same non-empty shared id
		' and different horses.
		Assert.Equal(-150.0, a1.Monto)
		Assert.Equal(-150.0, a2.Monto)
		Assert.NotEqual("", a1.IdCompartido)
		Assert.Equal(a1.IdCompartido, a2.IdCompartido)
		Assert.NotEqual(a1.oidC, a2.oidC)
	End Sub

	' frmCuentaEstablecimiento -------------------------------------------------------------------

	<Fact>
	Public Sub EstablishmentAccount_ListsOnlyEntriesWithNoHorse_AndDeletesAfterYes()
		Preparar()
		Dim venta As Rubro = NuevoRubro("Venta", True)
		Dim forraje As Rubro = NuevoRubro("Forraje", False)
		NuevoAsiento("", venta, 500, "Potrillo")
		NuevoAsiento("", forraje, -200, "Fardos")
		' This entry belongs to a horse, so the establishment account leaves it out.
		NuevoAsiento(NuevoCaballo("Propio", "Macho").oid, forraje, -50, "Ración")

		Using frm As New frmCuentaEstablecimiento()
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListView1")
			Assert.Equal(New String() {"Potrillo", "Fardos"}, Textos(lista, 3).ToArray())
			' Total of the two listed entries: 500 - 200 = 300.
			Assert.Equal("300", Buscar(Of Label)(frm, "lblTotal").Text)

			lista.Items(1).Selected = True
			' After No nothing is deleted and both rows stay.
			Responder(DialogResult.No)
			Clic(frm, "btnEliminar")
			Assert.Equal(2, lista.Items.Count)
			lista.Items(1).Selected = True
			Responder(DialogResult.Yes)
			Clic(frm, "btnEliminar")
			SinFallos()
			Assert.Equal(New String() {"Potrillo"}, Textos(lista, 3).ToArray())
			' With Fardos gone only the 500 sale remains.
			Assert.Equal("500", Buscar(Of Label)(frm, "lblTotal").Text)
		End Using
	End Sub

	''' <summary>Opened from the income and expenses window, the account ends on that window's end date.</summary>
	<Fact>
	Public Sub EstablishmentAccount_FromIncomeAndExpenses_EndsOnItsEndDate()
		Preparar()
		NuevoAsiento("", NuevoRubro("Forraje", False), -200, "Fardos")
		Using frm As New frmReporteGastosEntradas()
			frm.Show()
			Buscar(Of DateTimePicker)(frm, "dtpDesde").Value = Date.Today.AddMonths(-1)
			' The entry's date falls after yesterday, so the account opened from here must list
			' nothing.
			Buscar(Of DateTimePicker)(frm, "dtpHasta").Value = Date.Today.AddDays(-1)
			AlAbrirse(Of frmCuentaEstablecimiento)(Sub(d)
													   Assert.Equal(Date.Today.AddDays(-1), Buscar(Of DateTimePicker)(d, "dtpHasta").Value.Date)
													   Assert.Equal(0, Buscar(Of ListView)(d, "ListView1").Items.Count)
													   ' Closing it ends the modal loop the click is
													   ' waiting in.
													   d.Close()
												   End Sub)
			Clic(frm, "btnCuentaGeneral")
			SinFallos()
		End Using
	End Sub

	''' <summary>The establishment account, with a sale and a forage entry, shown with the forage category picked.</summary>
	Private Shared Function CuentaEnForraje() As frmCuentaEstablecimiento
		NuevoAsiento("", NuevoRubro("Venta", True), 500, "Potrillo")
		NuevoAsiento("", NuevoRubro("Forraje", False), -200, "Fardos")
		Dim frm As New frmCuentaEstablecimiento()
		frm.Show()
		Dim combo As ComboBox = Buscar(Of ComboBox)(frm, "cbRubros")
		combo.SelectedIndex = combo.FindStringExact("Forraje")
		' The caller owns the shown window and disposes it.
		Return frm
	End Function

	''' <summary>A new entry cancelled after a category was picked: the combo is back on "all", and so is the list.</summary>
	<Fact>
	Public Sub EstablishmentAccount_NewEntryCancelled_ListsAllCategoriesAsTheComboShows()
		Preparar()
		Using frm As frmCuentaEstablecimiento = CuentaEnForraje()
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListView1")
			Assert.Equal(New String() {"Fardos"}, Textos(lista, 3).ToArray())
			AlAbrirse(Of frmAddAsiento)(Sub(d) d.Close())
			Clic(frm, "btnNuevo")
			SinFallos()
			' Cancelling the new entry leaves the combo empty, and the list shows both categories
			' again, matching it.
			Assert.Equal("", Buscar(Of ComboBox)(frm, "cbRubros").Text)
			Assert.Equal(New String() {"Potrillo", "Fardos"}, Textos(lista, 3).ToArray())
		End Using
	End Sub

	''' <summary>Printed with the month-first date format, from a start date past the 12th.</summary>
	<Fact>
	Public Sub EstablishmentAccount_Prints_WithAMonthFirstDateFormat()
		Preparar()
		ConFechasMesPrimero(Sub()
								Using frm As New frmCuentaEstablecimiento()
									frm.Show()
									' A start day past the 12th under month-first format; the test
									' passes when printing raises nothing and SinFallos finds no
									' fault.
									Buscar(Of DateTimePicker)(frm, "dtpDesde").Value = New Date(2024, 3, 20)
									Imprimir(frm)
								End Using
							End Sub)
	End Sub

	''' <summary>Printed after the end date was changed, without pressing view: the report takes the rows of the dates its heading shows.</summary>
	<Fact>
	Public Sub EstablishmentAccount_PrintedAfterADateChange_ReportsTheRowsOfTheNewDates()
		Preparar()
		NuevoAsiento("", NuevoRubro("Forraje", False), -200, "Fardos")
		Using frm As New frmCuentaEstablecimiento()
			frm.Show()
			Buscar(Of DateTimePicker)(frm, "dtpHasta").Value = Date.Today.AddDays(-1)
			Imprimir(frm)
			' Zero rows: the printed filter follows the end date just set, though view was never
			' pressed.
			Assert.Equal(0, Asiento.GetAsientos(FiltroImpreso(frm)).Count)
		End Using
	End Sub

	''' <summary>Printed after an export of one category: the report reads that category's rows.</summary>
	<Fact>
	Public Sub EstablishmentAccount_PrintedAfterAnExportOfOneCategory_ReportsItsRows()
		Preparar()
		Dim hoja As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xls")
		Using frm As frmCuentaEstablecimiento = CuentaEnForraje()
			' The export behind btnExportarExcel, once its save dialog has given the file.
			frm.GetType().GetMethod("ExportarCuentaDelCaballo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {hoja})
			Imprimir(frm)
			' One row: the printed filter keeps the Forraje category the export used, so the sale
			' is left out.
			Assert.Equal(1, Asiento.GetAsientos(FiltroImpreso(frm)).Count)
		End Using
	End Sub

	''' <summary>The entry window's calculator button, opened from the establishment account, starts the Calc.exe on PATH.</summary>
	<Fact>
	Public Sub EntryWindow_CalculatorButton_StartsTheCalcExeOnThePath()
		Preparar()
		Using frm As New frmCuentaEstablecimiento()
			frm.Show()
			Dim iniciado As String = IniciadoDesdeElPath("Calc.exe", Sub()
																	  AlAbrirse(Of frmAddAsiento)(Sub(d)
																									  Clic(d, "btnCalc")
																									  d.Close()
																								  End Sub)
																	  Clic(frm, "btnNuevo")
																  End Sub)
			SinFallos()
			Assert.NotNull(iniciado)
		End Using
	End Sub

	' frmDetallesGastosEntradas ------------------------------------------------------------------

	<Fact>
	Public Sub DetailedMovements_ShowHorseNames_AndFilterByTheNameTyped()
		Preparar()
		Dim forraje As Rubro = NuevoRubro("Forraje", False)
		NuevoAsiento("", forraje, -100, "General")
		NuevoAsiento(NuevoCaballo("Lucero", "Macho").oid, forraje, -40, "Ración L")
		NuevoAsiento(NuevoCaballo("Estrella", "Hembra").oid, forraje, -60, "Ración E")

		Using frm As New frmDetallesGastosEntradas()
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "lvDetalleMovimientos")
			Assert.Equal(3, lista.Items.Count)
			' The entry with no horse shows an empty name in the horse column.
			Assert.Contains("", Textos(lista, 2))
			Buscar(Of TextBox)(frm, "tbNombre").Text = "Luc"
			Clic(frm, "btnVer")
			' Typing "Luc" and pressing view keeps only Lucero; its -40 becomes the period total.
			Assert.Equal(New String() {"Lucero"}, Textos(lista, 2).ToArray())
			Assert.Equal("-40", Buscar(Of Label)(frm, "lblTotalPeriodo").Text)
		End Using
	End Sub

	''' <summary>Printed after the end date was changed, without pressing view, with the month-first date format: the report takes the rows of the dates its heading shows.</summary>
	<Fact>
	Public Sub DetailedMovements_PrintedAfterADateChange_ReportsTheRowsOfTheNewDates()
		Preparar()
		NuevoAsiento("", NuevoRubro("Forraje", False), -100, "General")
		ConFechasMesPrimero(Sub()
								Using frm As New frmDetallesGastosEntradas()
									frm.Show()
									Buscar(Of DateTimePicker)(frm, "dtpDesde").Value = New Date(2024, 3, 20)
									Buscar(Of DateTimePicker)(frm, "dtpHasta").Value = Date.Today.AddDays(-1)
									Imprimir(frm)
									' The only entry is outside the range ending yesterday, so the
									' printed filter gives no rows.
									Assert.Equal(0, Asiento.GetDetallesAsientos(FiltroImpreso(frm)).Rows.Count)
								End Using
							End Sub)
	End Sub

	' frmAgregarModificarDefinicion --------------------------------------------------------------

	<Fact>
	Public Sub TrainingDefinition_RefusesRepeatedExerciseAndDefinitionNames()
		Preparar()
		NuevaDefinicion("Fondo")
		Using d As New frmAgregarModificarDefinicion()
			d.Show()
			Dim ejercicio As TextBox = Buscar(Of TextBox)(d, "txtEjercicioNombre")
			ejercicio.Text = "Paso"
			Clic(d, "btnAgregar")
			ejercicio.Text = "Paso"
			Responder(DialogResult.OK)
			' The repeated "Paso" is refused, so the tree still holds one node.
			Clic(d, "btnAgregar")
			Assert.Equal(1, Buscar(Of TreeView)(d, "tvEjercicios").Nodes.Count)

			Buscar(Of TextBox)(d, "txtNombreEntrenamiento").Text = "Fondo"
			Responder(DialogResult.OK)
			' "Fondo" already exists, so the save is refused and the dialog result is not OK.
			Clic(d, "btnGuardar")
			Assert.NotEqual(DialogResult.OK, d.DialogResult)
			Buscar(Of TextBox)(d, "txtNombreEntrenamiento").Text = "Rienda"
			Clic(d, "btnGuardar")
			SinFallos()
			Assert.Equal(DialogResult.OK, d.DialogResult)
		End Using
		' Two definitions: the one made first and "Rienda".
		Assert.Equal(2, DefinicionEntrenamiento.GetDeficionesDeEntrenamientos(Nothing).Count)
	End Sub

	' frmNuevoEntrenamiento ----------------------------------------------------------------------

	<Fact>
	Public Sub CustomTraining_NeedsADefinition_ThenIsSavedAndReopensWithIt()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Rienda", "Macho")
		Dim definicion As DefinicionEntrenamiento = NuevaDefinicion("Rienda básica")

		Using frm As New frmNuevoEntrenamiento(caballo)
			frm.Show()
			Buscar(Of RadioButton)(frm, "rbCustom").Checked = True
			Responder(DialogResult.OK)
			' Without a definition picked the training is refused and nothing is stored.
			Clic(frm, "btnNuevoEntrenamientoCustom")
			SinFallos()
			Assert.Equal(0, CEntrenamiento.GetEntrenamientos(Nothing).Count)
			Dim combo As ComboBox = Buscar(Of ComboBox)(frm, "bBoxDefiniciones")
			combo.SelectedIndex = combo.FindStringExact("Rienda básica")
			' GetNodeCount(True) counts nested nodes too: Ej1 and its child Ej2.
			Assert.Equal(2, Buscar(Of TreeView)(frm, "tvEjercicios").GetNodeCount(True))
			Buscar(Of TextBox)(frm, "tbEntrenador").Text = "Gómez"
			Clic(frm, "btnNuevoEntrenamientoCustom")
		End Using

		Dim e As CEntrenamiento = CType(CEntrenamiento.GetEntrenamientos(Nothing)(1), CEntrenamiento)
		Assert.Equal(CEntrenamiento.TipoEntrenamiento.Personalizado, e.TipoDeEntrenamiento)
		Assert.Equal(definicion.idDefinicion, e.idDefinicion)
		' Reopened with the stored training, the definition is shown but can no longer be changed.
		Using frm As New frmNuevoEntrenamiento(caballo, e)
			frm.Show()
			Dim combo As ComboBox = Buscar(Of ComboBox)(frm, "bBoxDefiniciones")
			Assert.Equal("Rienda básica", combo.Text)
			Assert.False(combo.Enabled)
			Assert.Equal("Gómez", Buscar(Of TextBox)(frm, "tbEntrenador").Text)
		End Using
	End Sub

	' frmVerSesionesDeEntrenamiento --------------------------------------------------------------

	<Fact>
	Public Sub ResistanceSession_KeepsItsTimeAndEffort_WhenSavedAndEditedFromTheList()
		Preparar()
		Dim e As CEntrenamiento = NuevoEntrenamiento(NuevoCaballo("Fondista", "Macho"), CEntrenamiento.TipoEntrenamiento.Resistencia, -1)

		Using frm As New frmVerSesionesDeEntrenamiento(e.oid)
			frm.Show()
			AlAbrirse(Of frmNuevaSesionResistencia)(Sub(d)
														 Buscar(Of NumericTextControl)(d, "tbDistancia").Value = 30
														 Buscar(Of NumericUpDown)(d, "nupHorasEmpleadas").Value = 1
														 Buscar(Of NumericUpDown)(d, "nupMinEmpleados").Value = 30
														 ' The time entered is 1 h 30 min; with distance 30
														 ' the average is 30 / 1.5 = 20.
														 Buscar(Of ComboBox)(d, "cbGradoExigencia").SelectedValue = "Alto"
														 Clic(d, "btnGuardarSesion")
													 End Sub)
			Clic(frm, "btnNuevaSesion")
			SinFallos()
			Dim lista As ListView = Buscar(Of ListView)(frm, "lstvSesionesDeEntrenamiento")
			Assert.Equal(1, lista.Items.Count)

			lista.Items(0).Selected = True
			' Editing from the list must load back the time and effort saved before.
			AlAbrirse(Of frmNuevaSesionResistencia)(Sub(d)
														 Assert.Equal(1D, Buscar(Of NumericUpDown)(d, "nupHorasEmpleadas").Value)
														 Assert.Equal(30D, Buscar(Of NumericUpDown)(d, "nupMinEmpleados").Value)
														 Assert.Equal("Alto", Buscar(Of ComboBox)(d, "cbGradoExigencia").SelectedValue)
														 Clic(d, "btnGuardarSesion")
													 End Sub)
			Clic(frm, "btnModificarSesion")
			SinFallos()
		End Using

		' The edit saved again over the same session, which is read back as the first one.
		Dim s As SesionResistencia = CType(SesionResistencia.GetSesiones(Nothing)(1), SesionResistencia)
		Assert.Equal(New TimeSpan(1, 30, 0), s.TiempoEmpleado)
		Assert.Equal("Alto", s.Exigencia)
		Assert.Equal(20.0, s.VelocidadPromedio)
	End Sub

	<Fact>
	Public Sub CustomSession_StoresTheRatingOfAnExercise_AndIsDeletedAfterYes()
		Preparar()
		Dim e As CEntrenamiento = NuevoEntrenamiento(NuevoCaballo("Riendero", "Macho"), CEntrenamiento.TipoEntrenamiento.Personalizado, NuevaDefinicion("Rienda").idDefinicion)

		Using frm As New frmVerSesionesDeEntrenamiento(e.oid)
			frm.Show()
			AlAbrirse(Of frmNuevaSesionCustom)(Sub(d)
													Dim arbol As TreeView = Buscar(Of TreeView)(d, "tvEjercicios")
													' Nodes(0).Nodes(0) is Ej2, the child of Ej1.
													arbol.SelectedNode = arbol.Nodes(0).Nodes(0)
													Buscar(Of ComboBox)(d, "cbValoracion").SelectedItem = "8"
													Buscar(Of TextBox)(d, "txtComentario").Text = "Suelto"
													Clic(d, "btnGuardarNodo")
													Clic(d, "btnGuardarSesion")
												End Sub)
			Clic(frm, "btnNuevaSesion")
			SinFallos()
			Dim s As SesionCustom = CType(SesionCustom.GetSesiones(Nothing)(1), SesionCustom)
			Dim fila As EsquemaEntrenamiento.EjerciciosRow = CType(s.DatosDeLaSesion.Ejercicios.Select("idEjercicio = 'Ej2'")(0), EsquemaEntrenamiento.EjerciciosRow)
			' The "8" picked in the combo is stored as the number 8 on Ej2's row.
			Assert.Equal(8, fila.ValueValoracion)
			Assert.Equal("Suelto", fila.ValueObservaciones)

			Dim lista As ListView = Buscar(Of ListView)(frm, "lstvSesionesDeEntrenamiento")
			lista.Items(0).Selected = True
			Responder(DialogResult.Yes)
			' After Yes the session is deleted and the list is empty.
			Clic(frm, "btnEliminarSesion")
			SinFallos()
			Assert.Equal(0, lista.Items.Count)
		End Using
	End Sub

	' frmTrainingCenterMain, frmDesempeñoResistencia, frmYaEntrenados ----------------------------

	<Fact>
	Public Sub FinishedTraining_LeavesTheCentre_AndIsListedWithItsChartAmongThePastOnes()
		Preparar()
		Dim e As CEntrenamiento = NuevoEntrenamiento(NuevoCaballo("Veterano", "Macho"), CEntrenamiento.TipoEntrenamiento.Resistencia, -1)
		Dim s As New SesionResistencia
		s.oidEntrenamiento = e.oid
		s.Fecha = Date.Today
		s.Exigencia = "Bajo"
		s.CrearActualizarRegistro()

		Using frm As New frmTrainingCenterMain()
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "lstvCaballosEnEntrenamiento")
			Assert.Equal(1, lista.Items.Count)
			AlAbrirse(Of frmDesempeñoResistencia)(Sub(d)
													   ' The one session saved above is counted.
													   Assert.Equal("1", Buscar(Of Label)(d, "lblCantSesiones").Text)
													   d.Close()
												   End Sub)
			Clic(frm, "btnVerEvolucion")
			Responder(DialogResult.Yes)
			' After Yes the training ends: it leaves the centre's list, is stored inactive and
			' gets today as its end date.
			Clic(frm, "btnFinalizarEntrenamiento")
			SinFallos()
			Assert.Equal(0, lista.Items.Count)
		End Using
		e.LeerRegistro()
		Assert.False(e.EstaActivo)
		Assert.Equal(Date.Today, e.FechaFin)

		Using frm As New frmYaEntrenados()
			frm.Show()
			' The finished training's horse is listed among the past ones.
			Assert.Equal(New String() {"Veterano"}, Textos(Buscar(Of ListView)(frm, "lstvCaballosEnEntrenamiento"), 0).ToArray())
			Buscar(Of DateTimePicker)(frm, "dtpDesde").Value = Date.Today
			Responder(DialogResult.OK)
			Clic(frm, "btnFiltrar")
			SinFallos()
		End Using
	End Sub

End Class
