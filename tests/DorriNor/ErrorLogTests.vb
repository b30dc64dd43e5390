Imports System.IO
Imports DorriNor

''' <summary>
''' The crash report: MetodosShared.EscribirBitacora appends each exception to ErrorLog.xml in the
''' data folder (the start makes that folder; here the test does).
''' </summary>
Public Class ErrorLogTests

	Private Shared Function Registrar(ByVal mensaje As String) As ErrorLog
		' The folder must exist before EscribirBitacora writes into it.
		Directory.CreateDirectory(CStr(MetodosShared.GetBaseFolder()))
		Try
			' Throwing and catching gives the exception a stack trace that names Registrar, which
			' the first test looks for.
			Throw New InvalidOperationException(mensaje)
		Catch ex As Exception
			MetodosShared.EscribirBitacora(ex)
		End Try
		Dim log As New ErrorLog
		' Reads the whole file back into a new ErrorLog, so every entry written so far is seen,
		' not only this one.
		log.ReadXml(Path.Combine(CStr(MetodosShared.GetBaseFolder()), "ErrorLog.xml"))
		Return log
	End Function

	<Fact>
	Public Sub EscribirBitacora_WritesTheExceptionToErrorLogXml()
		' The Guid makes this message unique, since the file keeps entries from earlier runs and
		' tests.
		Dim mensaje As String = "falla " & Guid.NewGuid().ToString("N")
		Dim log As ErrorLog = Registrar(mensaje)
		' Entries are appended, so this test's entry is the last row.
		Dim ultima As DataRow = log.Bitacora.Rows(log.Bitacora.Rows.Count - 1)
		Assert.Equal(mensaje, ultima("Mensaje"))
		Assert.Contains("Registrar", CStr(ultima("StackTrace")))
		Assert.False(CBool(ultima("Enviado")))
	End Sub

	<Fact>
	Public Sub EscribirBitacora_KeepsTheEarlierEntries()
		Dim primera As String = "primera " & Guid.NewGuid().ToString("N")
		' The count is taken after the first entry is written, so the second call must add exactly
		' one row.
		Dim antes As Integer = Registrar(primera).Bitacora.Rows.Count
		Dim log As ErrorLog = Registrar("segunda " & Guid.NewGuid().ToString("N"))
		Assert.Equal(antes + 1, log.Bitacora.Rows.Count)
		Assert.Single(log.Bitacora.Select("Mensaje = '" & primera & "'"))
	End Sub

End Class
