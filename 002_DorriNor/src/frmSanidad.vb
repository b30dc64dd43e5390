Imports System.Drawing.Printing
Imports CommonUI
Imports GalriRel

''' <summary>
''' Health history of one horse: its AntSanitarios records, newest first.
''' </summary>
Partial Public Class frmSanidad
    ''' <summary>
    ''' The horse whose records are shown; every query and the print filter use its oidCaballo.
    ''' </summary>
    Dim caballo As CCaballo

    Public Sub New(ByVal horse As CCaballo)
        MyBase.New()
        InitializeComponent()
        caballo = horse
        ' The list is filled in the constructor, before translation and before Load, so the rows
        ' exist when the form first appears.
        CargarLista()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub CargarLista()
        lvSanidad.Items.Clear()
        Dim filtro As New MGFiltro
        filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oidCaballo)
        filtro.ordenarPor("Fecha DESC")
        For Each ant As CAntSanitario In CAntSanitario.GetAntecedentes(filtro)
            ' Sub-items follow the designer columns: Fecha, Tipo, Producto, Cantidad, Veterinario,
            ' Descripcion. The type text is the translated key of its id, as in ucSanidad.
            Dim item As ListViewItem = lvSanidad.Items.Add(ant.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            item.Tag = ant
            item.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_EHR_TipoAntecedente" & ant.IdTipoAntecedente.ToString & "_"))
            item.SubItems.Add(ant.Producto)
            ' The sub-items must stay in this order, because the printout and any column sorting
            ' read the columns by position.
            item.SubItems.Add(ant.CantidadProducto)
            item.SubItems.Add(ant.Veterinario)
            item.SubItems.Add(ant.Descripcion)
        Next
        VentanaBase.IntercalarColoresListView(lvSanidad, Color.WhiteSmoke, Color.White)
        btnEliminar.Enabled = False
        btnModificar.Enabled = False
        ' Printing is offered only when the horse has at least one record; the print handler
        ' checks this again.
        btnImprimir.Enabled = lvSanidad.Items.Count > 0
    End Sub

    Private Sub lvSanidad_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSanidad.SelectedIndexChanged
        btnEliminar.Enabled = lvSanidad.SelectedItems.Count > 0
        btnModificar.Enabled = lvSanidad.SelectedItems.Count > 0
    End Sub

    Private Sub lvSanidad_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSanidad.DoubleClick
        ' Detail is shown only when exactly one row is selected.
        If lvSanidad.SelectedItems.Count = 1 Then
            Dim frm As New frmMostrarAntecedente(DirectCast(lvSanidad.SelectedItems(0).Tag, CAntSanitario))
            frm.ShowDialog(Me)
        End If
    End Sub

    Private Sub frmSanidad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UcHorseName1.Caballo = caballo
        btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        btnNueva.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        btnModificar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        btnImprimir.IconoBoton = MetodosShared.GetEmbeddedImage("print_listado.png", 25, 25)
        pbSanidad.Image = MetodosShared.GetEmbeddedImage("sanidad.png")
        ' Column clicks are handled by the shared VentanaBase handler. It is attached once, at
        ' Load.
        AddHandler lvSanidad.ColumnClick, AddressOf VentanaBase.Listas_ColumnClick
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnNueva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNueva.Click
        Dim frm As New frmAgregarModificarSanidad(caballo)
        ' The list is reloaded whatever the form's result.
        frm.ShowDialog(Me)
        CargarLista()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If lvSanidad.SelectedItems.Count > 0 Then
            Dim frm As New frmAgregarModificarSanidad(caballo, DirectCast(lvSanidad.SelectedItems(0).Tag, CAntSanitario))
            frm.ShowDialog(Me)
            CargarLista()
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If lvSanidad.SelectedItems.Count > 0 Then
            Dim ant As CAntSanitario = DirectCast(lvSanidad.SelectedItems(0).Tag, CAntSanitario)
            ' The question is answered inside the InfoMessage constructor.
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_EHR_DeseaEliminarAntecedente_"), InfoMessage.ImagenAMostrar.Question, True, True)
            If msg.DialogResult = DialogResult.Yes Then
                ant.EliminarRegistro()
                ' The list is reloaded only when the deletion was confirmed.
                CargarLista()
            End If
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        If lvSanidad.Items.Count = 0 Then Exit Sub
        Try
            ' With no printer installed, a message is shown instead of the page setup.
            If PrinterSettings.InstalledPrinters.Count > 0 Then
                Dim filtro As New MGFiltro
                filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oidCaballo)
                ' The printout runs oldest first, while the screen list runs newest first.
                filtro.ordenarPor("Fecha ASC")
                ' The report type selects the health-list drawing. The header horse is set on the
                ' object afterwards.
                Dim PrintingClass As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ListadoSanidadCaballo, filtro)
                PrintingClass.CaballoEncabezadoDeListado = caballo
                ' The page setup dialog edits the document's page settings in place. Portrait is
                ' forced and the user cannot change the orientation.
                Me.PageSetupDialog1.Document = PrintingClass.PrintingDocument
                Me.PageSetupDialog1.PageSettings.Landscape = False
                Me.PageSetupDialog1.AllowOrientation = False
                ' Cancelling page setup ends the print without a preview.
                If Me.PageSetupDialog1.ShowDialog(Me) = DialogResult.OK Then
                    Dim PrintPreviewDialog1 As New PrintPreviewDialog
                    PrintPreviewDialog1.Icon = Me.Icon
                    PrintPreviewDialog1.Document = Me.PageSetupDialog1.Document
                    PrintPreviewDialog1.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                    MetodosShared.ImprimirDesdeLaVistaPrevia(PrintPreviewDialog1)
                    ' Print is sent to the printer only when the preview dialog returns OK.
                    If PrintPreviewDialog1.ShowDialog = DialogResult.OK Then
                        PrintingClass.PrintingDocument.Print()
                    End If
                End If
            Else
                ' The message is shown inside the constructor, so the variable is not used
                ' afterwards.
                Dim msgImpresora As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End If
        Catch
            ' Any exception in the whole sequence, including Print, ends here with the same
            ' printer message; the exception's own text is not shown.
            Dim msgImpresora As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End Try
    End Sub

End Class
