Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection
Imports DorriNor
Imports GalriRel

''' <summary>
''' Jobs of the start and main window and of the Herramientas/Ayuda menus, through the
''' classes FrmPRINCIPAL joins. FrmPRINCIPAL itself is not made here: its constructor counts a trial
''' run in the test user's registry (StartTests runs it as a new user instead).
''' </summary>
Public Class JobsMainWindowTests

	''' <summary>A member of the program's Friend modules (MetodosLoader, MetodosCaballos).</summary>
	Private Shared Sub Llamar(ByVal modulo As String, ByVal metodo As String, ParamArray argumentos As Object())
		GetType(FrmPRINCIPAL).Assembly.GetType("DorriNor." & modulo, True).GetMethod(metodo).Invoke(Nothing, argumentos)
	End Sub

	''' <summary>Answers the import's progress window once its worker has ended.</summary>
	Private Shared Sub CerrarAvance()
		AlAbrirse(Of frmAvanceImportacion)(
			Sub(f)
				Dim salir As Control = Buscar(Of Control)(f, "btnSalir")
				Dim limite As Date = Now.AddSeconds(20)
				Do Until salir.Enabled OrElse Now > limite
					Application.DoEvents()
				Loop
				Clic(f, "btnSalir")
			End Sub)
	End Sub

	<Fact>
	Public Sub CrashReport_ShowsTheMessageAndAppendsTheExceptionToErrorLog()
		Preparar()
		Directory.CreateDirectory(CStr(MetodosShared.GetBaseFolder()))
		Dim mensaje As String = "fallo " & Guid.NewGuid().ToString("N")
		Dim visto As Boolean = False
		AlAbrirse(Of InfoMessage)(Sub(f)
									  visto = True
									  Clic(f, "BotonSI")
								  End Sub)
		GetType(FrmPRINCIPAL).GetMethod("UnhandledExceptionCatcher", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, New Object() {Nothing, New Threading.ThreadExceptionEventArgs(New InvalidOperationException(mensaje))})
		SinFallos()
		Assert.True(visto)
		Dim log As New ErrorLog
		log.ReadXml(Path.Combine(CStr(MetodosShared.GetBaseFolder()), "ErrorLog.xml"))
		Assert.Single(log.Bitacora.Select("Mensaje = '" & mensaje & "'"))
	End Sub

	''' <summary>
	''' A .crioc made by the export's own steps in a folder other than the current one, imported into
	''' a new database, then again: the second time every horse repeats and CRIOLoader asks.
	''' </summary>
	<Fact>
	Public Sub ImportCrioc_LoadsTheExportedHorses_AndAsksAboutRepeatedOnes()
		Preparar()
		Dim carpeta As String = Path.Combine(Path.GetTempPath(), "crioc_" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(carpeta)
		Dim tmp As String = Path.Combine(carpeta, "caballos.crioC.tmp")
		ComponentXML.getInstancia.BorrarDataSET()
		For Each c As CCaballo In New CCaballo() {NuevoCaballo("Exportado Macho", "Macho"), NuevoCaballo("Exportada Hembra", "Hembra")}
			Llamar("MetodosCaballos", "ExportoArbol", c, New Stack)
		Next
		ComponentXML.getInstancia.WriteXML(tmp)
		ComponentXML.getInstancia.BorrarDataSET()
		Assert.True(MetodosShared.ComprimirArchivo(tmp))
		Dim archivo As String = Path.Combine(carpeta, "caballos.crioC")
		Assert.Equal(tmp, MetodosShared.DescomprimirArchivo(archivo))
		Assert.True(File.Exists(tmp))

		Preparar()
		CerrarAvance()
		Llamar("MetodosLoader", "CargoCaballosDeArchivoCRIOC", archivo)
		SinFallos()
		Dim nombres As New List(Of String)
		For Each c As CCaballo In CCaballo.GetCaballos(New MGFiltro())
			nombres.Add(c.Nombre)
		Next
		nombres.Sort()
		Assert.Equal(New String() {"Exportada Hembra", "Exportado Macho"}, nombres.ToArray())
		Assert.False(File.Exists(tmp))

		Dim pregunta As CRIOLoader = Nothing
		AlAbrirse(Of CRIOLoader)(Sub(f)
									 pregunta = f
									 Clic(f, "ControlMiBoton2")
								 End Sub)
		CerrarAvance()
		Llamar("MetodosLoader", "CargoCaballosDeArchivoCRIOC", archivo)
		SinFallos()
		Assert.Equal("Mantener", pregunta.answer)
		Assert.Equal(2, CCaballo.GetCantidadDeCaballos())
	End Sub

	''' <summary>Open the data folder: the folder is handed to the desktop's opener, here one that notes it.</summary>
	<Fact>
	Public Sub OpenDataFolder_HandsTheFolderToTheDesktop()
		Dim abierto As String = AbiertoEnElEscritorio(Sub()
														  Dim principal As Object = Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(FrmPRINCIPAL))
														  GetType(FrmPRINCIPAL).GetMethod("mnuItemVerDatos_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(principal, New Object() {Nothing, EventArgs.Empty})
													  End Sub)
		Assert.Equal(CStr(MetodosShared.GetBaseFolder()), abierto)
	End Sub

	''' <summary>Wipe demo data: the horses and their own records go; the tasks stay.</summary>
	<Fact>
	Public Sub WipeDemoData_RemovesHorsesAndTheirRecordsOnly()
		Preparar()
		Dim c As CCaballo = NuevoCaballo("Demo", "Macho")
		Dim comp As New CCompetencia
		comp.oidC = c.oid
		comp.Descripcion = "Raid"
		comp.Fecha = Date.Today
		Assert.True(comp.CrearActualizarRegistro())
		Dim t As New CTarea
		t.Nombre = "Queda"
		t.Fecha = Date.Today
		Assert.True(t.CrearActualizarRegistro())

		Call New DBUpdateScripts().LimpiarBaseDeDatosDEMO()

		Assert.Equal(0, CCaballo.GetCantidadDeCaballos())
		Assert.Empty(CCompetencia.GetCompetencias(New MGFiltro()))
		Assert.Single(CTarea.GetTareas(New MGFiltro()))
	End Sub

	''' <summary>A zip that can't be made (a folder holds its name): the file it was to hold stays.</summary>
	<Fact>
	Public Sub Zip_ThatCannotBeMade_KeepsTheFileItWasToHold()
		Dim carpeta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "zip_" & Guid.NewGuid().ToString("N"))).FullName
		Dim tmp As String = Path.Combine(carpeta, "caballos.crioC.tmp")
		File.WriteAllText(tmp, "<DataSetXML />")
		Directory.CreateDirectory(Path.Combine(carpeta, "caballos.crioC"))
		Assert.False(MetodosShared.ComprimirArchivo(tmp))
		Assert.True(File.Exists(tmp))
		Directory.Delete(carpeta, True)
	End Sub

	''' <summary>
	''' A .crioc horse whose BU a stored horse of another breed also carries: keeping and then
	''' overwriting both reach the stored horse of its own breed, and the other one stays as it was.
	''' </summary>
	<Fact>
	Public Sub ImportCrioc_ABUAnotherBreedAlsoCarries_UpdatesTheHorseOfItsOwnBreed()
		Preparar()
		Dim carpeta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "crioc_" & Guid.NewGuid().ToString("N"))).FullName
		Dim tmp As String = Path.Combine(carpeta, "caballos.crioC.tmp")
		ComponentXML.getInstancia.BorrarDataSET()
		Dim exportado As CCaballo = NuevoCaballo("Importado", "Macho")
		Llamar("MetodosCaballos", "ExportoArbol", exportado, New Stack)
		ComponentXML.getInstancia.WriteXML(tmp)
		ComponentXML.getInstancia.BorrarDataSET()
		Assert.True(MetodosShared.ComprimirArchivo(tmp))
		Dim archivo As String = Path.Combine(carpeta, "caballos.crioC")

		Preparar()
		Dim guardados As List(Of CCaballo) = ArabeYCriollo("Guardado", exportado.BU)
		For Each boton As String In {"ControlMiBoton2", "ControlMiBoton3"}
			AlAbrirse(Of CRIOLoader)(Sub(f) Clic(f, boton))
			CerrarAvance()
			Llamar("MetodosLoader", "CargoCaballosDeArchivoCRIOC", archivo)
			SinFallos()
			Dim propio As CCaballo = CCaballo.GetCaballoDeOID(guardados(1).oidCaballo)
			' Keeping adds the coat the stored horse lacked; overwriting takes the imported name.
			Assert.Equal("Zaino", propio.Pelo)
			Assert.Equal(If(boton = "ControlMiBoton2", "Guardado Criolla", "Importado"), propio.Nombre)
			Dim otro As CCaballo = CCaballo.GetCaballoDeOID(guardados(0).oidCaballo)
			Assert.Equal("Guardado Arabe", otro.Nombre)
			Assert.Equal("Arabe", otro.Raza)
		Next
		Assert.Equal(2, CCaballo.GetCantidadDeCaballos())
		Directory.Delete(carpeta, True)
	End Sub

End Class
