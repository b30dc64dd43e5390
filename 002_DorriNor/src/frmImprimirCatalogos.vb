' Shows a list of horses received from the caller, lets the user remove some and pick one of four
' print formats, shows an estimated sheet count, and then prints through page setup and print
' preview dialogs. The constructor stores the collection, and Load fills the ListView with one
' item per horse, each tagged with its PrintingHorse. Two counters, cantCaballos and cantImagenes,
' are set by Load, kept up to date by the remove button, and read by CalcularCantidadHojas, which
' runs after every format change. Printing builds a PrintingLogic from the items still in the
' list, not from the original collection.
Imports CommonUI

Public Class frmImprimirCatalogos
    ''' <summary>
    ''' Collection handed in by the caller. It is read only in Load and is not changed when items
    ''' are removed, so after a removal the ListView items are what reach the printer.
    ''' </summary>
    Private listaCaballosAImprimir As Collection
    Private currentHorse As CRIOReporting.PrintingHorse = Nothing
    ''' <summary>
    ''' Number of horses still in the list. It drives the sheet count for the single-sheet,
    ''' two-per-sheet and tree formats.
    ''' </summary>
    Private cantCaballos As Integer
    ''' <summary>
    ''' Number of listed horses whose ImagenCaballo is not Nothing. Only the pictures format uses it
    ''' to count pages.
    ''' </summary>
    Private cantImagenes As Integer

    Public Sub New(ByVal pLista As Collection)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Stored here because Load walks this collection, and Load runs after the constructor.
        ' Translation comes after InitializeComponent so the controls it translates already exist.
        listaCaballosAImprimir = pLista
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub frmImprimirCatalogos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Imagenes para los caballos en la lista
        ImageListHelper.AddFromImage(MetodosShared.GetEmbeddedImage("MachoCastrado16p.png"), ImageList2)
        ' The order of these adds, including the gelding image just above, sets the ImageIndex
        ' values used below: 0 for a gelding, 1 for a male, 2 for a female.
        ImageListHelper.AddFromImage(MetodosShared.GetEmbeddedImage("Macho16p.png"), ImageList2)
        ImageListHelper.AddFromImage(MetodosShared.GetEmbeddedImage("Hembra16p.png"), ImageList2)
        'CARGO LA LISTA DE CABALLOS CON LOS CABALLOS PASADOS POR PARAMETRO
        Me.ListaCaballos.SuspendLayout()

        Dim h As CRIOReporting.PrintingHorse
        Dim lstItm As ListViewItem
        ' Each element of the untyped Collection is treated as a PrintingHorse.
        For Each h In listaCaballosAImprimir
            lstItm = New ListViewItem(h.Caballo.Nombre)
            ' The Tag carries the horse itself, so removal and GetSelectedHorsesToPrint can get it
            ' back from the item.
            lstItm.Tag = h
            ' The gelding test comes before the plain male test, so a castrated male gets index 0.
            ' A Sexo that matches neither string leaves ImageIndex unset.
            If h.Caballo.Sexo = "Hembra" Then
                lstItm.ImageIndex = 2
            ElseIf h.Caballo.Sexo = "Macho" And h.Caballo.EstaCastrado = True Then
                lstItm.ImageIndex = 0
            ElseIf h.Caballo.Sexo = "Macho" Then
                lstItm.ImageIndex = 1
            End If
            ' Horses with a picture get "Si" in the second column and a bold font, and are counted
            ' for the pictures format. Those without get "-".
            If Not h.ImagenCaballo Is Nothing Then
                lstItm.SubItems.Add("Si")
                lstItm.Font = New Font(lstItm.Font, FontStyle.Bold)
                cantImagenes += 1
            Else
                lstItm.SubItems.Add("-")
            End If
            ListaCaballos.Items.Add(lstItm)
        Next
        ' Passing False resumes layout without forcing an immediate layout pass.
        Me.ListaCaballos.ResumeLayout(False)
        ' Taken from the source collection, which matches the number of items just added.
        cantCaballos = listaCaballosAImprimir.Count

        'Imagenes para el btn que saca un caballo de la lista
        btnSacarDeLista.IconoBoton = MetodosShared.GetEmbeddedImage("quitar.png", 20, 20)


        btnImprimir.IconoBoton = MetodosShared.GetEmbeddedImage("Play.png")
        Dim trees48 As Image = MetodosShared.GetEmbeddedImage("print_arbol.png", 48, 48)
        Dim fichaX1ByPage48 As Image = MetodosShared.GetEmbeddedImage("print_ficha_caballo.png", 48, 48)
        Dim fichaX2ByPage48 As Image = MetodosShared.GetEmbeddedImage("print_catalogo.png", 48, 48)
        Dim previewImg As Image = MetodosShared.GetEmbeddedImage("Preview-128x128.png", 48, 48)

        Me.mItemPrintFichas.Images.FocusImage = fichaX1ByPage48
        Me.mItemPrintFichas.Images.NormalImage = fichaX1ByPage48
        Me.mItemPrintFichas.Images.SelectedImage = fichaX1ByPage48
        ' The Tag of each format item holds its description, which is copied into lblDescFormato
        ' when that format is shown.
        Me.mItemPrintFichas.Tag = "Resumen del caballo en una hoja. Fotos, pedigree y competencias."

        Me.mItemPrintFichasX2.Images.FocusImage = fichaX2ByPage48
        Me.mItemPrintFichasX2.Images.NormalImage = fichaX2ByPage48
        Me.mItemPrintFichasX2.Images.SelectedImage = fichaX2ByPage48
        Me.mItemPrintFichasX2.Tag = "Dos caballos por hoja. Padres y abuelos, observaciones y competencias."

        Me.mItemPrintTrees.Images.FocusImage = trees48
        Me.mItemPrintTrees.Images.NormalImage = trees48
        Me.mItemPrintTrees.Images.SelectedImage = trees48
        Me.mItemPrintTrees.Tag = "El pedigree hasta la tercera o quinta generación de cada caballo en una hoja apaisada."

        Me.mItemPrintPictures.Images.FocusImage = previewImg
        Me.mItemPrintPictures.Images.NormalImage = previewImg
        Me.mItemPrintPictures.Images.SelectedImage = previewImg
        Me.mItemPrintPictures.Tag = "Se muestra la primer foto y el nombre de cada caballo. 12 fotos por página. Una foto por caballo."

        Me.pbFormatoPreview.SizeMode = Windows.Forms.PictureBoxSizeMode.CenterImage
        ' The single-sheet format is selected at startup, and its thumbnail and description are
        ' shown, as mItemPrintFichas_Click would do.
        Me.mItemPrintFichas.SelectItem()
        Me.pbFormatoPreview.Image = MetodosShared.GetEmbeddedImage("ThumFichas.png")
        Me.lblDescFormato.Text = System.Convert.ToString(Me.mItemPrintFichas.Tag)
        ' This must run after both counters are filled, or the first sheet count would be zero.
        Me.CalcularCantidadHojas()
    End Sub

    ''' <summary>
    ''' Collects the tagged horses from the remaining list items in display order. Removed horses
    ''' are left out, and an empty list gives an empty collection.
    ''' </summary>
    Private Function GetSelectedHorsesToPrint() As Collection
        Dim h As CRIOReporting.PrintingHorse
        Dim result As New Collection
        For Each itm As ListViewItem In Me.ListaCaballos.Items
            h = CType(itm.Tag, CRIOReporting.PrintingHorse)
            result.Add(h)
        Next
        Return result
    End Function

    Private Sub btnSacarDeLista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSacarDeLista.Click
        'SACO UN ELEMENTO DE LA LISTA Y ACTUALIZO LAS VARIABLES EST.
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            ' Only the first selected item is handled, even when several are selected.
            With CType(Me.ListaCaballos.SelectedItems(0).Tag, CRIOReporting.PrintingHorse)
                If Not .ImagenCaballo Is Nothing Then
                    ' Decremented before the item is removed, so that cantImagenes keeps matching
                    ' the items that have a picture.
                    Me.cantImagenes -= 1
                End If
                Me.ListaCaballos.Items.Remove(ListaCaballos.SelectedItems(0))
                ' The horse count is recounted from the ListView rather than decremented.
                Me.cantCaballos = Me.ListaCaballos.Items.Count
                Me.CalcularCantidadHojas()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Writes the expected number of sheets for the selected format into lblCantidad. The
    ''' single-sheet and tree formats use one sheet per horse. If no format item is selected, the
    ''' label keeps its old value.
    ''' </summary>
    Private Sub CalcularCantidadHojas()
        Dim cantHojas As Integer
        If Me.mItemPrintFichas.IsSelected Then
            Me.lblCantidad.Text = Me.cantCaballos.ToString

        ElseIf Me.mItemPrintFichasX2.IsSelected Then
            ' Rounds up for two horses per sheet. For example, 5 horses give 5 \ 2 = 2 plus 5 Mod
            ' 2 = 1, so 3 sheets. Zero horses give 0.
            cantHojas = Me.cantCaballos \ 2
            cantHojas = cantHojas + (Me.cantCaballos Mod 2)
            Me.lblCantidad.Text = cantHojas.ToString

        ElseIf Me.mItemPrintPictures.IsSelected Then
            ' Twelve pictures per page, rounded up. For example, 25 images give 25 \ 12 = 2, and
            ' the remainder 1 adds a page, so 3 pages. Exactly 24 gives 2.
            cantHojas = Me.cantImagenes \ 12
            If ((Me.cantImagenes Mod 12) > 0) Then
                cantHojas += 1
            End If
            Me.lblCantidad.Text = cantHojas.ToString

        ElseIf Me.mItemPrintTrees.IsSelected Then
            Me.lblCantidad.Text = Me.cantCaballos.ToString
        End If

    End Sub

    Private Sub ListaCaballos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaCaballos.SelectedIndexChanged
        Me.Cursor = Cursors.WaitCursor
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
        End If
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Each of the four format handlers swaps the preview thumbnail and the description text, then
    ''' recomputes the sheet count.
    ''' </summary>
    Private Sub mItemPrintPictures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mItemPrintPictures.Click
        Me.pbFormatoPreview.SizeMode = Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFormatoPreview.Image = MetodosShared.GetEmbeddedImage("ThumImagenes.png")
        Me.lblDescFormato.Text = System.Convert.ToString(Me.mItemPrintPictures.Tag)
        Me.CalcularCantidadHojas()
    End Sub

    Private Sub mItemPrintTrees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mItemPrintTrees.Click
        Me.pbFormatoPreview.SizeMode = Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFormatoPreview.Image = MetodosShared.GetEmbeddedImage("ThumTrees.png")
        Me.lblDescFormato.Text = System.Convert.ToString(Me.mItemPrintTrees.Tag)
        Me.CalcularCantidadHojas()
    End Sub

    Private Sub mItemPrintFichasX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mItemPrintFichasX2.Click
        Me.pbFormatoPreview.SizeMode = Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFormatoPreview.Image = MetodosShared.GetEmbeddedImage("ThumFichasX2.png")
        Me.lblDescFormato.Text = System.Convert.ToString(Me.mItemPrintFichasX2.Tag)
        Me.CalcularCantidadHojas()
    End Sub

    Private Sub mItemPrintFichas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mItemPrintFichas.Click
        Me.pbFormatoPreview.SizeMode = Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFormatoPreview.Image = MetodosShared.GetEmbeddedImage("ThumFichas.png")
        Me.lblDescFormato.Text = System.Convert.ToString(Me.mItemPrintFichas.Tag)
        Me.CalcularCantidadHojas()
    End Sub

    ''' <summary>
    ''' Builds a PrintingLogic for the selected format from the horses still listed. It checks that
    ''' at least one printer is installed and ties the document to the page setup dialog with
    ''' orientation locked. It prints only if both page setup and preview close with OK, and
    ''' cancelling either one prints nothing.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim logicaImpresora As CRIOReporting.PrintingLogic
        If Me.mItemPrintFichas.IsSelected Then
            ' The PrintingLogic is created before the printer check, so it is built even when
            ' nothing can be printed.
            logicaImpresora = New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.Catalogo1x, Me.GetSelectedHorsesToPrint)
            'Chequear si hay alguna impresora instalada
            If Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                Me.PageSetupDialog1.Document = logicaImpresora.PrintingDocument
                ' The card formats are locked to portrait, and AllowOrientation = False stops the
                ' user from changing it.
                Me.PageSetupDialog1.PageSettings.Landscape = False
                Me.PageSetupDialog1.AllowOrientation = False
                If Me.PageSetupDialog1.ShowDialog(Me) = DialogResult.OK Then
                    Dim dlgPreview As New PrintPreviewDialog
                    dlgPreview.Icon = Me.Icon
                    ' The preview uses the same document the page setup dialog just configured, so
                    ' its page settings carry over.
                    dlgPreview.Document = Me.PageSetupDialog1.Document
                    dlgPreview.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                    MetodosShared.ImprimirDesdeLaVistaPrevia(dlgPreview)
                    If dlgPreview.ShowDialog() = DialogResult.OK Then
                        ' Print runs on the PrintingLogic's document after the preview returns OK.
                        logicaImpresora.PrintingDocument.Print()
                    End If
                End If
            Else
                ' When no printer is installed, an InfoMessage is built with translated title and
                ' text instead of opening any print dialog.
                Dim im As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                                          MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End If
        ElseIf Me.mItemPrintFichasX2.IsSelected Then
            ' Same flow as the single-sheet branch, but with the Catalogo2x print type.
            logicaImpresora = New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.Catalogo2x, Me.GetSelectedHorsesToPrint)
            'Chequear si hay alguna impresora instalada
            If Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                Me.PageSetupDialog1.Document = logicaImpresora.PrintingDocument
                Me.PageSetupDialog1.PageSettings.Landscape = False
                Me.PageSetupDialog1.AllowOrientation = False
                If Me.PageSetupDialog1.ShowDialog(Me) = DialogResult.OK Then
                    Dim dlgPreview As New PrintPreviewDialog
                    dlgPreview.Icon = Me.Icon
                    dlgPreview.Document = Me.PageSetupDialog1.Document
                    dlgPreview.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                    MetodosShared.ImprimirDesdeLaVistaPrevia(dlgPreview)
                    If dlgPreview.ShowDialog() = DialogResult.OK Then
                        logicaImpresora.PrintingDocument.Print()
                    End If
                End If
            Else
                Dim im As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                                          MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End If
        ElseIf Me.mItemPrintPictures.IsSelected Then
            ' The pictures format uses the ListaDeImagenes print type.
            logicaImpresora = New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ListaDeImagenes, Me.GetSelectedHorsesToPrint)
            'Chequear si hay alguna impresora instalada
            If Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                ' This format first opens frmConfigListados with the same PrintingLogic. Only an
                ' OK result leads on to page setup, so cancelling there prints nothing.
                Dim frmImp As New frmConfigListados(logicaImpresora)
                If frmImp.ShowDialog = DialogResult.OK Then
                    Me.PageSetupDialog1.Document = logicaImpresora.PrintingDocument
                    Me.PageSetupDialog1.PageSettings.Landscape = False
                    Me.PageSetupDialog1.AllowOrientation = False
                    If Me.PageSetupDialog1.ShowDialog(Me) = DialogResult.OK Then
                        Dim dlgPreview As New PrintPreviewDialog
                        dlgPreview.Icon = Me.Icon
                        dlgPreview.Document = Me.PageSetupDialog1.Document
                        dlgPreview.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                        MetodosShared.ImprimirDesdeLaVistaPrevia(dlgPreview)
                        If dlgPreview.ShowDialog() = DialogResult.OK Then
                            logicaImpresora.PrintingDocument.Print()
                        End If
                    End If
                End If
            Else
                Dim im As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                                          MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End If
        ElseIf Me.mItemPrintTrees.IsSelected Then
            ' The tree format asks for the tree kind first and reads the answer from the dialog's
            ' Tag. "0" skips printing, "1" selects ArbolGenealogico and "2" selects
            ' ArbolGenealogicoExtendido.
            Dim f As New frmSelTipoArbol
            f.ShowDialog(Me)
            If f.Tag <> "0" Then
                If f.Tag = "1" Then
                    logicaImpresora = New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ArbolGenealogico, Me.GetSelectedHorsesToPrint)
                ElseIf f.Tag = "2" Then
                    logicaImpresora = New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ArbolGenealogicoExtendido, Me.GetSelectedHorsesToPrint)
                End If
                'Chequear si hay alguna impresora instalada
                If Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                    Me.PageSetupDialog1.Document = logicaImpresora.PrintingDocument
                    ' Trees are forced to landscape, unlike the other formats, which matches the
                    ' landscape sheet named in this format's description.
                    Me.PageSetupDialog1.PageSettings.Landscape = True
                    Me.PageSetupDialog1.AllowOrientation = False
                    If Me.PageSetupDialog1.ShowDialog(Me) = DialogResult.OK Then
                        Dim dlgPreview As New PrintPreviewDialog
                        dlgPreview.Icon = Me.Icon
                        dlgPreview.Document = Me.PageSetupDialog1.Document
                        dlgPreview.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                        MetodosShared.ImprimirDesdeLaVistaPrevia(dlgPreview)
                        If dlgPreview.ShowDialog() = DialogResult.OK Then
                            logicaImpresora.PrintingDocument.Print()
                        End If
                    End If
                Else

                    Dim im As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                                              MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without printing anything.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub
End Class
