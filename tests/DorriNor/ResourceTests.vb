Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports DorriNor

''' <summary>
''' The resources the windows read as they open: each form's .resx (read in InitializeComponent)
''' and the images embedded by name (GetEmbeddedImage, "DorriNor." + name).
''' </summary>
Public Class ResourceTests

	''' <summary>
	''' Builds the object through its base class's constructor alone and then runs the type's own
	''' InitializeComponent, so what the constructor does after it (database, settings, dialogs)
	''' stays out of the way.
	''' </summary>
	Private Shared Sub Inicializar(ByVal tipo As Type)
		Const TODOS As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
		Dim obj As Object = FormatterServices.GetUninitializedObject(tipo)
		tipo.BaseType.GetConstructor(TODOS, Nothing, Type.EmptyTypes, Nothing).Invoke(obj, Nothing)
		tipo.GetMethod("InitializeComponent", TODOS Or BindingFlags.DeclaredOnly).Invoke(obj, Nothing)
		CType(obj, IDisposable).Dispose()
	End Sub

	<Fact>
	Public Sub EveryFormAndControl_RunsInitializeComponentWithItsResources()
		Preparar()
		Dim fallas As New List(Of String)
		Dim probados As Integer = 0
		For Each tipo As Type In GetType(FrmPRINCIPAL).Assembly.GetTypes()
			If tipo.IsAbstract OrElse Not GetType(Control).IsAssignableFrom(tipo) Then Continue For
			If tipo.GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly) Is Nothing Then Continue For
			probados += 1
			Try
				Inicializar(tipo)
			Catch ex As Exception
				Dim causa As Exception = ex
				While causa.InnerException IsNot Nothing
					causa = causa.InnerException
				End While
				fallas.Add(tipo.Name & ": " & causa.GetType().Name & ": " & causa.Message)
			End Try
		Next
		Assert.True(probados > 100, probados & " forms and controls found")
		Assert.Empty(fallas)
	End Sub

	<Fact>
	Public Sub ImagesReadByName_AreEmbedded()
		Dim lista As New ImageList
		For Each chicas As Boolean In New Boolean() {False, True}
			MetodosShared.cargoImageListCategorias(lista, chicas)
			Assert.Equal(10, lista.Images.Count)
		Next
		For Each extension As String In New String() {".doc", ".xls", ".ppt", ".pdf", ".png", ".avi", ".mov", ".rar", ".zip", ".txt"}
			Assert.NotNull(MetodosShared.GetFileIcon(extension))
		Next
		Assert.Equal(New Size(16, 16), MetodosShared.Get16X16EmbeddedImage("Preview-128x128.png").Size)

		CRIOReporting.PrintingLogicCommon.CrioAssembly = GetType(FrmPRINCIPAL).Assembly
		Assert.NotNull(CRIOReporting.PrintingLogicCommon.GetEmbeddedImage("logoDorriNor.jpg"))

		Dim datos As New CustomMediaData.UserInfo
		Assert.NotNull(datos.GetImagenCabañaVertical())
		Assert.NotNull(datos.GetImagenCabañaHorizontal())
	End Sub

End Class
