' Shows the competitions recorded for one horse in a list view, and lets the user view, add, edit,
' delete and print them. The constructor stores the horse and fills the list through CargarLista,
' which runs again after each confirmed add, edit or delete. Each list item keeps its CCompetencia
' object in Tag, and the double-click and button handlers read that object back from the selected
' item. After every reload the edit and delete buttons are disabled, and only the selection
' handler enables them again.
Imports System.Drawing.Printing
Imports CommonUI
Imports GalriRel

Partial Public Class frmCompetencias
#Region "Declaraciones"
    ''' <summary>
    ''' Horse whose competitions are listed, set once in the constructor; it is the filter key, the
    ''' header control's value, the owner passed to the add/edit form and the print header.
    ''' </summary>
    Dim caballo As CCaballo

    ''' <summary>
    ''' Competition last picked for editing or deletion; it is set to Nothing after a deletion.
    ''' </summary>
    Dim compAMod As CCompetencia
#End Region

    Public Sub New(ByVal horse As CCaballo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Must be assigned before CargarLista, because the filter reads caballo.oidCaballo.
        caballo = horse
        CargarLista()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    'Carga la lista con las competencias del caballo seleccionado
    Private Sub CargarLista()
        Dim item As ListViewItem

        lvCompetencias.Items.Clear()

        ' Selects only records whose oidC equals this horse's oid, sorted by Fecha ascending so
        ' the oldest competition comes first.
        Dim filtro As New MGFiltro
        filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oidCaballo)
        filtro.ordenarPor("Fecha ASC")

        For Each competencia As CCompetencia In CCompetencia.GetCompetencias(filtro)
            ' The first column is the date in the user's configured format; the sub-items that
            ' follow are description, performance and rider, in the order of the list's columns.
            item = lvCompetencias.Items.Add(competencia.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            ' The row keeps its CCompetencia in Tag so the handlers can act on it without querying
            ' again.
            lvCompetencias.Items.Item(item.Index).Tag = competencia
            lvCompetencias.Items.Item(item.Index).SubItems.Add(competencia.Descripcion)
            lvCompetencias.Items.Item(item.Index).SubItems.Add(competencia.Actuacion)
            lvCompetencias.Items.Item(item.Index).SubItems.Add(competencia.Jinete)
        Next
        VentanaBase.IntercalarColoresListView(lvCompetencias, Color.WhiteSmoke, Color.White)
        ' Reloading recreates every item, so nothing is selected afterwards; the buttons stay off
        ' until the selection handler turns them back on.
        btnEliminar.Enabled = False
        btnModificar.Enabled = False
    End Sub

    'Activa o desactiva los controles si se ha seleccionado una competencia de la lista
    Private Sub lvCompetencias_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCompetencias.SelectedIndexChanged
        If lvCompetencias.SelectedItems.Count > 0 Then
            btnEliminar.Enabled = True
            btnModificar.Enabled = True
        Else
            btnEliminar.Enabled = False
            btnModificar.Enabled = False
        End If

        ' Printing depends only on whether the list has rows, not on the selection.
        If lvCompetencias.Items.Count > 0 Then
            btnImprimir.Enabled = True
        Else
            btnImprimir.Enabled = False
        End If
    End Sub

#Region "Manejo de doble click"
    'Da la posibilidad de visualizar de una manera más simple y rápida las competencias,
    'haciendo doble click sobre la competencia.
    Private Sub lvCompetencias_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCompetencias.DoubleClick
        ' Acts only when exactly one row is selected; the viewer opens modally and is disposed
        ' once it closes.
        If Me.lvCompetencias.SelectedItems.Count = 1 Then
            Dim comp As frmMostrarCompetencia
            comp = New frmMostrarCompetencia(DirectCast(Me.lvCompetencias.SelectedItems(0).Tag, CCompetencia))
            comp.ShowDialog()
            comp.Dispose()
        End If
    End Sub

#End Region

#Region "Volver"
    'Cierra el formulario
    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
#End Region

    'Seteo iconos y otras propiedades a cada uno de los controles...
    Private Sub frmAgregarCompetencias_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UcHorseName1.Caballo = caballo
        btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        btnNueva.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        btnModificar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        btnImprimir.IconoBoton = MetodosShared.GetEmbeddedImage("print_listado.png", 25, 25)

        pbCompetencias.Image = MetodosShared.GetEmbeddedImage("competencia.png")
        pbCompetencias.BorderStyle = BorderStyle.None

        ' Attaches the shared column-click handler to this list when the form loads.
        AddHandler lvCompetencias.ColumnClick, AddressOf VentanaBase.Listas_ColumnClick
    End Sub

#Region "Manejo las distintas acciones sobre las competencias..."

    'Agrega una competencia
    Private Sub btnNueva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNueva.Click
        Dim frmNueva As frmAgregarModificarCompetencia

        ' Passing Nothing as the competition opens the form for a new entry; the list reloads only
        ' when the form returns OK.
        frmNueva = New frmAgregarModificarCompetencia(caballo, Nothing)
        If frmNueva.ShowDialog(Me) = DialogResult.OK Then
            Me.CargarLista()
        End If
    End Sub

    'Modifica la competencia seleccionada
    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Dim frmModificarCompetencia As frmAgregarModificarCompetencia

        If Me.lvCompetencias.SelectedItems.Count > 0 Then
            ' If more than one row is selected, only the first is edited.
            compAMod = DirectCast(Me.lvCompetencias.SelectedItems(0).Tag, CCompetencia)

            frmModificarCompetencia = New frmAgregarModificarCompetencia(caballo, compAMod)
            If frmModificarCompetencia.ShowDialog(Me) = DialogResult.OK Then
                Me.CargarLista()
            End If
        End If
    End Sub

    'Elimina la competencia seleccionada
    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Me.lvCompetencias.SelectedItems.Count > 0 Then
            compAMod = DirectCast(Me.lvCompetencias.SelectedItems(0).Tag, CCompetencia)
            ' No separate show call is made; the answer is read from DialogResult right after the
            ' message is built.
            Dim mensaje As InfoMessage = New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-EliminandoCompetencia_"), _
                                                      MetodosShared.Traductor.GetTextFor("_intl_DeseaEliminarCompetencia_"), InfoMessage.ImagenAMostrar.Question, True, True)
            If mensaje.DialogResult = DialogResult.Yes Then
                ' The record is deleted first, then the field is cleared and the list is rebuilt
                ' from storage.
                compAMod.EliminarRegistro()
                compAMod = Nothing
                Me.CargarLista()
            End If
        End If
    End Sub

    'Imprime el listado
    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        If Me.lvCompetencias.Items.Count > 0 Then
            Try
                ' With no installed printers, no document is built and the printer error message
                ' appears instead.
                If PrinterSettings.InstalledPrinters.Count > 0 Then
                    Dim PrintingClass As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ListadoCompetenciasCaballo, New Collection)
                    PrintingClass.CaballoEncabezadoDeListado = caballo
                    Me.PageSetupDialog1.Document = PrintingClass.PrintingDocument
                    ' Forces portrait and stops the user from changing orientation in the page
                    ' setup dialog.
                    Me.PageSetupDialog1.PageSettings.Landscape = False
                    Me.PageSetupDialog1.AllowOrientation = False

                    If Me.PageSetupDialog1.ShowDialog(Me) = DialogResult.OK Then
                        Using PrintPreviewDialog1 As New PrintPreviewDialog
                        PrintPreviewDialog1.Icon = Me.Icon
                        PrintPreviewDialog1.Document = Me.PageSetupDialog1.Document
                        PrintPreviewDialog1.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                        ' Applied to the preview dialog before it is shown, and the document
                        ' prints only when the preview returns OK.
                        MetodosShared.ImprimirDesdeLaVistaPrevia(PrintPreviewDialog1)
                        If PrintPreviewDialog1.ShowDialog = DialogResult.OK Then
                            PrintingClass.PrintingDocument.Print()
                        End If
                        End Using
                    End If
                Else
                    Dim infoMessage As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End If
            Catch
                Dim infoMessage As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        Else
            ' Reached when the list is empty; the message title is the literal "CRIO" rather than
            ' a translated text.
            Dim mensaje As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_ElCaballoNoTieneCompetencias_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

#End Region
End Class
