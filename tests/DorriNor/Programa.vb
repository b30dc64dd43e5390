Imports System.IO
Imports DorriNor
Imports GalriRel

''' <summary>
''' The program's state as its start sets it up, for the jobs' tests: Preparar() gives a fresh
''' database from the schema, the user's settings and the shipped dictionary; NuevoCaballo saves a
''' horse through CCaballo as the program does.
''' </summary>
Public Module Programa

    Private _contador As Integer

    Public Sub Preparar()
        TestDatabase.Create()
        FormDriver._fallos.Clear()
        If MetodosShared.userConfigSettings Is Nothing Then MetodosShared.userConfigSettings = New dorriNorSettings()
        If MetodosShared.Traductor Is Nothing Then
            Dim carpeta As String = Path.Combine(Path.GetTempPath(), "dorriNorLang_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(carpeta)
            File.Copy(Path.Combine(RaizDelProyecto(), "006_FormTranslator", "src", "dorriNorLang.xml"), Path.Combine(carpeta, "dorriNorLang.xml"))
            MetodosShared.Traductor = New FormTranslator.Translator(FormTranslator.Translator.Language.Español, carpeta)
        End If
    End Sub

    ''' <summary>Saves a new horse with a unique BU and RP and returns it.</summary>
    Public Function NuevoCaballo(ByVal nombre As String, ByVal sexo As String) As CCaballo
        _contador += 1
        Dim c As New CCaballo
        c.Nombre = nombre
        c.Sexo = sexo
        c.BU = "BU" & _contador.ToString
        c.RP = "RP" & _contador.ToString
        c.Raza = "Criolla"
        c.Pelo = "Zaino"
        Assert.True(c.CrearActualizarRegistro())
        Return c
    End Function

End Module
