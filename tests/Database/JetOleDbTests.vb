Imports GalriRel

' The Jet rules the stand-in engine (stubs/JetOleDb) keeps for the program's SQL, and its errors.
Public Class JetOleDbTests

    Private Function Comando(ByVal sql As String, ByVal ParamArray valores() As Object) As OleDb.OleDbCommand
        Dim cmd As New OleDb.OleDbCommand()
        cmd.Connection = ManagerBD.GetInstance().GetCONEXION()
        cmd.CommandText = sql
        For i As Integer = 0 To valores.Length - 1
            cmd.Parameters.Add("@x" & i, valores(i))
        Next
        Return cmd
    End Function

    <Fact>
    Public Sub ParametersBindByPositionAndQuotedTextStaysAsWritten()
        TestDatabase.Create()
        Comando("INSERT INTO Criadores (oidCriador, Nombre, Email) VALUES (@Nombre, ?, 'a@b.c #1/2/2020# ?')", "C1", "Ana", "sobrante").ExecuteNonQuery()
        Dim dt As New DataTable()
        Dim adapter As New OleDb.OleDbDataAdapter(Comando("SELECT * FROM Criadores WHERE oidCriador = @oid", "C1", "sobrante"))
        adapter.Fill(dt)
        Assert.Equal("Ana", dt.Rows(0)("Nombre"))
        Assert.Equal("a@b.c #1/2/2020# ?", dt.Rows(0)("Email"))
    End Sub

    <Fact>
    Public Sub IdentityGivesTheLastCounter()
        TestDatabase.Create()
        Comando("INSERT INTO Grupos (Nombre) VALUES ('a')").ExecuteNonQuery()
        Comando("INSERT INTO Grupos (Nombre) VALUES ('b')").ExecuteNonQuery()
        Assert.Equal(2, CInt(Comando("SELECT @@identity;").ExecuteScalar()))
    End Sub

    <Fact>
    Public Sub DeleteStarEmptiesTheTable()
        TestDatabase.Create()
        Assert.Equal(4, Comando("DELETE * FROM TipoServicio ").ExecuteNonQuery())
    End Sub

    <Fact>
    Public Sub TrueIsMinusOneAndSortsFirst()
        TestDatabase.Create()
        Comando("INSERT INTO Razas (Nombre, MostrarArriba) VALUES (@n, false)", "Criolla").ExecuteNonQuery()
        Comando("INSERT INTO Razas (Nombre, MostrarArriba) VALUES (@n, @m)", "Árabe", True).ExecuteNonQuery()
        Assert.Equal("Árabe", Comando("SELECT Nombre FROM Razas ORDER BY MostrarArriba ASC").ExecuteScalar())
        Assert.Equal(1L, Comando("SELECT Count(*) FROM Razas WHERE MostrarArriba = -1 AND MostrarArriba = true").ExecuteScalar())
    End Sub

    <Fact>
    Public Sub TextComparisonIgnoresCase()
        TestDatabase.Create()
        Assert.Equal("Monta natural", Comando("SELECT TipoServicioESP FROM TipoServicio WHERE TipoServicioESP = 'MONTA NATURAL'").ExecuteScalar())
    End Sub

    <Fact>
    Public Sub DateMinValueIsStoredAsDayZeroOfOleAutomation()
        TestDatabase.Create()
        Comando("INSERT INTO Tareas (oidTarea, Fecha) VALUES (@o, @f)", "T1", Date.MinValue).ExecuteNonQuery()
        Assert.Equal(#12/30/1899#, Comando("SELECT Fecha FROM Tareas").ExecuteScalar())
    End Sub

    <Fact>
    Public Sub SchemaTableFindsATableWhateverItsCase()
        TestDatabase.Create()
        Dim conexion As OleDb.OleDbConnection = ManagerBD.GetInstance().GetCONEXION()
        Assert.Equal(1, conexion.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, "caballos", "TABLE"}).Rows.Count)
        Assert.Equal(0, conexion.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, "NoExiste", "TABLE"}).Rows.Count)
    End Sub

    <Fact>
    Public Sub MissingParameterValueThrows()
        TestDatabase.Create()
        Assert.Throws(Of InvalidOperationException)(Sub() Comando("SELECT * FROM Caballos WHERE oidCaballo = @a AND Nombre = @b", "x").ExecuteScalar())
    End Sub

    <Fact>
    Public Sub OpeningAMissingFileThrows()
        Dim conexion As New OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & IO.Path.GetTempPath() & "no-existe\dorriNorBD.mdb;Jet OLEDB:Database Password=x")
        Assert.ThrowsAny(Of Exception)(Sub() conexion.Open())
    End Sub

End Class
