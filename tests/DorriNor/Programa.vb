Imports DorriNor
Imports GalriRel

''' <summary>
''' The program's state as its start sets it up, for the jobs' tests: Preparar() gives a fresh
''' database from the schema, the user's settings and the shipped dictionary; NuevoCaballo saves a
''' horse through CCaballo as the program does; ArabeYCriollo two horses of one BU and two breeds;
''' NuevoRubro an account category; Responder answers the next InfoMessage with the given result
''' (Cancel closes it).
''' </summary>
Public Module Programa

    Private _contador As Integer

    Public Sub Preparar()
        TestDatabase.Create()
        FormDriver._fallos.Clear()
        If MetodosShared.userConfigSettings Is Nothing Then MetodosShared.userConfigSettings = New dorriNorSettings()
        PrepararTraductor()
        ' The reporting part, as the start hands it the program's settings.
        CRIOReporting.PrintingLogicCommon.DIR_IMG = MetodosShared.DIR_IMG
        CRIOReporting.PrintingLogicCommon.PrintDatosComprador = MetodosShared.DatosComprador
        CRIOReporting.PrintingLogicCommon.PrintTranslator = MetodosShared.Traductor
        CRIOReporting.PrintingLogicCommon.PrintFormatoFecha = MetodosShared.userConfigSettings.FormatoFecha
        CRIOReporting.PrintingLogicCommon.PrintNombreCategoria = MetodosShared.userConfigSettings.NombreCategoría
        CRIOReporting.PrintingLogicCommon.CrioAssembly = GetType(FrmPRINCIPAL).Assembly
    End Sub

    ''' <summary>The dictionary the program ships, loaded as the start loads it.</summary>
    Public Sub PrepararTraductor()
        If MetodosShared.Traductor Is Nothing Then MetodosShared.Traductor = New FormTranslator.Translator(FormTranslator.Translator.Language.Español, CarpetaConDiccionario())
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

    ''' <summary>Two stored horses that carry one BU, an Arabe and a Criolla, named nombre and their breed.</summary>
    Public Function ArabeYCriollo(ByVal nombre As String, ByVal bu As String) As Collections.Generic.List(Of CCaballo)
        Dim guardados As New Collections.Generic.List(Of CCaballo)
        For Each raza As String In {"Arabe", "Criolla"}
            Dim c As New CCaballo
            c.Nombre = nombre & " " & raza
            c.Sexo = "Macho"
            c.BU = bu
            c.Raza = raza
            Assert.True(c.CrearActualizarRegistro())
            guardados.Add(c)
        Next
        Return guardados
    End Function

    Public Function NuevoRubro(ByVal nombre As String, ByVal entrada As Boolean) As Rubro
        Dim r As New Rubro()
        r.Nombre = nombre
        r.esEntrada = entrada
        r.estaActivo = True
        Assert.True(r.CrearActualizarRegistro())
        ' The insert leaves the new id unread, so the stored row is looked up by name.
        For Each guardado As Rubro In Rubro.GetRubros(Nothing)
            If guardado.Nombre = nombre Then Return guardado
        Next
        Return Nothing
    End Function

    ''' <summary>Saves an account entry of today, for the horse given ("" for none).</summary>
    Public Sub NuevoAsiento(ByVal oidC As String, ByVal rubro As Rubro, ByVal monto As Double, ByVal descripcion As String)
        Dim a As New Asiento
        a.Fecha = Date.Today
        a.oidC = oidC
        a.RubroAsiento = rubro
        a.Monto = monto
        a.Descripcion = descripcion
        Assert.True(a.CrearActualizarRegistro())
    End Sub

    Public Sub Responder(ByVal respuesta As DialogResult)
        AlAbrirse(Of InfoMessage)(Sub(m)
                                      m.DialogResult = respuesta
                                      m.Close()
                                  End Sub)
    End Sub

End Module
