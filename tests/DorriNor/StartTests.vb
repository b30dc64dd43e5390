Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO
Imports System.Text.RegularExpressions
Imports DorriNor

''' <summary>
''' The README's start command (scripts/start.sh) run as a new user: HOME is a fresh folder, so the
''' settings and the registry that keeps the trial counter are that user's own. The program's
''' windows are found by their text on the test's X display with xdotool, and clicked the same way.
''' </summary>
Public Class StartTests

	Private Shared Function Xdotool(ByVal argumentos As String) As String
		Return Salida("xdotool", argumentos).Trim()
	End Function

	''' <summary>The first visible window whose text starts with texto, waited for up to segundos.</summary>
	Private Shared Function Esperar(ByVal texto As String, ByVal segundos As Integer) As String
		For i As Integer = 1 To segundos * 2
			Dim ventanas As String = Xdotool("search --onlyvisible --name ""^" & Regex.Escape(texto) & """")
			If ventanas <> "" Then Return ventanas.Split(ControlChars.Lf)(0)
			Threading.Thread.Sleep(500)
		Next
		Return Nothing
	End Function

	''' <summary>A window's X, Y, width and height on the screen.</summary>
	Private Shared Function Geometria(ByVal ventana As String) As Integer()
		Dim valores As New Dictionary(Of String, Integer)
		For Each linea As String In Xdotool("getwindowgeometry --shell " & ventana).Split(ControlChars.Lf)
			valores(linea.Split("="c)(0)) = CInt(linea.Split("="c)(1))
		Next
		Return New Integer() {valores("X"), valores("Y"), valores("WIDTH"), valores("HEIGHT")}
	End Function

	''' <summary>Runs the start command as the user whose home folder is given.</summary>
	Private Shared Function Iniciar(ByVal home As String) As Process
		Dim inicio As New ProcessStartInfo("bash", """" & Path.Combine(RaizDelProyecto(), "scripts", "start.sh") & """")
		inicio.UseShellExecute = False
		inicio.EnvironmentVariables("HOME") = home
		Return Process.Start(inicio)
	End Function

	''' <summary>
	''' The texts the program shows, read through a copy in home of the dictionary the start lays in
	''' the data folder (GetTextFor writes unknown keys back into its file).
	''' </summary>
	Private Shared Function Textos(ByVal home As String) As FormTranslator.Translator
		Dim diccionario As String = Path.Combine(CStr(MetodosShared.GetBaseFolder()), "dorriNorLang.xml")
		For i As Integer = 1 To 60
			If File.Exists(diccionario) Then Exit For
			Threading.Thread.Sleep(500)
		Next
		File.Copy(diccionario, Path.Combine(home, "dorriNorLang.xml"), True)
		Return New FormTranslator.Translator(FormTranslator.Translator.Language.Español, home)
	End Function

	<Fact>
	Public Sub Start_AsNewUser_ShowsTheTrialWith30RunsLeftThenTheMainWindow()
		Dim home As String = Path.Combine(Path.GetTempPath(), "home_" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(home)
		' The data folder's dictionary as a fresh install lays it (the start copies it only where none is).
		Directory.CreateDirectory(CStr(MetodosShared.GetBaseFolder()))
		File.Copy(Path.Combine(RaizDelProyecto(), "006_FormTranslator", "src", "dorriNorLang.xml"), Path.Combine(CStr(MetodosShared.GetBaseFolder()), "dorriNorLang.xml"), True)
		Dim programa As Process = Iniciar(home)
		Try
			Dim traductor As FormTranslator.Translator = Textos(home)

			' The trial screen reads the runs left, and a new user's counter: this run counted 30 and left 29.
			Dim restan As String = Esperar(String.Format(traductor.GetTextFor("_intl_TrialRestanXEjecucionesDeY_"), 30, 30), 60)
			Assert.NotNull(restan)
			Assert.Contains("30", Xdotool("getwindowname " & restan))
			Dim salir As String = Esperar(traductor.GetTextFor("_intl_TrialSALIR_"), 5)
			Assert.NotNull(salir)
			Assert.Contains(">29<", File.ReadAllText(Path.Combine(home, ".mono/registry/CurrentUser/software/mirerocc60/values.xml")))

			' Its exit button is enabled after TiempoTrialForm seconds; then the main window is left.
			Threading.Thread.Sleep(4000)
			Xdotool("mousemove --window " & salir & " 10 10 click 1")
			Dim boton As String = Esperar(traductor.GetTextFor("_intl_MAIN_Buscador_"), 30)
			Dim principal As String = Esperar(traductor.GetTextFor("_intl_MainTitle_"), 5)
			Assert.NotNull(boton)
			Assert.NotNull(principal)
			' The button column lies inside the window (under Mono the window keeps its scaled size).
			Dim b As Integer() = Geometria(boton), v As Integer() = Geometria(principal)
			Assert.InRange(b(0), v(0) + v(2) \ 2, v(0) + v(2))
			Assert.Null(Esperar(traductor.GetTextFor("_intl_TrialSALIR_"), 1))
		Finally
			If Not programa.HasExited Then programa.Kill()
			programa.WaitForExit()
			Directory.Delete(home, True)
		End Try
	End Sub

	''' <summary>
	''' A user whose 30 trial runs are used up gets the trial end screen at the next start, and its
	''' exit ends the program (under Mono the program used to start again at the same screen).
	''' </summary>
	<Fact>
	Public Sub Start_AfterTheLastTrialRun_ShowsTheTrialEndWhoseExitEndsTheProgram()
		Dim home As String = Path.Combine(Path.GetTempPath(), "home_" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(home)
		Dim programa As Process = Nothing
		Try
			For i As Integer = 1 To 30
				programa = Iniciar(home)
				Dim trial As String = Esperar(Textos(home).GetTextFor("_intl_TrialSALIR_"), 60)
				programa.Kill()
				programa.WaitForExit()
				Assert.NotNull(trial)
			Next
			programa = Iniciar(home)
			Dim salir As String = Esperar(Textos(home).GetTextFor("_intl_TrialExit_"), 60)
			Assert.NotNull(salir)
			Dim b As Integer() = Geometria(salir)
			Xdotool("mousemove " & (b(0) + b(2) \ 2) & " " & (b(1) + b(3) \ 2) & " click 1")
			Assert.True(programa.WaitForExit(20000))
		Finally
			If programa IsNot Nothing AndAlso Not programa.HasExited Then programa.Kill()
			Directory.Delete(home, True)
		End Try
	End Sub

End Class
