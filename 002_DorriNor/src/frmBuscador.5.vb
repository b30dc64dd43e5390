' Handles the horse search window's buttons, list context menu and list toolbar. Most handlers
' take the first selected row of ListaCaballos, cast its Tag to CCaballo and open a modal form for
' that horse, disposing it afterwards in many cases. The listing, catalogue and image handlers
' wrap listed or checked horses as PrintingHorse entries in a Collection, then hand it to
' PrintingLogic or a print form. The file exports save each horse's breeder and owner records and
' feed its tree through ExportoArbol into the shared ComponentXML instance. That data set is then
' written, cleared and passed to ComprimirArchivo. Edits push changes back into the list through
' actualizarLista, and deletions remove the row.
#Region "Imports"
Option Strict On
Option Explicit On 
Imports DorriNor.MetodosShared
Imports GalriRel
Imports DorriNor.MetodosCaballos
Imports System.Drawing.Printing
Imports CRIOReporting
Imports System.Text
#End Region

Partial Public Class frmBuscador
    Inherits CommonUI.VentanaBase

#Region "Shared"
    ''' <summary>
    ''' Opens the pedigree form for the first selected horse. A GeneracionArbol setting of exactly 3
    ''' picks frmArbolGen, and any other value picks frmArbolGen4ta. Both branches pass the same
    ''' data, so a change to what the tree receives must be made in both.
    ''' </summary>
    Private Sub btnArbolGenealogico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArbolGenealogico.Click
        If ListaCaballos.SelectedItems.Count > 0 Then
            Dim unCaballo As CCaballo
            unCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            If userConfigSettings.GeneracionArbol = 3 Then
                Dim Arbol As New frmArbolGen(unCaballo)
                ' Hands over every row of the list, not only the selection, and indiceDelCaballo
                ' marks where the chosen horse sits within it.
                Arbol.listaDeCaballos.AddRange(ListaCaballos.Items)
                Arbol.indiceDelCaballo = ListaCaballos.SelectedIndices(0)
                Arbol.ShowDialog(Me)
                Arbol.Dispose()
            Else
                Dim Arbol As New frmArbolGen4ta(unCaballo)
                Arbol.listaDeCaballos.AddRange(ListaCaballos.Items)
                Arbol.indiceDelCaballo = ListaCaballos.SelectedIndices(0)
                Arbol.ShowDialog(Me)
                Arbol.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the offspring list of the first selected horse; with no selected row nothing opens.
    ''' </summary>
    Private Sub btnHijos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHijos.Click
        If ListaCaballos.SelectedItems.Count > 0 Then
            Dim unCaballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim frm As New frmListaHijos(unCaballo)
            frm.ShowDialog(Me)
            frm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Opens the reproduction form for the first selected horse and disposes it when it closes.
    ''' </summary>
    Private Sub btnReproduccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReproduccion.Click
        If ListaCaballos.SelectedItems.Count > 0 Then
            Dim unCaballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim frm As New frmReproduccion(unCaballo)
            frm.ShowDialog(Me)
            frm.Dispose()
        End If
    End Sub
    Private Sub btnAntecedentesSanit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAntecedentesSanit.Click
        If ListaCaballos.SelectedItems.Count > 0 Then
            Dim unCaballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim frm As New frmSanidad(unCaballo)
            frm.ShowDialog(Me)
            frm.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' Opens the edit form and, once it closes, rebuilds the selected row from the same CCaballo
    ''' object and reloads the breeder combo of the search options. Both refreshes run whether the
    ''' dialog was accepted or cancelled.
    ''' </summary>
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If ListaCaballos.SelectedItems.Count > 0 Then
            Dim unCaballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim Modificacion As New frmModificarCaballo(unCaballo)
            Modificacion.ShowDialog(Me)
            Dim indice As Integer
            ' The row index is read after the dialog closes, from the current selection.
            indice = CType(Me.ListaCaballos.SelectedItems(0).Index, Integer)
            actualizarLista(indice, unCaballo)
            Me.MgOpcionesBusqueda1.ActualizarComboCriadores()

            ' Disposed only after the row update, which reads from unCaballo rather than from the
            ' form.
            Modificacion.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the search options panel between a collapsed height of 75 and an expanded height of
    ''' 230. It flips mostrarOpcionesBusqueda and swaps the icon: collapsed shows filtro-mas and
    ''' expanded shows filtro-menos, both loaded at 35 by 35.
    ''' </summary>
    Private Sub btnSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwitch.Click
        ' Layout is suspended around the height and icon change, so the panel is laid out once at
        ' ResumeLayout.
        panelOpcionesBusqueda.SuspendLayout()
        If mostrarOpcionesBusqueda Then
            mostrarOpcionesBusqueda = False
            panelOpcionesBusqueda.Height = 75
            btnSwitch.IconoBoton = MetodosShared.GetEmbeddedImage("filtro-mas.png", 35, 35)
        Else
            mostrarOpcionesBusqueda = True
            panelOpcionesBusqueda.Height = 230
            btnSwitch.IconoBoton = MetodosShared.GetEmbeddedImage("filtro-menos.png", 35, 35)
        End If
        panelOpcionesBusqueda.ResumeLayout()
    End Sub
#End Region


    ' Catalogos / Listados
    Private Sub btnListado_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles btnListado.Click
        ' Prints a plain listing of every row in the list, checked or not. Each horse uses the
        ' three-argument PrintingHorse constructor, while the parents listing uses the
        ' one-argument one.
        Dim coleccionCaballos As New Collection  'usamos Colecciones
        Dim ImpresionGeneral As PrintingLogic

        For Each unItem As ListViewItem In Me.ListaCaballos.Items
            Dim caballo As CCaballo = CType(unItem.Tag, CCaballo)
            Dim caballoImprimir As New PrintingHorse(caballo, Nothing, "")
            coleccionCaballos.Add(caballoImprimir)
        Next

        ' The print logic and its collection are built before the printer check, so the work is
        ' done even when no printer is installed.
        ImpresionGeneral = New PrintingLogic(PrintingLogic.TipoImpresion.Listado, coleccionCaballos)
        'verificamos que existan impresoras
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            ' The steps are listing configuration, then page setup, then preview. Each step
            ' continues only on OK, so cancelling any dialog ends the handler without printing.
            Dim frmConfig As New frmConfigListados(ImpresionGeneral)
            If frmConfig.ShowDialog() = DialogResult.OK Then
                Me.PageSetupDialog1.Document = ImpresionGeneral.PrintingDocument
                ' Orientation is fixed to portrait, and AllowOrientation stops the user from
                ' changing it in page setup.
                Me.PageSetupDialog1.PageSettings.Landscape = False
                Me.PageSetupDialog1.AllowOrientation = False
                If Me.PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Dim verImpre As New PrintPreviewDialog()
                    verImpre.Icon = Me.Icon
                    ' The preview shows the same PrintDocument that page setup edited, so the
                    ' chosen paper and margins carry over.
                    verImpre.Document = PageSetupDialog1.Document
                    verImpre.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                    ' Called before ShowDialog, so whatever it sets on the preview is already in
                    ' place when the dialog opens.
                    ImprimirDesdeLaVistaPrevia(verImpre)
                    If verImpre.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Printing runs only when the preview dialog itself returns OK, and it
                        ' reuses the document that was previewed.
                        ImpresionGeneral.PrintingDocument.Print()
                    End If
                End If
            End If
        Else
            ' With no installed printers, the configuration form is skipped and an InfoMessage
            ' with the translated printer error texts is created instead.
            Dim msjError As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If

    End Sub

    ''' <summary>
    ''' Follows the same flow as btnListado_Click but uses the ListadoConPadres print type and the
    ''' one-argument PrintingHorse constructor. Here the configuration form is created before the
    ''' printer check.
    ''' </summary>
    Private Sub btnListadoMasPadres_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles btnListadoMasPadres.Click
        Dim coleccionCaballos As New Collection  'usamos Colecciones
        Dim frmConfig As frmConfigListados
        Dim ImpresionGeneral As PrintingLogic

        For Each unItem As ListViewItem In Me.ListaCaballos.Items
            Dim caballo As CCaballo = CType(unItem.Tag, CCaballo)
            Dim caballoImprimir As New PrintingHorse(caballo)
            coleccionCaballos.Add(caballoImprimir)
        Next

        ImpresionGeneral = New PrintingLogic(PrintingLogic.TipoImpresion.ListadoConPadres, coleccionCaballos)
        frmConfig = New frmConfigListados(ImpresionGeneral)
        'verificamos que existan impresoras
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            If frmConfig.ShowDialog() = DialogResult.OK Then
                Me.PageSetupDialog1.Document = ImpresionGeneral.PrintingDocument
                Me.PageSetupDialog1.PageSettings.Landscape = False
                Me.PageSetupDialog1.AllowOrientation = False
                If Me.PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Dim verImpre As New PrintPreviewDialog()
                    verImpre.Icon = Me.Icon
                    verImpre.Document = PageSetupDialog1.Document
                    verImpre.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                    ImprimirDesdeLaVistaPrevia(verImpre)
                    If verImpre.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ImpresionGeneral.PrintingDocument.Print()
                    End If
                End If
            End If
        Else
            Dim msjError As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If

    End Sub

    ''' <summary>
    ''' Sends every listed row, as PrintingHorse entries, to the catalogue form. With an empty list
    ''' nothing opens, and the wait cursor is still reset at the end.
    ''' </summary>
    Private Sub btnImprimirCatalogos_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles btnImprimirCatalogos.Click
        Me.Cursor = Cursors.WaitCursor
        Dim coleccionCaballos As Collection  'usamos Colecciones
        Dim catalogo As frmImprimirCatalogos
        If Me.ListaCaballos.Items.Count > 0 Then
            coleccionCaballos = New Collection
            For Each unItem As ListViewItem In Me.ListaCaballos.Items
                Dim caballo As CCaballo = CType(unItem.Tag, CCaballo)
                Dim caballoImprimir As New PrintingHorse(caballo)
                coleccionCaballos.Add(caballoImprimir)
            Next

            catalogo = New frmImprimirCatalogos(coleccionCaballos)
            catalogo.ShowDialog(Me)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Exports the checked horses to a single file. For each one it saves the breeder and owner
    ''' records and adds the ancestry to the shared ComponentXML data set. After the loop the data
    ''' set is written once and cleared, and ComprimirArchivo's result picks the success or error
    ''' message.
    ''' </summary>
    Private Sub btnExportarAArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarAArchivo.Click
        Dim exportado As Boolean
        Dim strNombre As String = ""
        ' exportado only becomes True through ComprimirArchivo, so cancelling the save dialog also
        ' ends in the not-exported message.
        exportado = False
        Me.SaveFileDialog1.OverwritePrompt = True
        Dim cantidad As Integer
        Dim indice As Integer
        If Me.SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            strNombre = Me.SaveFileDialog1.FileName
            If strNombre <> "" Then
                ' ChangeExtension replaces the chosen extension, so lote.crio becomes
                ' lote.crioC.tmp; a name without an extension just gets .crioC.tmp appended.
                strNombre = System.IO.Path.ChangeExtension(strNombre, "crioC.tmp")
                cantidad = Me.ListaCaballos.CheckedItems.Count
                indice = 1
                For Each unItem As ListViewItem In Me.ListaCaballos.CheckedItems
                    Dim unCaballo As CCaballo = CType(unItem.Tag, CCaballo)
                    'guardo los criadores asociados si los tiene
                    Dim cri As CCriador
                    ' Criador and Propietario hold OIDs. A lookup that returns Nothing is skipped,
                    ' so a horse without a breeder or owner still exports its tree.
                    cri = GalriRel.CCriador.GetCriadorDeOID(unCaballo.Criador)
                    Dim pro As CCriador
                    pro = GalriRel.CCriador.GetCriadorDeOID(unCaballo.Propietario)
                    If cri IsNot Nothing Then
                        cri.saveUpdate()
                    End If
                    If pro IsNot Nothing Then
                        pro.saveUpdate()
                    End If
                    ' Sets the shared depth value to 10 before each ExportoArbol call.
                    cantidadGeneraciones = 10
                    ' Each horse starts its tree walk with a new, empty Stack.
                    ExportoArbol(unCaballo, New Stack)
                    indice += 1
                Next
                ' Every checked horse accumulates in the one ComponentXML instance. BorrarDataSET
                ' empties it after writing, so the next export does not carry these horses over.
                ComponentXML.getInstancia.WriteXML(strNombre)
                ComponentXML.getInstancia.BorrarDataSET()
            End If
            exportado = ComprimirArchivo(strNombre)
        End If
        Me.Cursor = Cursors.Default
        If exportado Then
            Dim fin As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_CaballosExportadosExitosamente_"), InfoMessage.ImagenAMostrar.OK, False, True)
        Else
            Dim fin As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_CaballosNoExportados-Error_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub


    ''' <summary>
    ''' Writes one PNG per checked horse into a folder the user picks, after frmConfigExportImagen
    ''' sets the size. The outer guard tests that the list has rows, while the loop itself reads
    ''' CheckedItems.
    ''' </summary>
    Private Sub btnExportarImagenes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarImagenes.Click
        Me.Cursor = Cursors.WaitCursor
        Dim coleccionCaballos As Collection  'usamos Colecciones
        If Me.ListaCaballos.Items.Count > 0 Then
            coleccionCaballos = New Collection
            For Each unItem As ListViewItem In Me.ListaCaballos.CheckedItems
                Dim caballo As CCaballo = CType(unItem.Tag, CCaballo)
                Dim caballoImprimir As New PrintingHorse(caballo)
                coleccionCaballos.Add(caballoImprimir)
            Next

            Dim ImpresionGeneral As New PrintingLogic(PrintingLogic.TipoImagen.ArbolGenealogico, coleccionCaballos)

            Dim frmConfig As New frmConfigExportImagen(ImpresionGeneral)
            If frmConfig.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim escala As Single
                Dim CarpetaASalvaImag As String
                ' ImageSize is used as a divisor: 1.5 saves a reduced image named _M, 2 saves a
                ' reduced image named _P, and any other value saves the full size as _G.
                escala = frmConfig.ImageSize
                ' The folder browser opens rooted at the desktop and lets the user create a new
                ' folder.
                Me.FBDialog.RootFolder = Environment.SpecialFolder.Desktop
                Me.FBDialog.ShowNewFolderButton = True
                Me.FBDialog.Description = Traductor.GetTextFor("_intl_SeleccionCarpetaParaImagenes_")
                If Me.FBDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Me.Cursor = Cursors.WaitCursor
                    CarpetaASalvaImag = Me.FBDialog.SelectedPath
                    ' The chosen folder is kept in recentFolder before any file is written.
                    recentFolder = CarpetaASalvaImag

                    Try
                        Dim fileName As String
                        Dim tmpImg As Image
                        Dim srcImg As Image
                        Dim indice As Integer = 1
                        'exportamos todas las imagenes
                        For Each imagen As PrintingHorse In coleccionCaballos
                            ' The file name is the horse's Nombre, lowercased and with apostrophes
                            ' removed, so O'Brien becomes obrien. Names that differ only by case
                            ' or apostrophe therefore map to the same file, and the later save
                            ' replaces the earlier one.
                            fileName = CarpetaASalvaImag & IO.Path.DirectorySeparatorChar & imagen.Caballo.Nombre.Replace("'", "").ToLower & ".png"
                            srcImg = ImpresionGeneral.CaballoExportPedigreeImage()
                            tmpImg = srcImg
                            ' A worked case: a 1200 by 800 image divided by 2 gives 600 by 400,
                            ' and divided by 1.5 gives 800 by 533, because CInt rounds 533.33
                            ' down.
                            If escala = 1.5 Then
                                fileName = CarpetaASalvaImag & IO.Path.DirectorySeparatorChar & imagen.Caballo.Nombre.Replace("'", "").ToLower & "_M.png"
                                ' GetThumbnailImage returns a new Image, so from here tmpImg and
                                ' srcImg are separate objects.
                                tmpImg = tmpImg.GetThumbnailImage(CInt(tmpImg.Width / escala), CInt(tmpImg.Height / escala), Nothing, IntPtr.Zero)
                            ElseIf escala = 2 Then
                                fileName = CarpetaASalvaImag & IO.Path.DirectorySeparatorChar & imagen.Caballo.Nombre.Replace("'", "").ToLower & "_P.png"
                                tmpImg = tmpImg.GetThumbnailImage(CInt(tmpImg.Width / escala), CInt(tmpImg.Height / escala), Nothing, IntPtr.Zero)
                            Else
                                fileName = CarpetaASalvaImag & IO.Path.DirectorySeparatorChar & imagen.Caballo.Nombre.Replace("'", "").ToLower & "_G.png"
                            End If
                            tmpImg.Save(fileName, System.Drawing.Imaging.ImageFormat.Png)
                            ' At full size tmpImg is the same object as srcImg. This check
                            ' prevents disposing it twice, and srcImg is disposed once on the next
                            ' line.
                            If tmpImg IsNot srcImg Then tmpImg.Dispose()
                            srcImg.Dispose()
                            indice += 1

                        Next
                        Dim info As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_ImagenesExportadasExitosamente_"), InfoMessage.ImagenAMostrar.OK, False, True)
                    Catch ex As Exception
                        Dim info As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_ErrorExportandoImagenes_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                        Me.Cursor = Cursors.Default
                    End Try
                End If
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    'juegos y competencias


    Private Sub btnCompetencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompetencias.Click
        ' Opens the competitions form for the first selected horse.
        If ListaCaballos.SelectedItems.Count > 0 Then
            Dim unCaballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim comp As New frmCompetencias(unCaballo)
            comp.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Passes the checked horses, not the selection, as bare CCaballo objects to the group-records
    ''' wizard; with no checked rows nothing opens.
    ''' </summary>
    Private Sub btnRegistrosMultiples_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistrosMultiples.Click
        Dim Cantidad As Integer = Me.ListaCaballos.CheckedItems.Count
        If Cantidad > 0 Then
            Dim caballos As New Collection  'usamos Colecciones
            For Each unItem As ListViewItem In Me.ListaCaballos.CheckedItems
                Dim caballo As CCaballo = CType(unItem.Tag, CCaballo)
                caballos.Add(caballo)
            Next
            Dim wiz As New frmWizardGrupales(caballos)
            wiz.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Opens the attachments form for the first selected horse.
    ''' </summary>
    Private Sub btnAdjuntos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjuntos.Click
        If ListaCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim Muestra As frmAdjuntos
            Muestra = New frmAdjuntos(Caballo)
            Muestra.ShowDialog(Me)
        End If
    End Sub
#Region "Validaciones Textos"
    ''' <summary>
    ''' Accepts only decimal digits. Every other key, control keys such as Backspace included, is
    ''' discarded by setting Handled.
    ''' </summary>
    Private Sub tbRP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Letters, digits and control keys pass, while spaces and punctuation are discarded.
    ''' </summary>
    Private Sub tbBU_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Besides letters, digits and control keys, this also lets asterisk, apostrophe and space
    ''' through.
    ''' </summary>
    Private Sub tbNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) _
                Or e.KeyChar = "*" Or e.KeyChar = "'" Or e.KeyChar = " ") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Allows letters only, with no digits, plus asterisk, hyphen, space and control keys.
    ''' </summary>
    Private Sub tbPelo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not (Char.IsLetter(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "*" Or e.KeyChar = "-" Or e.KeyChar = " ") Then
            e.Handled = True
        End If
    End Sub


#End Region
#Region "Mas Opciones"

    ' Menu de los registros de la lista 
    Private Sub mnuSelectALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectALL.Click
        ' Checking every row is what feeds the handlers that read CheckedItems: the file export,
        ' the image export and the group-records wizard.
        Dim item As ListViewItem
        For Each item In Me.ListaCaballos.Items
            item.Checked = True
        Next
    End Sub


    ''' <summary>
    ''' Unchecks every row, leaving those CheckedItems handlers with nothing to process.
    ''' </summary>
    Private Sub mnuSelectNONE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectNONE.Click

        Dim item As ListViewItem
        For Each item In Me.ListaCaballos.Items
            item.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Asks for confirmation, inserting the horse's name into the translated prompt through
    ''' String.Format; only a Yes result goes on to delete.
    ''' </summary>
    Private Sub mnuEliminarCaballo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEliminarCaballo.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)

            Dim miBox As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-EliminarCaballo_"), _
                                         String.Format(Traductor.GetTextFor("_intl_DeseaEliminarElCaballo_"), Caballo.Nombre), _
                                         InfoMessage.ImagenAMostrar.Question, True, True)
            If miBox.DialogResult = DialogResult.Yes Then
                ' As the toolbar delete, its foals and the loaded horses drop it first. The record
                ' is deleted before the row is removed, so a failing delete leaves the row in place.
                CCaballo.EliminoReferenciasACaballoEliminado(Caballo)
                ' The listed horses drop it as Padre or Madre too, as the database just did.
                QuitoPadreEliminadoDeLaLista(Caballo)
                hashCaballosCargados.Remove(Caballo.oidCaballo)
                Caballo.EliminarRegistro()
                ' Removes the row at the current selection's index, after the database record is
                ' already gone.
                Me.ListaCaballos.Items(Me.ListaCaballos.SelectedItems(0).Index).Remove()
                ListaCaballos.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only when exactly one row is selected, and defaults the file name to the horse's
    ''' Nombre. Unlike the batch export, it does not set cantidadGeneraciones, so ExportoArbol uses
    ''' whatever depth is current.
    ''' </summary>
    Private Sub mnuExportarCaballo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportarCaballo.Click
        If Me.ListaCaballos.SelectedItems.Count = 1 Then
            Dim unCaballo As CCaballo = CType(Me.ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim strNombre As String = ""
            Me.SaveFileDialog1.OverwritePrompt = True
            Me.SaveFileDialog1.FileName = unCaballo.Nombre
            If Me.SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                strNombre = Me.SaveFileDialog1.FileName
                If strNombre <> "" Then
                    ' Uses the same crioC.tmp naming as the batch export, so both produce the same
                    ' kind of file for ComprimirArchivo.
                    strNombre = System.IO.Path.ChangeExtension(strNombre, "crioC.tmp")
                    'guardo los criadores asociados si los tiene
                    Dim cri As CCriador
                    cri = GalriRel.CCriador.GetCriadorDeOID(unCaballo.Criador)
                    Dim pro As CCriador
                    pro = GalriRel.CCriador.GetCriadorDeOID(unCaballo.Propietario)
                    If cri IsNot Nothing Then
                        cri.saveUpdate()
                    End If
                    If pro IsNot Nothing Then
                        pro.saveUpdate()
                    End If
                    ExportoArbol(unCaballo, New Stack)
                    ComponentXML.getInstancia.WriteXML(strNombre)
                    ComponentXML.getInstancia.BorrarDataSET()
                    ' ComprimirArchivo's Boolean alone decides whether the error or the finished
                    ' message is produced.
                    If Not ComprimirArchivo(strNombre) Then
                        Dim fin As New InfoMessage(ANCHO_MSG, "CRIO : Error", Traductor.GetTextFor("_intl_CaballosNoExportados-Error_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                    Else
                        Dim fin As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_EXPORTACION_Finalizado_"), InfoMessage.ImagenAMostrar.OK, False, True)
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the current-state form closes, the selected row is rebuilt from the same CCaballo
    ''' object, so changes made in the form show in the list.
    ''' </summary>
    Private Sub mnuEstadoActual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEstadoActual.Click

        Dim unCaballo As CCaballo
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            unCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim frmEstado As New frmEstadoActual(unCaballo)
            frmEstado.ShowDialog(Me)
            actualizarLista(Me.ListaCaballos.SelectedItems(0).Index, unCaballo)
        End If
    End Sub

    ''' <summary>
    ''' Opens the pregnancy confirmation form for the selected horse. Unlike mnuEstadoActual, the
    ''' row is not rebuilt after it closes.
    ''' </summary>
    Private Sub mnuItemConfirmarPreñez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfirmarPreñez.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = Me.ListaCaballos.SelectedItems(0)
            Dim Caballo As CCaballo = CType(item.Tag, CCaballo)
            Dim frmPreñez As frmComfirmacionPreñez

            frmPreñez = New frmComfirmacionPreñez(Caballo)
            item.Tag = Caballo
            frmPreñez.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Opens the merit register form for the selected horse, and also leaves the row unchanged
    ''' afterwards.
    ''' </summary>
    Private Sub mnuRegistroMerito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegistroMerito.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = Me.ListaCaballos.SelectedItems(0)
            Dim Caballo As CCaballo = CType(item.Tag, CCaballo)
            Dim frm As frmRM
            frm = New frmRM(Caballo)
            item.Tag = Caballo
            frm.ShowDialog(Me)
        End If
    End Sub
#End Region

#Region "Ver Mas Caballos En la Misma Yegua"
    ''' <summary>
    ''' Siblings are searched only when the horse has a Padre or a Madre. With neither, an
    ''' information message is produced instead of the list.
    ''' </summary>
    Private Sub mnuHermanos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHermanos.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            If Not Caballo.Padre Is Nothing Or Not Caballo.Madre Is Nothing Then
                Dim ListaHermanos As New frmListaHermanos(Caballo)
                ListaHermanos.ShowDialog(Me)
                ListaHermanos.Dispose()
            Else
                Dim info As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_MSG_NoSePuedenBuscarHermanos_"), InfoMessage.ImagenAMostrar.Information, False, True)
            End If
        End If
    End Sub
#End Region

#Region "Ver Cuenta Economica"
    ''' <summary>
    ''' Opens the horse's account form and disposes it after it closes.
    ''' </summary>
    Private Sub mnuCuentaDelCaballo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCuentaDelCaballo.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim Cuentas As New frmCuentaCaballo(Caballo)
            Cuentas.ShowDialog(Me)
            Cuentas.Dispose()
        End If
    End Sub
#End Region
#Region "Ver Grupos Actuales de Esta Persona"
    ''' <summary>
    ''' Shows the groups the selected horse currently belongs to.
    ''' </summary>
    Private Sub mnuGruposDelCaballo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGruposDelCaballo.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)

            Dim Grupos As New frmGruposDelCaballo(Caballo)
            Grupos.ShowDialog(Me)
            Grupos.Dispose()
        End If
    End Sub
#End Region
#Region "Copiar Informacion a Clipboard"
    ''' <summary>
    ''' Unlike the other menu items, this works on every selected row, putting each horse's ToString
    ''' text on its own line. The True argument asks the clipboard to keep the text after the
    ''' application exits.
    ''' </summary>
    Private Sub mnuCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopiar.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim texto As New StringBuilder
            For Each i As ListViewItem In Me.ListaCaballos.SelectedItems
                Dim unCaballo As CCaballo = CType(i.Tag, CCaballo)
                texto.Append(unCaballo.ToString() + System.Environment.NewLine)
            Next

            Clipboard.SetDataObject(texto.ToString, True)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Behaves like btnAdjuntos_Click, except that the form is disposed after it closes.
    ''' </summary>
    Private Sub mnuAdjuntos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdjuntos.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim Muestra As frmAdjuntos
            Muestra = New frmAdjuntos(Caballo)
            Muestra.ShowDialog(Me)
            Muestra.Dispose()
        End If
    End Sub

#Region "ToolBar de la Lista"
    ''' <summary>
    ''' These toolbar handlers repeat the button and menu actions for the first selected row, and
    ''' each disposes its modal form once it closes.
    ''' </summary>
    Private Sub toolbarImagenes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbarImagenes.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim Muestra As frmImagenes
            Muestra = New frmImagenes(Caballo)
            Muestra.ShowDialog(Me)
            Muestra.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Opens the same competitions form as btnCompetencias_Click, disposing it afterwards.
    ''' </summary>
    Private Sub toolbarCompetencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbarCompetencias.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)

            Dim Juegos As frmCompetencias
            Juegos = New frmCompetencias(Caballo)
            Juegos.ShowDialog(Me)
            Juegos.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Behaves like mnuCuentaDelCaballo_Click.
    ''' </summary>
    Private Sub toolbarCuenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbarCuenta.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim Cuentas As New frmCuentaCaballo(Caballo)
            Cuentas.ShowDialog(Me)
            Cuentas.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Behaves like btnAntecedentesSanit_Click.
    ''' </summary>
    Private Sub toolbarSanidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbarSanidad.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            Dim Muestra As frmSanidad
            Muestra = New frmSanidad(Caballo)
            Muestra.ShowDialog(Me)
            Muestra.Dispose()
        End If
    End Sub

#End Region

End Class
