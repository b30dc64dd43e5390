Imports GalriRel

Public Class DataSetXMLTests

    <Fact>
    Public Sub HorseWithBreederAndCompetitionsSurvivesWriteAndRead()
        Dim archivo As String = IO.Path.GetTempFileName()
        Dim criador As New CCriador With {.oidCriador = "Cr1", .Nombre = "Los Robles", .Ciudad = "Tacuarembó", .Direccion = "", .Telefonos = "099", .Email = "a@b.uy"}
        Dim padre As New CCaballo With {.oidCaballo = "P1", .Nombre = "Padre", .Nacimiento = New Date(2001, 3, 4)}
        Dim caballo As New CCaballo With {.oidCaballo = "C1", .Nombre = "Ñandú", .Nacimiento = New Date(2010, 10, 20), .Criador = "Cr1", .Padre = padre, .EstaCastrado = True, .Raza = "Criolla"}
        Dim comp As New CCompetencia With {.oidComp = "K1", .oidC = "C1", .Fecha = New Date(2015, 5, 6), .Descripcion = "Raid", .Actuacion = "1ro", .Tipo = "Raid"}
        ' The XML component is a singleton, so its dataset is emptied first to keep rows from
        ' earlier use out of the written file.
        ComponentXML.getInstancia.BorrarDataSET()
        ' The horse refers to this breeder only by its id "Cr1"; the breeder is read back later
        ' through that id.
        criador.saveUpdate()
        padre.saveUpdate()
        caballo.saveUpdate()
        comp.saveUpdate()
        ComponentXML.getInstancia.WriteXML(archivo)
        ' Emptied again before reading, so everything asserted below comes from the file and not
        ' from memory.
        ComponentXML.getInstancia.BorrarDataSET()
        ComponentXML.getInstancia.ReadXML(archivo)
        IO.File.Delete(archivo)

        Dim ds As DataSetXML = ComponentXML.getInstancia.DataSetXML2
        Dim leido As New CCaballo
        leido.load(ds.Caballo.Rows.Find("C1"))
        ' loadref fills the parent references; Padre was saved and comes back, Madre was never set
        ' and stays Nothing.
        leido.loadref()
        Dim cr As New CCriador
        cr.load(ds.Criador.Rows.Find(leido.Criador))
        Dim co As New CCompetencia
        co.load(ds.Competencia.Rows.Find("K1"))

        ' The name holds non-ASCII letters, which checks that they survive the write and the read.
        Assert.Equal("Ñandú", leido.Nombre)
        Assert.Equal(New Date(2010, 10, 20), leido.Nacimiento)
        Assert.True(leido.EstaCastrado)
        Assert.Equal("Criolla", leido.Raza)
        Assert.Equal("Padre", leido.Padre.Nombre)
        Assert.Null(leido.Madre)
        Assert.Equal("Tacuarembó", cr.Ciudad)
        Assert.Equal("a@b.uy", cr.Email)
        Assert.Equal("C1", co.oidC)
        Assert.Equal(New Date(2015, 5, 6), co.Fecha)
        Assert.Equal("1ro", co.Actuacion)
    End Sub

End Class
