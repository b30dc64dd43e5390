Imports GalriRel

' The jobs of the data layer through GalriRel's brokers, on a database made from the schema.
Public Class CaballoPersistenceTests

    ''' <summary>
    ''' The save is what gives the horse its oid, which callers read right after.
    ''' </summary>
    Private Function NuevoCaballo(ByVal nombre As String, ByVal nacimiento As Date, ByVal activo As Boolean) As CCaballo
        Dim caballo As New CCaballo()
        caballo.Nombre = nombre
        caballo.Nacimiento = nacimiento
        caballo.EstaActivo = activo
        caballo.CrearActualizarRegistro()
        Return caballo
    End Function

    <Fact>
    Public Sub HorseIsSavedReadModifiedAndDeletedWithItsDependants()
        ' Each test starts on a fresh database file, so counts such as 0 horses and "the first
        ' entry is at index 1" do not depend on other tests.
        TestDatabase.Create()
        Dim caballo As CCaballo = NuevoCaballo("Lucero", #3/5/2015#, True)

        ' A separate instance read by oid checks what was stored, not what the first object holds
        ' in memory.
        Dim leido As New CCaballo(caballo.oid)
        leido.LeerRegistro()
        Assert.Equal("Lucero", leido.Nombre)
        Assert.Equal(#3/5/2015#, leido.Nacimiento)
        Assert.True(leido.EstaActivo)

        leido.Nombre = "Lucero II"
        leido.CrearActualizarRegistro()
        ' The second save on the same horse is checked through a fresh lookup, so it must have
        ' updated the stored row rather than added one.
        Assert.Equal("Lucero II", CCaballo.GetCaballoDeOID(caballo.oid).Nombre)

        Dim medida As New Medida()
        medida.oidCaballo = caballo.oid
        medida.Fecha = #1/2/2020#
        medida.Altura = 1.5
        medida.CrearActualizarRegistro()
        Dim deEste As New MGFiltro()
        ' Only rows whose oidC equals this horse's oid pass, so the count is that horse's
        ' measurements.
        deEste.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oid)
        Assert.Equal(1, Medida.GetMedidas(deEste).Count)

        ' Deleting the horse also removes its measurement: the same filter drops from 1 to 0.
        leido.EliminarRegistro()
        Assert.Equal(0, CCaballo.GetCantidadDeCaballos())
        Assert.Equal(0, Medida.GetMedidas(deEste).Count)
    End Sub

    <Fact>
    Public Sub OidsFollowEachOther()
        TestDatabase.Create()
        Dim primero As Integer = ManagerBD.GetInstance().GetOID()
        ' Two calls in a row give consecutive numbers, e.g. 41 then 42.
        Assert.Equal(primero + 1, ManagerBD.GetInstance().GetOID())
    End Sub

    <Fact>
    Public Sub FilterWithDateBooleanAndLike()
        TestDatabase.Create()
        ' Lupa is born before 20/3 and Lucia is inactive, so only Lucero and luna pass; luna
        ' matching "LU%" shows the match ignores case.
        NuevoCaballo("Lucero", #3/20/2015#, True)
        NuevoCaballo("luna", #3/21/2015#, True)
        NuevoCaballo("Lucia", #3/21/2015#, False)
        NuevoCaballo("Lupa", #3/19/2015#, True)
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Restored in Finally, since a changed culture would otherwise stay on the thread for
        ' later tests.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-UY")
        Try
            ' 20/3/2015 is written as a D/M literal, as the program writes it under es-UY.
            Dim filtro As New MGFiltro()
            filtro.agregarCondicion("Nacimiento", MGFiltro.Operador.MayorIgual, #3/20/2015#)
            filtro.agregarCondicion("Activo", MGFiltro.Operador.Igual, True)
            filtro.agregarCondicion("Nombre", MGFiltro.Operador.OperadorLike, "LU%")
            filtro.ordenarPor("Nombre")
            Dim nombres As New Collections.Generic.List(Of String)
            For Each caballo As CCaballo In CCaballo.GetCaballos(filtro)
                nombres.Add(caballo.Nombre)
            Next
            Assert.Equal(New String() {"Lucero", "luna"}, nombres.ToArray())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    Private Sub NuevaTarea(ByVal prioridad As String, ByVal fecha As Date, ByVal realizada As Boolean)
        Dim tarea As New CTarea()
        tarea.Nombre = "Tarea"
        ' The description packs priority, date and done flag, so the five rows can be told apart
        ' when inspecting the database.
        tarea.Descripcion = prioridad & " " & fecha.ToString("yyyyMMdd") & " " & realizada.ToString()
        tarea.Prioridad = prioridad
        tarea.Fecha = fecha
        tarea.fueRealizada = realizada
        Assert.True(tarea.CrearActualizarRegistro())
    End Sub

    <Fact>
    Public Sub OverdueTasksOfAPriorityAreThePastOnesNotDone()
        TestDatabase.Create()
        ' Only this task is Alta, already past and not done: the done one, the one due today, the
        ' future one and the Baja one are not counted, giving 1.
        NuevaTarea("Alta", Today.AddDays(-3), False)
        NuevaTarea("Alta", Today.AddDays(-2), True)
        NuevaTarea("Alta", Today, False)
        NuevaTarea("Alta", Today.AddDays(2), False)
        NuevaTarea("Baja", Today.AddDays(-3), False)
        Assert.Equal(1, CTarea.GetCantTareasAtrasadasPorPrioridad("Alta"))
    End Sub

    <Fact>
    Public Sub EntryWhoseHorseWasNeverSetIsStoredForNoHorse()
        TestDatabase.Create()
        Dim rubro As New Rubro()
        rubro.Nombre = "Forraje"
        rubro.CrearActualizarRegistro()
        Dim asiento As New Asiento()
        ' The list comes back as a 1-based Collection, so (1) is the only category on this fresh
        ' database.
        asiento.RubroAsiento = CType(Rubro.GetRubros(Nothing)(1), Rubro)
        asiento.Monto = -50
        Assert.True(asiento.CrearActualizarRegistro())
        ' The horse was never set, and the stored entry reads back with oidC as an empty string.
        Assert.Equal("", CType(Asiento.GetAsientos(Nothing)(1), Asiento).oidC)
    End Sub

End Class
