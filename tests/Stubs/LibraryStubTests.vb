Imports XPanderControl

Public Class LibraryStubTests

	Public Class Ajustes
		Inherits vbUserSettings.UserSettingsBase
		Public Idioma As String = "Español"
		Public GeneracionArbol As Integer = 3
		Public VerFactorX As Boolean
	End Class

	Private Class Cuadro
		Inherits XPander
		Public Sub ClicEnTitulo()
			OnMouseUp(New MouseEventArgs(MouseButtons.Left, 1, 10, CaptionHeight \ 2, 0))
		End Sub
	End Class

	<Fact>
	Public Sub UserSettings_SavedValuesComeBackInANewObject()
		Dim guardados As New Ajustes
		guardados.Idioma = "Portugues"
		guardados.GeneracionArbol = 5
		guardados.VerFactorX = True
		guardados.Save()
		Try
			Dim leidos As Ajustes = CType(New Ajustes().Restore(), Ajustes)
			Assert.NotSame(guardados, leidos)
			Assert.Equal("Portugues", leidos.Idioma)
			Assert.Equal(5, leidos.GeneracionArbol)
			Assert.True(leidos.VerFactorX)
		Finally
			IO.Directory.Delete(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), GetType(Ajustes).Assembly.GetName().Name), True)
		End Try
		Assert.Throws(Of vbUserSettings.UserSettingsException)(Function() New Ajustes().Restore())
	End Sub

	<Fact>
	Public Sub XPander_CaptionClickCollapsesAndExpands_OnlyWhenItCanToggle()
		Dim xp As New Cuadro
		xp.CaptionHeight = 25
		xp.Size = New Size(200, 150)
		Dim abiertos As Integer = 0
		AddHandler xp.XPanderExpanded, Sub(x) abiertos += 1
		xp.ClicEnTitulo()
		Assert.Equal(25, xp.Height)
		xp.ClicEnTitulo()
		Assert.Equal(150, xp.Height)
		Assert.Equal(1, abiertos)
		xp.CanToggle = False
		xp.ClicEnTitulo()
		Assert.Equal(150, xp.Height)
	End Sub

	<Fact>
	Public Sub Rijndael_DecryptingTheEncryptedBytesGivesBackTheText()
		Dim texto As String = "<config><idC>AuthenticAMD-26</idC></config> ñ"
		Dim cifrado() As Byte = HelperFunctions.Encryption.RijndaelUtils.Encripyt(texto, "clave de prueba")
		Assert.NotEqual(Text.Encoding.UTF8.GetBytes(texto), cifrado)
		Assert.Equal(texto, HelperFunctions.Encryption.RijndaelUtils.DesEncripyt(cifrado, "clave de prueba"))
	End Sub

End Class
