Imports System.Diagnostics
Imports System.Reflection

''' <summary>
''' TestDatabase.Create() makes a fresh database file from the schema
''' (003_GalriRel/src/dorriNorBD.sql) with sqlite3, as scripts/prepare-data.sh does, points
''' GalriRel's ManagerBD at it (its next GetCONEXION opens the new file) and returns the file's
''' path; the previous call's file is deleted. ManagerBD is one per process, so tests that use it
''' must not run in parallel (the runner is called with -parallel none).
''' </summary>
Public Module TestDatabase

    Private ultimo As String

    Public Function Create() As String
        Dim root As String = RaizDelProyecto()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "dorriNorBD-" & Guid.NewGuid().ToString("N") & ".mdb")
        Dim start As New ProcessStartInfo("sqlite3", """" & file & """")
        start.UseShellExecute = False
        start.RedirectStandardInput = True
        Using sqlite As Process = Process.Start(start)
            sqlite.StandardInput.Write(IO.File.ReadAllText(IO.Path.Combine(root, "003_GalriRel/src/dorriNorBD.sql")))
            sqlite.StandardInput.Close()
            sqlite.WaitForExit()
        End Using

        Dim managerType As Type = Type.GetType("GalriRel.ManagerBD, GalriRel", True)
        Dim manager As Object = managerType.GetMethod("GetInstance").Invoke(Nothing, Nothing)
        Dim field As FieldInfo = managerType.GetField("conexion", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim old As Object = field.GetValue(manager)
        If old IsNot Nothing Then old.Close()
        field.SetValue(manager, Activator.CreateInstance(Type.GetType("OleDb+OleDbConnection, JetOleDb", True), "data source=" & file))
        If ultimo IsNot Nothing Then IO.File.Delete(ultimo)
        ultimo = file
        Return file
    End Function

End Module
