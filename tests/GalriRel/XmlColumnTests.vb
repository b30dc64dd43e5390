Imports GalriRel

Public Class XmlColumnTests

    <Fact>
    Public Sub DietMealsSurviveSaveAndRead()
        TestDatabase.Create()
        Dim dieta As New Alimentacion With {.Nombre = "Invierno", .Descripcion = "Ración"}
        ' Meals are rows of a typed dataset held by the diet, and they must be saved and read back
        ' along with it.
        Dim comida As ComidasDiarias.ComidasRow = dieta.Comidas.Comidas.NewComidasRow
        comida.Turno = 2
        comida.TipoAlimento = 5
        comida.Descripcion = "Avena"
        comida.Cantidad = "3 kg"
        comida.TipoDeComida = 1
        dieta.Comidas.Comidas.AddComidasRow(comida)
        Assert.True(dieta.CrearActualizarRegistro())

        ' A new object built from the saved oid, so LeerRegistro reads from the database rather
        ' than reusing the in-memory rows.
        Dim leida As New Alimentacion(dieta.oid)
        leida.LeerRegistro()

        Dim fila As ComidasDiarias.ComidasRow = leida.Comidas.Comidas.Rows(0)
        Assert.Equal(1, leida.Comidas.Comidas.Rows.Count)
        Assert.Equal(2, fila.Turno)
        Assert.Equal(5, fila.TipoAlimento)
        Assert.Equal("Avena", fila.Descripcion)
        Assert.Equal("3 kg", fila.Cantidad)
        Assert.Equal(1, fila.TipoDeComida)
    End Sub

    <Fact>
    Public Sub TrainingDefinitionExercisesSurviveSaveAndRead()
        TestDatabase.Create()
        Dim definicion As New DefinicionEntrenamiento With {.Nombre = "Raid", .Descripcion = "Fondo", .EstaActivo = True}
        ' The second exercise names "Ej1" as its parent, forming a tree; the root's parent is "".
        definicion.Esquema.Ejercicios.AddEjerciciosRow("Ej1", "", "Trote", "Suave", "", 0, True)
        definicion.Esquema.Ejercicios.AddEjerciciosRow("Ej2", "Ej1", "Galope", "Largo", "bien", 4, True)
        Assert.True(definicion.CrearActualizarRegistro())

        Dim leida As New DefinicionEntrenamiento(definicion.oid)
        leida.LeerRegistro()

        ' Rows are read by position, so the check also needs the insertion order to survive the
        ' round trip.
        Dim raiz As EsquemaEntrenamiento.EjerciciosRow = leida.Esquema.Ejercicios.Rows(0)
        Dim hijo As EsquemaEntrenamiento.EjerciciosRow = leida.Esquema.Ejercicios.Rows(1)
        Assert.Equal(2, leida.Esquema.Ejercicios.Count)
        Assert.Equal("", raiz.idPadre)
        Assert.Equal("Trote", raiz.Nombre)
        Assert.Equal("Ej1", hijo.idPadre)
        Assert.Equal("Largo", hijo.DescripcionTooltip)
        Assert.Equal("bien", hijo.ValueObservaciones)
        Assert.Equal(4, hijo.ValueValoracion)
    End Sub

End Class
