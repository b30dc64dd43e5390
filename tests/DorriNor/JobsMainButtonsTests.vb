Imports CommonUI
Imports DorriNor
Imports GalriRel

''' <summary>
''' The main window's buttons: each window made as FrmPRINCIPAL's
''' ClickBoton makes it, driven through its own buttons on a database made from the schema.
''' </summary>
Public Class JobsMainButtonsTests

	Private Shared Sub NuevaRaza(ByVal nombre As String)
		Dim r As New Raza
		r.Nombre = nombre
		Assert.True(r.CrearActualizarRegistro())
	End Sub

	Private Shared Function Fila(ByVal sql As String) As Object
		Dim cmd As New OleDb.OleDbCommand
		cmd.Connection = ManagerBD.GetInstance().GetCONEXION
		cmd.CommandText = sql
		Return cmd.ExecuteScalar()
	End Function

	''' <summary>A mare registered, then her parents assigned; the second BU of the breed is refused.</summary>
	<Fact>
	Public Sub RegisterHorse_ThenParents_KeepsTheSexValue_AndRefusesADuplicateBU()
		Preparar()
		NuevaRaza("Criolla")
		Dim padre As CCaballo = NuevoCaballo("Padrillo", "Macho")
		Using frm As New frmAgregarCaballo
			frm.Show()
			Buscar(Of TextBox)(frm, "TBNombre").Text = "Alta"
			Buscar(Of TextBox)(frm, "TBBU").Text = "X1"
			Buscar(Of ComboBox)(frm, "ComboBoxSexo").SelectedValue = "Hembra"
			Clic(frm, "BotonAgregarCaballo")
			Assert.Equal(1, CInt(Fila("SELECT COUNT(*) FROM Caballos WHERE BU = 'X1' AND Raza = 'Criolla'")))

			' The parents window saves the horse as the form shows it: its sex is the value, not the text.
			AlAbrirse(Of frmSeleccionarPadres)(Sub(d)
												   AlAbrirse(Of frmSeleccCaballo)(Sub(s)
																					  Buscar(Of ListView)(s, "lvCaballos").Items(0).Selected = True
																					  Clic(s, "btnAceptar")
																				  End Sub)
												   Clic(d, "btnSeleccionarPadrillo")
												   Clic(d, "btnAsignarPadres")
											   End Sub)
			Clic(frm, "btnAgregarPadres")
			SinFallos()
			Assert.Equal("Hembra", CStr(Fila("SELECT Sexo FROM Caballos WHERE BU = 'X1'")))
			Assert.Equal(padre.oid, CStr(Fila("SELECT oidPadre FROM Caballos WHERE BU = 'X1'")))

			Clic(frm, "BotonNuevoCaballo")
			Buscar(Of TextBox)(frm, "TBNombre").Text = "Otra"
			Buscar(Of TextBox)(frm, "TBBU").Text = "X1"
			Buscar(Of ComboBox)(frm, "ComboBoxSexo").SelectedValue = "Hembra"
			Buscar(Of ComboBox)(frm, "ComboRazas").SelectedIndex = 1
			Clic(frm, "BotonAgregarCaballo")
			Assert.Equal(1, CInt(Fila("SELECT COUNT(*) FROM Caballos WHERE BU = 'X1'")))
		End Using
	End Sub

	''' <summary>A registered horse without a BU is stored as registered, with BU "NO".</summary>
	<Fact>
	Public Sub RegisterHorse_RegisteredWithoutBU_IsStoredAsRegistered()
		Preparar()
		NuevaRaza("Criolla")
		Using frm As New frmAgregarCaballo
			frm.Show()
			Buscar(Of TextBox)(frm, "TBNombre").Text = "SinBU"
			Buscar(Of CheckBox)(frm, "CheckSinBU").Checked = True
			Buscar(Of ComboBox)(frm, "ComboBoxSexo").SelectedValue = "Hembra"
			Clic(frm, "BotonAgregarCaballo")
		End Using
		Assert.Equal("NO", CStr(Fila("SELECT BU FROM Caballos WHERE Nombre = 'SinBU'")))
		Assert.True(CBool(Fila("SELECT Inscripto FROM Caballos WHERE Nombre = 'SinBU'")))
	End Sub

	''' <summary>Quick add of a category: choosing "no image" clears the preview instead of failing.</summary>
	<Fact>
	Public Sub QuickCategory_NoImageItem_ClearsThePreview()
		Preparar()
		Using frm As New frmAgregarModificarCategoria
			frm.Show()
			Dim combo As ComboBox = Buscar(Of ComboBox)(frm, "comboImagenes")
			combo.SelectedIndex = 2
			Assert.NotNull(Buscar(Of PictureBox)(frm, "pbImagen").Image)
			combo.SelectedIndex = 0
			Assert.Null(Buscar(Of PictureBox)(frm, "pbImagen").Image)
		End Using
	End Sub

	''' <summary>A BU already used in the breed is refused; horses without BU ("No") never clash.</summary>
	<Fact>
	Public Sub QuickEntry_RefusesDuplicateBU_ButNotUnregisteredHorses()
		Preparar()
		NuevaRaza("Criolla")
		Using frm As New frmIngresoRapidoCaballos
			frm.Show()
			For Each bu As String In New String() {"Q1", "Q1", "", ""}
				Buscar(Of TextBox)(frm, "TBQuickNombre").Text = "Rapido"
				Buscar(Of ComboBox)(frm, "ComboQuickSexo").SelectedValue = "Macho"
				Buscar(Of ComboBox)(frm, "ComboRaza").SelectedIndex = 1
				Buscar(Of CheckBox)(frm, "checkBU").Checked = (bu = "")
				Buscar(Of CheckBox)(frm, "checkRP").Checked = True
				Buscar(Of TextBox)(frm, "TBQuickBU").Text = bu
				Clic(frm, "btnGuardar")
			Next
		End Using
		Assert.Equal(1, CInt(Fila("SELECT COUNT(*) FROM Caballos WHERE BU = 'Q1'")))
		Assert.Equal(2, CInt(Fila("SELECT COUNT(*) FROM Caballos WHERE BU = 'No'")))
	End Sub

	''' <summary>A task saved with two horses, reopened, one horse removed, saved again.</summary>
	<Fact>
	Public Sub Task_SavedWithHorses_ThenEdited_KeepsTheRemainingHorse()
		Preparar()
		Dim a As CCaballo = NuevoCaballo("Uno", "Macho")
		Dim b As CCaballo = NuevoCaballo("Dos", "Hembra")
		Using frm As New frmIngresarTarea
			frm.Show()
			Responder(DialogResult.Cancel)
			Clic(frm, "btnGuardar") ' no name: refused with a message
			SinFallos()
			Assert.Equal(0, CInt(Fila("SELECT COUNT(*) FROM Tareas")))
			Buscar(Of TextBox)(frm, "txtTitulo").Text = "Vacunar"
			Buscar(Of TextBox)(frm, "TBDescripcion").Text = "Antigripal"
			frm.caballosAfectados.Add(a, a.oid)
			frm.caballosAfectados.Add(b, b.oid)
			Clic(frm, "btnGuardar")
		End Using
		Dim oid As String = CStr(Fila("SELECT oidTarea FROM Tareas"))
		Assert.Equal("'" & a.oid & "','" & b.oid & "'", CStr(Fila("SELECT Involucrados FROM Tareas")))

		Using frm As New frmIngresarTarea
			frm.tareaActual = CType(CTarea.GetTareas(Nothing)(1), CTarea)
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListView1")
			Assert.Equal(2, lista.Items.Count)
			lista.Items(0).Checked = True
			Clic(frm, "btnQuitarSeleccionados")
			Clic(frm, "btnGuardar")
		End Using
		Assert.Equal(1, CInt(Fila("SELECT COUNT(*) FROM Tareas")))
		Assert.Equal("'" & b.oid & "'", CStr(Fila("SELECT Involucrados FROM Tareas WHERE oidTarea = '" & oid & "'")))
	End Sub

	''' <summary>Stallion and mare picked in the selector; without a type the service is refused with a message, with one it is saved.</summary>
	<Fact>
	Public Sub Service_PickedInTheSelector_NeedsAType_ThenIsSaved()
		Preparar()
		Dim padre As CCaballo = NuevoCaballo("Padrillo", "Macho")
		Dim madre As CCaballo = NuevoCaballo("Yegua", "Hembra")
		Using frm As New frmIngresarServicio
			frm.Show()
			For Each boton As String In New String() {"btnSeleccionarPadrillo", "btnSeleccionarYegua"}
				AlAbrirse(Of frmSeleccCaballo)(Sub(s)
												   Buscar(Of ListView)(s, "lvCaballos").Items(0).Selected = True
												   Clic(s, "btnAceptar")
											   End Sub)
				Clic(frm, boton)
			Next
			Responder(DialogResult.OK)
			Clic(frm, "btnIngresarServicio")
			SinFallos()
			Assert.Equal(0, CInt(Fila("SELECT COUNT(*) FROM Servicios")))
			Buscar(Of ComboBox)(frm, "cbTipoServicio").SelectedValue = 2
			Clic(frm, "btnIngresarServicio")
		End Using
		Assert.Equal(2, CInt(Fila("SELECT TipoServicio FROM Servicios WHERE oidYegua = '" & madre.oid & "' AND oidPadrillo = '" & padre.oid & "'")))
	End Sub

	''' <summary>Clicks a LinkLabel's text (right-aligned) as the mouse does: PerformClick has no counterpart there.</summary>
	Private Shared Sub ClicEnEnlace(ByVal enlace As LinkLabel)
		Dim e As New MouseEventArgs(MouseButtons.Left, 1, enlace.Width - 5, enlace.Height \ 2, 0)
		For Each metodo As String In New String() {"OnMouseDown", "OnMouseUp"}
			GetType(LinkLabel).GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(enlace, New Object() {e})
		Next
	End Sub

	''' <summary>Quick add from the parents window: the sire's "or enter a new one" link opens the quick entry and its new horse is assigned.</summary>
	<Fact>
	Public Sub Parents_QuickAddLink_AssignsTheNewSire()
		Preparar()
		NuevaRaza("Criolla")
		Dim hijo As CCaballo = NuevoCaballo("Potrillo", "Macho")
		Using frm As New frmSeleccionarPadres(hijo)
			frm.Show()
			AlAbrirse(Of frmIngresoRapidoCaballos)(Sub(d)
													   Buscar(Of TextBox)(d, "TBQuickNombre").Text = "Nuevo"
													   Buscar(Of ComboBox)(d, "ComboRaza").SelectedIndex = 1
													   Buscar(Of CheckBox)(d, "checkBU").Checked = True
													   Buscar(Of CheckBox)(d, "checkRP").Checked = True
													   Clic(d, "btnGuardar")
												   End Sub)
			ClicEnEnlace(Buscar(Of LinkLabel)(frm, "linkAgregarPadre"))
			SinFallos()
			Clic(frm, "btnAsignarPadres")
		End Using
		Assert.Equal("NUEVO", CStr(Fila("SELECT p.Nombre FROM Caballos h JOIN Caballos p ON p.oidCaballo = h.oidPadre WHERE h.oidCaballo = '" & hijo.oid & "'")))
	End Sub

	''' <summary>Pedigree tree image export: the PNG is written inside the folder chosen, not beside it.</summary>
	<Fact>
	Public Sub TreeImageExport_WritesIntoTheChosenFolder()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Retrato", "Macho")
		caballo.LeerRef()
		Dim carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "arbol_" & Guid.NewGuid().ToString("N"))
		IO.Directory.CreateDirectory(carpeta)
		Using frm As New frmArbolGen(caballo)
			frm.Show()
			CType(frm.GetType().GetProperty("FolderBrowserDialog1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm, Nothing), FolderBrowserDialog).SelectedPath = carpeta
			AlAbrirse(Of frmConfigExportImagen)(Sub(d) Clic(d, "btnAceptar"))
			' Mono shows the folder dialog as a CommonDialog.DialogForm; it is answered OK, keeping the folder set above.
			Dim timer As New Timer With {.Interval = 50}
			AddHandler timer.Tick, Sub()
									   For Each f As Form In Application.OpenForms
										   If f.Visible AndAlso f.GetType().Name = "DialogForm" Then
											   timer.Stop()
											   f.DialogResult = DialogResult.OK
											   Exit For
										   End If
									   Next
								   End Sub
			timer.Start()
			Clic(frm, "btnExportarComoImagen")
			SinFallos()
		End Using
		' The result message is not modal.
		For Each f As Form In New ArrayList(Application.OpenForms)
			If TypeOf f Is InfoMessage Then f.Close()
		Next
		Assert.True(IO.File.Exists(IO.Path.Combine(carpeta, "retrato_G.png")))
	End Sub

	''' <summary>From the agenda: the task's view lists its horses and its state button saves the toggled state.</summary>
	<Fact>
	Public Sub TaskView_ListsItsHorses_AndSavesTheToggledState()
		Preparar()
		Dim a As CCaballo = NuevoCaballo("Uno", "Hembra")
		Dim t As New CTarea
		t.Nombre = "Herrar"
		t.Descripcion = ""
		t.Fecha = Date.Today
		t.Hora = "9"
		t.Prioridad = "Alta"
		t.CaballosInvolucrados = "'" & a.oid & "'"
		Assert.True(t.CrearActualizarRegistro())
		Using frm As New frmMostrarTarea(CType(CTarea.GetTareas(Nothing)(1), CTarea))
			frm.Show()
			Assert.Equal("(1)Uno", Buscar(Of ListView)(frm, "lvInvolucrados").Items(0).Text)
			Clic(frm, "btnCambiarEstado")
		End Using
		Assert.True(CType(CTarea.GetTareas(Nothing)(1), CTarea).fueRealizada)
	End Sub

	''' <summary>Two tasks saved in a row in one window; the second, its hour untouched, is stored and listed with no time.</summary>
	<Fact>
	Public Sub Task_TwoSavedInARow_TheSecondHasNoTime()
		Preparar()
		Using frm As New frmIngresarTarea
			frm.Show()
			For Each titulo As String In New String() {"Vacunar", "Herrar"}
				Buscar(Of TextBox)(frm, "txtTitulo").Text = titulo
				Buscar(Of TextBox)(frm, "TBDescripcion").Text = titulo
				If titulo = "Vacunar" Then Buscar(Of ComboBox)(frm, "ComboHora").SelectedItem = "14:00"
				Clic(frm, "btnGuardar")
			Next
		End Using
		Assert.Equal("14", CStr(Fila("SELECT Hora FROM Tareas WHERE Nombre = 'Vacunar'")))
		Assert.Equal("--", CStr(Fila("SELECT Hora FROM Tareas WHERE Nombre = 'Herrar'")))
		Using frm As New frmTareas
			frm.Show()
			Assert.Contains("--:--", Textos(Buscar(Of ListView)(frm, "lvTareas"), 1))
		End Using
	End Sub

	''' <summary>From the agenda: a task saved with no horses is listed with 0 horses there and in the search window's task list.</summary>
	<Fact>
	Public Sub Task_WithNoHorses_IsListedWithZero()
		Preparar()
		Using frm As New frmTareas
			frm.Show()
			AlAbrirse(Of frmIngresarTarea)(Sub(d)
											   Buscar(Of TextBox)(d, "txtTitulo").Text = "Limpiar"
											   Buscar(Of TextBox)(d, "TBDescripcion").Text = "Boxes"
											   Clic(d, "btnGuardar")
											   d.Close()
										   End Sub)
			Clic(frm, "btnNuevaTarea")
			SinFallos()
			Assert.Equal(New String() {"0"}, Textos(Buscar(Of ListView)(frm, "lvTareas"), 3).ToArray())
		End Using
		Using frm As New frmElegirTarea
			frm.Show()
			Assert.Equal(New String() {"0"}, Textos(Buscar(Of ListView)(frm, "ListaTareas"), 3).ToArray())
		End Using
	End Sub

	''' <summary>"Realizadas" with a date lists the done tasks of that date alone.</summary>
	<Fact>
	Public Sub TaskAgenda_DoneOnADate_ListsThatDatesDoneTasks()
		Preparar()
		For Each dias As Integer In New Integer() {0, -1}
			Dim t As New CTarea
			t.Nombre = "Hecha" & -dias
			t.Descripcion = ""
			t.Fecha = Date.Today.AddDays(dias)
			t.Hora = "--"
			t.fueRealizada = True
			t.CaballosInvolucrados = ""
			Assert.True(t.CrearActualizarRegistro())
		Next
		Using frm As New frmTareas
			frm.Show()
			Buscar(Of RadioButton)(frm, "RadioB_Realizadas").Checked = True
			Buscar(Of DateTimePicker)(frm, "DateTimeBusqueda").Value = Date.Today
			Buscar(Of CheckBox)(frm, "CheckFecha").Checked = True
			Clic(frm, "btnAtras")
			Assert.Equal(New String() {"Hecha1"}, Textos(Buscar(Of ListView)(frm, "lvTareas"), 2).ToArray())
		End Using
	End Sub

	''' <summary>The search window's task button, "add to an existing task": today's task is not overdue, and the checked horse joins its stored one.</summary>
	<Fact>
	Public Sub TaskChooser_AddsTheCheckedHorseToTheTask()
		Preparar()
		Dim a As CCaballo = NuevoCaballo("Uno", "Macho")
		Dim b As CCaballo = NuevoCaballo("Dos", "Hembra")
		Dim t As New CTarea
		t.Nombre = "Desparasitar"
		t.Descripcion = "Todos"
		t.Hora = "--"
		t.CaballosInvolucrados = "'" & a.oid & "'"
		Assert.True(t.CrearActualizarRegistro())
		Using frm As New frmElegirTarea
			frm.listaCaballos.Add(b, b.oidCaballo)
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListaTareas")
			Assert.Equal(New String() {MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")}, Textos(lista, 5).ToArray())
			Buscar(Of RadioButton)(frm, "RadioB_Agregar").Checked = True
			lista.Items(0).Selected = True
			AlAbrirse(Of frmIngresarTarea)(Sub(d)
											   Clic(d, "btnGuardar")
											   d.Close()
										   End Sub)
			Clic(frm, "btnAceptar")
			SinFallos()
		End Using
		Assert.Equal("'" & a.oid & "','" & b.oid & "'", CStr(Fila("SELECT Involucrados FROM Tareas")))
	End Sub

	''' <summary>The per-horse totals are listed and exported to the spreadsheet file with the horse's name and amount.</summary>
	<Fact>
	Public Sub IncomeAndExpenses_ListsAndExportsTheTotalsPerHorse()
		Preparar()
		Dim c As CCaballo = NuevoCaballo("Vendido", "Macho")
		NuevoAsiento(c.oid, NuevoRubro("Ventas", True), 250, "Venta")
		Dim archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xls")
		Using frm As New frmReporteGastosEntradas
			frm.Show()
			Assert.Equal("Vendido", Buscar(Of ListView)(frm, "lvMontoXCaballo").Items(0).Text)
			' The export behind btnExportarTotalesXCaballo, once its save dialog has given the file.
			frm.GetType().GetMethod("ExportoTotalesPorCaballo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {archivo})
		End Using
		Assert.Contains("<tr><td>Vendido</td><td>250</td></tr>", IO.File.ReadAllText(archivo))
	End Sub

End Class
