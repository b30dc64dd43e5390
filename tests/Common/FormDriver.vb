Imports System.Collections.Generic
Imports System.IO

''' <summary>
''' Drives the program's windows as a user does, for the tests of every job: RaizDelProyecto and
''' CarpetaConDiccionario find the checkout and copy its dictionary; Buscar/Clic find a control by name and click
''' it; Textos reads a list's column; AlAbrirse(Of T)(accion) answers the next T dialog (modal ones too) from a timer that runs
''' inside its loop; SinFallos() fails the test with what went wrong inside those dialogs (a dialog
''' left open two seconds after its action is closed and counted); IniciadoDesdeElPath notes what an action hands a program it starts
''' from PATH, AbiertoEnElEscritorio what it hands the desktop's opener.
''' </summary>
Public Module FormDriver

    Friend ReadOnly _fallos As New List(Of String)

    ''' <summary>The checkout's root folder (the one that holds 006_FormTranslator).</summary>
    Public Function RaizDelProyecto() As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(dir.FullName, "006_FormTranslator"))
            dir = dir.Parent
        Loop
        Return dir.FullName
    End Function

    ''' <summary>A fresh folder holding a copy of the dictionary the program ships.</summary>
    Public Function CarpetaConDiccionario() As String
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "dorriNorLang_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        File.Copy(Path.Combine(RaizDelProyecto(), "006_FormTranslator", "src", "dorriNorLang.xml"), Path.Combine(carpeta, "dorriNorLang.xml"))
        Return carpeta
    End Function

    Public Function Buscar(Of T As Control)(ByVal padre As Control, ByVal nombre As String) As T
        Dim hallados As Control() = padre.Controls.Find(nombre, True)
        Assert.NotEmpty(hallados)
        Return CType(hallados(0), T)
    End Function

    ''' <summary>Clicks the named button (a Button or the program's MGButton) as a user would.</summary>
    Public Sub Clic(ByVal padre As Control, ByVal boton As String)
        Dim control As Control = Buscar(Of Control)(padre, boton)
        control.GetType().GetMethod("PerformClick").Invoke(control, Nothing)
    End Sub

    ''' <summary>The texts of one column of a list, top to bottom.</summary>
    Public Function Textos(ByVal lista As ListView, ByVal columna As Integer) As List(Of String)
        Dim r As New List(Of String)
        For Each item As ListViewItem In lista.Items
            r.Add(item.SubItems(columna).Text)
        Next
        Return r
    End Function

    Public Sub AlAbrirse(Of T As Form)(ByVal accion As Action(Of T))
        Dim timer As New Timer()
        timer.Interval = 50
        AddHandler timer.Tick,
            Sub(s As Object, e As EventArgs)
                Dim dialogo As T = Nothing
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is T AndAlso f.Visible Then dialogo = CType(f, T)
                Next
                If dialogo Is Nothing Then Exit Sub
                timer.Stop()
                timer.Dispose()
                Try
                    accion(dialogo)
                Catch ex As Exception
                    _fallos.Add(ex.ToString())
                End Try
                ' A dialog closes on the next turn of its loop, so it is checked a little later.
                Dim control As New Timer()
                control.Interval = 2000
                AddHandler control.Tick,
                    Sub(s2 As Object, e2 As EventArgs)
                        control.Stop()
                        control.Dispose()
                        If Not dialogo.IsDisposed AndAlso dialogo.Visible Then
                            _fallos.Add(GetType(T).Name & " stayed open")
                            dialogo.Close()
                        End If
                    End Sub
                control.Start()
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Runs accion with a stand-in for programa on PATH that notes its first argument when started, and returns
    ''' that argument (Nothing after ten seconds without a start).
    ''' </summary>
    Public Function IniciadoDesdeElPath(ByVal programa As String, ByVal accion As Action) As String
        Dim bin As String = Path.Combine(Path.GetTempPath(), "bin_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(bin)
        Dim abierto As String = Path.Combine(bin, "abierto.txt")
        File.WriteAllText(Path.Combine(bin, programa), "#!/bin/sh" & vbLf & "echo ""$1"" > '" & abierto & "'" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & Path.Combine(bin, programa) & """").WaitForExit()
        Dim path0 As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path0)
        Try
            accion()
        Finally
            Environment.SetEnvironmentVariable("PATH", path0)
        End Try
        Dim limite As Date = Now.AddSeconds(10)
        Do Until File.Exists(abierto) OrElse Now > limite
            Threading.Thread.Sleep(100)
        Loop
        If Not File.Exists(abierto) Then Return Nothing
        Return File.ReadAllText(abierto).Trim()
    End Function

    ''' <summary>The path accion hands the desktop's opener (xdg-open), through IniciadoDesdeElPath.</summary>
    Public Function AbiertoEnElEscritorio(ByVal accion As Action) As String
        Return IniciadoDesdeElPath("xdg-open", accion)
    End Function

    ''' <summary>What programa, started with argumentos, writes to its standard output.</summary>
    Public Function Salida(ByVal programa As String, ByVal argumentos As String) As String
        Dim inicio As New Diagnostics.ProcessStartInfo(programa, argumentos)
        inicio.UseShellExecute = False
        inicio.RedirectStandardOutput = True
        Using p As Diagnostics.Process = Diagnostics.Process.Start(inicio)
            Dim texto As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return texto
        End Using
    End Function

    Public Sub SinFallos()
        Dim fallos As String = String.Join(Environment.NewLine, _fallos.ToArray())
        _fallos.Clear()
        Assert.Equal("", fallos)
    End Sub

End Module
