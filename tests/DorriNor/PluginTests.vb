Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO
Imports System.Linq
Imports DorriNor
Imports GalriRel

''' <summary>
''' The plug-in host (HostServices) with the stand-in plug-in stubs/SamplePlugin, as the program
''' finds it in its Plugins folder and runs its functions from the catalogue and the search window.
''' </summary>
Public Class PluginTests

	''' <summary>A Plugins folder holding the stand-in and a file that is no plug-in; the program's host scans it.</summary>
	Private Shared Function Cargar() As String
		' Each call makes its own GUID-named folder under the temp path, so a scan only sees the
		' files copied here and not folders from earlier calls.
		Dim carpeta As String = Path.Combine(Path.GetTempPath(), "Plugins_" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(carpeta)
		' The sample plug-in is copied from its Debug build output under the project root, so that
		' project must be built first; File.Copy throws if the DLL is absent.
		File.Copy(Path.Combine(RaizDelProyecto(), "stubs", "SamplePlugin", "bin", "Debug", "SamplePlugin.dll"), Path.Combine(carpeta, "SamplePlugin.dll"))
		' An empty text file sits beside the DLL; the count of one asserted in the first test
		' shows the scan passes it over.
		File.WriteAllText(Path.Combine(carpeta, "Leame.txt"), "")
		' The scan loads into the shared MetodosShared.Host, which is where Plugin() and the forms
		' later read AvailablesPlugins from.
		MetodosShared.Host.FindPlugins(carpeta)
		Return carpeta
	End Function

	''' <summary>
	''' Takes the first loaded entry, so it depends on a scan having run and found the sample
	''' plug-in at index 0.
	''' </summary>
	Private Shared Function Plugin() As PluginInterfaces.IPlugin
		Return CType(MetodosShared.Host.AvailablesPlugins(0), PluginTypes.PluginInstance).Instance
	End Function

	''' <summary>What the stand-in's last function showed; its windows are closed.</summary>
	Private Shared Function Resultado() As String
		' OpenForms is copied into a list before the loop because closing a form removes it from
		' the collection being walked; forms titled with the plug-in's Name are the ones it
		' opened.
		For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
			If f.Text = Plugin().Name Then f.Close()
		Next
		' Resultado is read by name at run time rather than through IPlugin; the search-window
		' test expects Nothing here before any horse is selected.
		Return CStr(CallByName(Plugin(), "Resultado", CallType.Get))
	End Function

	<Fact>
	Public Sub FindPlugins_LoadsTheStandInWithItsFunctions_OnceWhenScannedAgain()
		Dim carpeta As String = Cargar()
		' A second scan of the same folder; the count of one below shows the plug-in is not added
		' twice.
		MetodosShared.Host.FindPlugins(carpeta)

		Assert.Equal(1, MetodosShared.Host.AvailablesPlugins.Count)
		Dim encontrado As PluginTypes.PluginInstance = MetodosShared.Host.AvailablesPlugins.Find("Contador de caballos")
		Assert.Equal(Path.Combine(carpeta, "SamplePlugin.dll"), encontrado.AssemblyPath)
		Assert.NotNull(encontrado.Instance.Host)
		Dim lugares As String = ""
		' Joins each function row's id and location, e.g. id "total" with location 1 gives "total1
		' ", so the check also fixes the row order.
		For Each f As PluginInterfaces.PluginConfigDS.FuncionesRow In encontrado.Configuration.Funciones.Rows
			lugares &= f.idFuncion & f.Ubicacion & " "
		Next
		Assert.Equal("total1 yeguas3 competencias2 ", lugares)
	End Sub

	<Fact>
	Public Sub Catalogue_RunsTheDefaultFunction_AndFunctionsReadTheHorsesThroughTheHost()
		' Preparar gives a fresh database, so the two horses added next are the only ones and the
		' count reads 2.
		Preparar()
		NuevoCaballo("Uno", "Macho")
		NuevoCaballo("Dos", "Hembra")
		' Plug-ins are loaded before frmFunciones opens, since the form lists what
		' AvailablesPlugins holds.
		Cargar()

		Using frm As New frmFunciones()
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "lvPlugins")
			Assert.Equal(1, lista.Items.Count)
			' Selecting the row fills the detail labels; the load button then runs the plug-in's
			' default function, which counts both horses.
			lista.Items(0).Selected = True
			Assert.Equal("Stand-in", Buscar(Of Control)(frm, "lblAutor").Text)
			Clic(frm, "btnLoadFunction")
			Assert.Equal("Caballos: 2", Resultado())
		End Using
		' A main-window button runs its function as MenuItemPlugin_Click does: a new host, then the id.
		Plugin().Host = New HostServices
		' The function reads horses through the newly set host; one of the two is "Hembra", hence
		' "Yeguas: 1".
		Plugin().ExecuteFunction("yeguas")
		Assert.Equal("Yeguas: 1", Resultado())
	End Sub

	<Fact>
	Public Sub SearchWindow_RunsTheFunctionOnTheSelectedHorse_AndNothingWithoutOne()
		Preparar()
		Dim corredor As CCaballo = NuevoCaballo("Corredor", "Macho")
		NuevoCaballo("Quieto", "Hembra")
		Dim competencia As New CCompetencia()
		competencia.oidC = corredor.oidCaballo
		competencia.Fecha = Date.Today
		Assert.True(competencia.CrearActualizarRegistro())
		Cargar()

		Using frm As New frmBuscador()
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListaCaballos")
			' The plug-in function is the last entry of the list's context menu.
			Dim funcion As MenuItem = lista.ContextMenu.MenuItems(lista.ContextMenu.MenuItems.Count - 1)
			Assert.Equal("Competencias", funcion.Text)
			' With no row selected the click runs nothing and no result is recorded.
			funcion.PerformClick()
			Assert.Null(Resultado())

			For Each item As ListViewItem In lista.Items
				' Only the row whose tagged horse matches corredor ends up selected; every other
				' row is deselected.
				item.Selected = CType(item.Tag, CCaballo).oidCaballo = corredor.oidCaballo
			Next
			funcion.PerformClick()
			Assert.Equal("Corredor: 1 competencias", Resultado())
			' A fresh HostServices still reports the horse chosen in the window, so the selection
			' is kept in shared state rather than in one host.
			Assert.Equal(corredor.oidCaballo, New HostServices().GetCaballoSeleccionado())
		End Using
	End Sub

	<Fact>
	Public Sub HostDataCalls_ReturnOnlyTheGivenHorsesRows()
		Preparar()
		Dim con As CCaballo = NuevoCaballo("Con datos", "Hembra")
		Dim sin As CCaballo = NuevoCaballo("Sin datos", "Macho")
		Dim competencia As New CCompetencia()
		competencia.oidC = con.oidCaballo
		competencia.Fecha = Date.Today
		Assert.True(competencia.CrearActualizarRegistro())
		Dim imagen As New CImagen()
		imagen.oidC = con.oidCaballo
		imagen.Nombre = "Perfil"
		Assert.True(imagen.CrearActualizarRegistro())
		Dim entrenamiento As New CEntrenamiento()
		entrenamiento.oidC = con.oidCaballo
		entrenamiento.FechaInicio = Date.Today
		Assert.True(entrenamiento.CrearActualizarRegistro())

		Dim host As New HostServices()
		' Clears the shared selection left by earlier tests; with none, the host returns "".
		MetodosShared.idCaballoSeleccionadoPlugin = Nothing
		Assert.Equal("", host.GetCaballoSeleccionado())
		' The argument filters the horses; only "Con datos" is Hembra.
		Assert.Equal("Con datos", host.GetCaballos("Sexo = 'Hembra'").Tables(0).Rows(0)("Nombre"))
		' Each case pairs a horse with the row count expected from all three calls: 1 for the
		' horse given one competition, image and training, 0 for the other.
		For Each caso As Object() In {New Object() {con, 1}, New Object() {sin, 0}}
			Dim oid As String = CType(caso(0), CCaballo).oidCaballo
			Assert.Equal(caso(1), host.GetCompetencias(oid).Tables(0).Rows.Count)
			Assert.Equal(caso(1), host.GetImagenesDeUnCaballos(oid).Tables(0).Rows.Count)
			Assert.Equal(caso(1), host.GetEntrenamientos(oid).Tables(0).Rows.Count)
		Next
	End Sub

	<Fact>
	Public Sub Host_GivesThePluginDatabaseAndTheBreedersNameAndLogo()
		' The plug-in database is laid in the data folder by the start, as an installer did.
		Process.Start("bash", """" & Path.Combine(RaizDelProyecto(), "scripts", "prepare-data.sh") & """").WaitForExit()
		Dim host As New HostServices()

		Dim conexion As OleDb.OleDbConnection = host.GetConexionBD()
		Assert.Equal(ConnectionState.Open, conexion.State)
		' The plug-in database comes as a separate open connection, not the program's main one.
		Assert.NotSame(ManagerBD.GetInstance().GetCONEXION(), conexion)
		Dim consulta As New OleDb.OleDbCommand()
		consulta.Connection = conexion
		consulta.CommandText = "SELECT 1"
		' The query's result is compared with a Long 1, the type the provider returns here.
		Assert.Equal(1L, consulta.ExecuteScalar())

		Assert.Equal(MetodosShared.DatosComprador.GetNombreCabaña(), host.GetNombreCriador())
		Assert.NotNull(host.GetLogoCriador())
	End Sub

End Class
