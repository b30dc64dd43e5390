Imports GalriRel

Public Class TipoCompetenciaTests

    <Fact>
    Public Sub SavedTypeIsListedAndOffered()
        TestDatabase.Create()
        Dim tipo As New TipoCompetencia With {.Nombre = "Raid"}
        Assert.True(tipo.CrearActualizarRegistro())

        ' The list is a Collection indexed from 1, hence lista(1) below.
        Dim lista As Collection = TipoCompetencia.GetTiposDeCompetencias(Nothing)
        Dim combo As DataTable = TipoCompetencia.GetTiposDeCompetenciasCombo()

        Assert.Equal(1, lista.Count)
        Assert.Equal("Raid", CType(lista(1), TipoCompetencia).Nombre)
        ' The combo table begins with an extra row whose id is -1, so one saved type gives two
        ' rows.
        Assert.Equal(2, combo.Rows.Count)
        Assert.Equal(-1, CInt(combo.Rows(0)("idTipoCompetencia")))
        Assert.Equal("Raid", combo.Rows(1)("Nombre"))
    End Sub

    <Fact>
    Public Sub TypeWithExistingNameIsRefused()
        TestDatabase.Create()
        Assert.True(New TipoCompetencia With {.Nombre = "Raid"}.CrearActualizarRegistro())

        ' The name differs only in letter case and is still refused, leaving one stored type.
        Assert.False(New TipoCompetencia With {.Nombre = "RAID"}.CrearActualizarRegistro())
        Assert.Equal(1, TipoCompetencia.GetTiposDeCompetencias(Nothing).Count)
    End Sub

End Class
