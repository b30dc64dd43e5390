Imports System.IO
Imports System.Linq
Imports System.Xml
Imports DorriNor
Imports FormTranslator
Imports GalriRel

Public Class TranslatorTests

	<Fact>
	Public Sub KnownToken_GivesTheTextOfTheCurrentLanguage()
		' The test edits the dictionary file, so it works on the copy in this folder.
		Dim carpeta As String = CarpetaConDiccionario()
		Dim archivo As String = Path.Combine(carpeta, "dorriNorLang.xml")
		Dim doc As New XmlDocument
		doc.Load(archivo)
		Dim token As XmlElement = doc.CreateElement("token")
		token.SetAttribute("id", "Guardar")
		' The English text holds a literal backslash-n, which GetTextFor turns into
		' Environment.NewLine.
		For Each par As String() In {New String() {"esp", "Guardar"}, New String() {"eng", "Save\nnow"}, New String() {"ptg", "Salvar"}}
			token.AppendChild(doc.CreateElement(par(0))).InnerText = par(1)
		Next
		doc.SelectSingleNode("/root/tokens").AppendChild(token)
		' The file is saved before the Translator is created, so the Translator reads it with the
		' new token already present.
		doc.Save(archivo)

		Dim traductor As New Translator(Translator.Language.Ingles, carpeta)
		' "_intl_" and the trailing underscore wrap the token id "Guardar"; switching
		' CurrentLanguage changes the text without reloading.
		Assert.Equal("Save" & Environment.NewLine & "now", traductor.GetTextFor("_intl_Guardar_"))
		traductor.CurrentLanguage = Translator.Language.Portugues
		Assert.Equal("Salvar", traductor.GetTextFor("_intl_Guardar_"))
		' Text without the "_intl_" prefix comes back unchanged.
		Assert.Equal("texto llano", traductor.GetTextFor("texto llano"))
		Assert.Equal("_Español_Ingles_Portugues", traductor.GetAvailableLanguages())
	End Sub

	<Fact>
	Public Sub UnknownToken_IsAddedToTheDictionaryFile()
		Dim carpeta As String = CarpetaConDiccionario()
		Dim traductor As New Translator(Translator.Language.Español, carpeta)
		' An unknown id comes back wrapped in underscores and is written to the file with one
		' blank entry for each language.
		Assert.Equal("_Nuevo_", traductor.GetTextFor("_intl_Nuevo_"))

		Dim doc As New XmlDocument
		doc.Load(Path.Combine(carpeta, "dorriNorLang.xml"))
		Dim token As XmlNode = doc.SelectSingleNode("/root/tokens/token[@id='Nuevo']")
		Assert.NotNull(token)
		Assert.Equal(New String() {"esp", "eng", "ptg"}, token.ChildNodes.Cast(Of XmlNode)().Select(Function(n) n.Name).ToArray())

		' A second start finds the entry, still blank, and does not add it again.
		Dim otro As New Translator(Translator.Language.Ingles, carpeta)
		' The token is now found, still blank, so the same wrapped id is returned in English too.
		Assert.Equal("_Nuevo_", otro.GetTextFor("_intl_Nuevo_"))
		doc.Load(Path.Combine(carpeta, "dorriNorLang.xml"))
		Assert.Equal(1, doc.SelectNodes("/root/tokens/token[@id='Nuevo']").Count)
	End Sub

	''' <summary>The health history list names a record's type as the type table (and the entry window) does.</summary>
	<Fact>
	Public Sub HealthList_ShowsTheRecordsTypeByItsName()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Vacunada", "Hembra")
		Dim ant As New CAntSanitario()
		ant.oidC = caballo.oid
		ant.Fecha = Date.Today
		' Type 2's name in the user's language is what the list is expected to show.
		ant.IdTipoAntecedente = 2
		ant.Descripcion = "Vacuna"
		ant.CrearActualizarRegistro()
		Dim tipos As DataTable = CAntSanitario.GetTiposAntecedentes(MetodosShared.userConfigSettings.Idioma)
		Using frm As New frmSanidad(caballo)
			frm.Show()
			Assert.Equal(CStr(tipos.Select("idTipoAntecedente = 2")(0)("Nombre")), Textos(Buscar(Of ListView)(frm, "lvSanidad"), 1)(0))
		End Using
	End Sub

End Class
