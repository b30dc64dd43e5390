Imports System.Collections.Generic
Imports System.Drawing.Printing
Imports System.IO
Imports System.Linq
Imports CommonUI
Imports CRIOReporting
Imports DorriNor
Imports GalriRel

''' <summary>
''' The search window's copy, export, catalogue and group-action jobs,
''' driven through the windows frmBuscador opens. The preview test needs a printer queue
''' (scripts/printer.sh).
''' </summary>
Public Class JobsSearchExportsTests

	Private Shared Function Caballos(ParamArray nombres As String()) As Collection
		Dim col As New Collection
		For Each nombre As String In nombres
			col.Add(New PrintingHorse(NuevoCaballo(nombre, "Macho")))
		Next
		Return col
	End Function

	''' <summary>Clicks a catalogue format as a user does: the item selects itself and raises Click.</summary>
	Private Shared Sub Elegir(ByVal frm As Form, ByVal item As String)
		GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
			.Invoke(Buscar(Of Control)(frm, item), New Object() {EventArgs.Empty})
	End Sub

	Private Shared Function Antecedentes(ByVal c As CCaballo) As Collection
		Dim filtro As New MGFiltro
		filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, c.oidCaballo)
		Return CAntSanitario.GetAntecedentes(filtro)
	End Function

	''' <summary>Opens the group wizard on the given horses with health records chosen in step 1.</summary>
	Private Shared Function AsistenteDeSanidad(ByVal lista As Collection) As frmWizardGrupales
		Dim wiz As New frmWizardGrupales(lista)
		wiz.Show()
		Buscar(Of RadioButton)(wiz, "rbSanidad").Checked = True
		Clic(wiz, "btnSiguiente")
		Return wiz
	End Function

	<Fact>
	Public Sub Copy_PutsOneLinePerSelectedHorseOnTheClipboard()
		Preparar()
		Caballos("Alfa", "Beta", "Gama")
		Using frm As New frmBuscador()
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "ListaCaballos")
			lista.Items(0).Selected = True
			lista.Items(2).Selected = True
			For Each item As MenuItem In lista.ContextMenu.MenuItems
				If item.Text.Contains("MenuCopiar") Then item.PerformClick()
			Next
			Dim lineas As String() = Clipboard.GetText().Split(New String() {Environment.NewLine}, StringSplitOptions.None)
			Assert.Equal(3, lineas.Length)
			Assert.StartsWith(lista.Items(2).Text & vbTab, lineas(1))
		End Using
	End Sub

	<Fact>
	Public Sub Export_OneFileHoldsTheCheckedHorsesAndTheirAncestorsOnce()
		Preparar()
		Dim padre As CCaballo = NuevoCaballo("Padre", "Macho")
		Dim potro As CCaballo = NuevoCaballo("Potro", "Macho")
		potro.Padre = padre
		potro.Madre = NuevoCaballo("Madre", "Hembra")
		Assert.True(potro.CrearActualizarRegistro())
		Dim archivo As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".crioC.tmp")
		' The data set is shared by the process; other tests leave rows in it.
		ComponentXML.getInstancia.BorrarDataSET()
		' As btnExportarAArchivo_Click does for each checked row (the module is not public).
		Dim exporto As Reflection.MethodInfo = GetType(frmBuscador).Assembly.GetType("DorriNor.MetodosCaballos").GetMethod("ExportoArbol")
		For Each c As CCaballo In New CCaballo() {padre, potro}
			exporto.Invoke(Nothing, New Object() {c, New Stack})
		Next
		ComponentXML.getInstancia.WriteXML(archivo)
		ComponentXML.getInstancia.BorrarDataSET()
		Assert.True(ComprimirArchivo(archivo))
		Dim entrada As String = DescomprimirArchivo(archivo.Replace(".tmp", ""))
		Dim datos As New DataSet
		datos.ReadXml(entrada)
		Assert.Equal(3, datos.Tables("Caballo").Rows.Count)
	End Sub

	''' <summary>The export window: a refused export and a cancelled save dialog leave its buttons as they were.</summary>
	<Fact>
	Public Sub ExportWindow_RefusedOrCancelled_LeavesItsButtonsAsTheyWere()
		Preparar()
		NuevoCaballo("Exportable", "Macho")
		Using frm As New frmExportacion()
			frm.Show()
			Responder(DialogResult.OK)
			Clic(frm, "BtnExportar")
			SinFallos()
			Assert.True(Buscar(Of Control)(frm, "btnSalir").Enabled)
			Clic(frm, "btnFiltrar")
			Buscar(Of ListView)(frm, "ListView1").Items(0).Checked = True
			Dim dialogo As Form = Nothing
			ExportarRespondiendo(frm, Sub(f)
										  dialogo = f
										  f.DialogResult = DialogResult.Cancel
									  End Sub)
			Assert.False(dialogo.InvokeRequired)
		End Using
	End Sub

	''' <summary>
	''' Clicks Exportar and answers its save dialog with respuesta, then waits for the export and
	''' checks that the window's buttons are on again. The dialog opens on the window's thread, so
	''' a timer of this thread finds it in its loop.
	''' </summary>
	Private Shared Sub ExportarRespondiendo(ByVal frm As frmExportacion, ByVal respuesta As Action(Of Form))
		Dim timer As New Timer() With {.Interval = 50}
		AddHandler timer.Tick, Sub()
								   For Each f As Form In Application.OpenForms
									   If f.Owner Is frm Then
										   timer.Dispose()
										   respuesta(f)
										   Exit Sub
									   End If
								   Next
							   End Sub
		timer.Start()
		Clic(frm, "BtnExportar")
		Do Until frm.threadExp.Join(10)
			Application.DoEvents()
		Loop
		For Each boton As String In {"btnSalir", "BtnExportar", "btnFiltrar", "btnSeleccionarTodos", "btnSeleccionarNinguno"}
			Assert.True(Buscar(Of Control)(frm, boton).Enabled, boton)
		Next
	End Sub

	<Fact>
	Public Sub PedigreeImages_DrawEachHorseOfTheList_AtTheChosenSize()
		Preparar()
		Dim logica As New PrintingLogic(PrintingLogic.TipoImagen.ArbolGenealogico, Caballos("Uno", "Dos"))
		Using frm As New frmConfigExportImagen(logica)
			frm.Show()
			Buscar(Of TextBox)(frm, "txbLinea1").Text = "Haras"
			Buscar(Of RadioButton)(frm, "rbMedio").Checked = True
			Clic(frm, "btnAceptar")
			Assert.Equal(1.5F, frm.ImageSize)
		End Using
		Dim imagenes(1) As String
		For i As Integer = 0 To 1
			Using ms As New MemoryStream()
				logica.CaballoExportPedigreeImage().Save(ms, Imaging.ImageFormat.Png)
				imagenes(i) = Convert.ToBase64String(ms.ToArray())
			End Using
		Next
		Assert.NotEqual(imagenes(0), imagenes(1))
	End Sub

	<Fact>
	Public Sub Catalogues_CountTheSheetsOfTheRowsLeft()
		Preparar()
		Using frm As New frmImprimirCatalogos(Caballos("Uno", "Dos", "Tres"))
			frm.Show()
			Dim hojas As Label = Buscar(Of Label)(frm, "lblCantidad")
			' Nothing selected: nothing is removed.
			Clic(frm, "btnSacarDeLista")
			Assert.Equal("3", hojas.Text)
			Buscar(Of ListView)(frm, "ListaCaballos").Items(1).Selected = True
			Clic(frm, "btnSacarDeLista")
			Assert.Equal("2", hojas.Text)
			Elegir(frm, "mItemPrintFichasX2")
			Assert.Equal("1", hojas.Text)
			Elegir(frm, "mItemPrintPictures")
			Assert.Equal("0", hojas.Text)
		End Using
	End Sub

	<Fact>
	Public Sub Preview_ShowsTreesLandscape_AndSheetsPortrait()
		Preparar()
		Assert.True(PrinterSettings.InstalledPrinters.Count > 0, "no printer: run scripts/printer.sh")
		For Each tipo As PrintingLogic.TipoImpresion In {PrintingLogic.TipoImpresion.ArbolGenealogico, PrintingLogic.TipoImpresion.Catalogo1x}
			Dim doc As PrintDocument = New PrintingLogic(tipo, Caballos("Hoja")).PrintingDocument
			Dim apaisado As Boolean = (tipo = PrintingLogic.TipoImpresion.ArbolGenealogico)
			' As frmImprimirCatalogos.btnImprimir_Click sets the page up before the preview.
			Using dialogo As New PageSetupDialog()
				dialogo.Document = doc
				dialogo.PageSettings.Landscape = apaisado
			End Using
			Dim vista As New PreviewPrintController
			doc.PrintController = vista
			doc.Print()
			Dim pagina As Size = vista.GetPreviewPageInfo()(0).PhysicalSize
			Assert.Equal(apaisado, pagina.Width > pagina.Height)
			Assert.True(doc.DefaultPageSettings.PaperSize.Height > doc.DefaultPageSettings.PaperSize.Width)
		Next
	End Sub

	<Fact>
	Public Sub Wizard_CopiesTheHealthRecordToEveryHorse()
		Preparar()
		Dim lista As New Collection
		lista.Add(NuevoCaballo("Uno", "Macho"))
		lista.Add(NuevoCaballo("Dos", "Hembra"))
		Using wiz As frmWizardGrupales = AsistenteDeSanidad(lista)
			AlAbrirse(Of frmAgregarModificarSanidad)(Sub(d)
														 Buscar(Of ComboBox)(d, "cbTipoAntecedente").SelectedIndex = 1
														 Buscar(Of TextBox)(d, "txtDescripcion").Text = "Vacuna"
														 Clic(d, "btnGuardarModificar")
													 End Sub)
			Clic(wiz, "btnSiguiente")
			SinFallos()
			Assert.Equal("2", Buscar(Of Label)(wiz, "lblIngresos").Text)
		End Using
		For Each c As CCaballo In lista
			Assert.Equal(1, Antecedentes(c).Count)
		Next
	End Sub

	<Fact>
	Public Sub Wizard_OneByOne_CountsTheSavedRecord_AfterAnEmptyDescription()
		Preparar()
		Dim lista As New Collection
		lista.Add(NuevoCaballo("Solo", "Macho"))
		Using wiz As frmWizardGrupales = AsistenteDeSanidad(lista)
			Buscar(Of RadioButton)(wiz, "rbUnoAUno").Checked = True
			AlAbrirse(Of frmAgregarModificarSanidad)(Sub(d)
														 Responder(DialogResult.OK)
														 Clic(d, "btnGuardarModificar")
														 Buscar(Of ComboBox)(d, "cbTipoAntecedente").SelectedIndex = 1
														 Buscar(Of TextBox)(d, "txtDescripcion").Text = "Herida"
														 Responder(DialogResult.No)
														 Clic(d, "btnGuardarModificar")
													 End Sub)
			Clic(wiz, "btnSiguiente")
			SinFallos()
			Assert.Equal("1", Buscar(Of Label)(wiz, "lblIngresos").Text)
			Assert.Equal("0", Buscar(Of Label)(wiz, "lblCancelados").Text)
		End Using
		Assert.Equal(1, Antecedentes(CType(lista(1), CCaballo)).Count)
	End Sub

	''' <summary>The export window: a finished export leaves its buttons on, and the next export writes its own file.</summary>
	<Fact>
	Public Sub ExportWindow_Finished_LeavesItsButtonsOn_AndExportsAgain()
		Preparar()
		NuevoCaballo("Exportable", "Macho")
		ComponentXML.getInstancia.BorrarDataSET()
		Using frm As New frmExportacion()
			frm.Show()
			Clic(frm, "btnFiltrar")
			Buscar(Of ListView)(frm, "ListView1").Items(0).Checked = True
			For Each vez As String In {"primera", "segunda"}
				Dim archivo As String = Path.Combine(Path.GetTempPath(), vez & Guid.NewGuid().ToString("N") & ".crioC")
				' The save dialog gets the file's name and saves.
				ExportarRespondiendo(frm, Sub(f)
											  Controles(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = archivo
											  f.AcceptButton.PerformClick()
										  End Sub)
				Assert.True(File.Exists(archivo), vez)
			Next
		End Using
	End Sub

	''' <summary>The pedigree image export of both trees and of the search list lets the destination be chosen on the whole machine, not only inside the desktop folder.</summary>
	<Fact>
	Public Sub PedigreeImageExport_FolderDialogOffersTheWholeMachine()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Retrato", "Macho")
		caballo.LeerRef()
		Dim buscador As New frmBuscador()
		For Each frm As Form In New Form() {New frmArbolGen(caballo), New frmArbolGen4ta(caballo), buscador}
			Using frm
				frm.Show()
				Dim ofrecidas As New List(Of String)
				AlAbrirse(Of frmConfigExportImagen)(Sub(d) Clic(d, "btnAceptar"))
				' Mono shows the folder dialog as a CommonDialog.DialogForm; the places under its root are read, then it is cancelled.
				Dim timer As New Timer With {.Interval = 50}
				AddHandler timer.Tick, Sub()
										   For Each f As Form In Application.OpenForms
											   If f.Visible AndAlso f.GetType().Name = "DialogForm" Then
												   timer.Stop()
												   For Each raiz As TreeNode In Controles(f).OfType(Of TreeView)().First().Nodes
													   For Each lugar As TreeNode In raiz.Nodes
														   ofrecidas.Add(lugar.Text)
													   Next
												   Next
												   f.DialogResult = DialogResult.Cancel
												   Exit For
											   End If
										   Next
									   End Sub
				timer.Start()
				If frm Is buscador Then
					Buscar(Of ListView)(frm, "ListaCaballos").Items(0).Checked = True
					Clic(frm, "btnExportarImagenes")
				Else
					Clic(frm, "btnExportarComoImagen")
				End If
				SinFallos()
				Assert.Contains("My Computer", ofrecidas)
			End Using
		Next
	End Sub

	Private Shared Function Controles(ByVal padre As Control) As IEnumerable(Of Control)
		Return padre.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controles(c)))
	End Function

End Class
