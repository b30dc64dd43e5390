Imports GalriRel

' The version check the program runs at start (FrmPRINCIPAL), on a new database made from the
' schema: at version 3.0 it has nothing to upgrade. Runs once 002_DorriNor builds.
Public Class DatabaseUpgradeTests

    Private Function Esquema() As String
        Dim cmd As New OleDb.OleDbCommand()
        cmd.Connection = ManagerBD.GetInstance().GetCONEXION()
        cmd.CommandText = "SELECT group_concat(sql) FROM sqlite_master"
        Return CStr(cmd.ExecuteScalar())
    End Function

    <Fact>
    Public Sub UpgradeToThreeOnANewDatabaseRunsNothing()
        TestDatabase.Create()
        Dim antes As String = Esquema()

        Dim upgrade As New DorriNor.DBUpdateScripts(3.0)

        Assert.Equal(antes, Esquema())
        Dim version As ArrayList = ManagerBD.GetInstance().GetVersion()
        Assert.Equal("3.0", version(0) & "." & version(1))
    End Sub

End Class
