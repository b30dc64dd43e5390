' A user control that lists the semen collections (Colecta) of the horse assigned through Caballo,
' newest first, and below them the straws (Pajilla) of the selected collection. Assigning Caballo
' or loading the control fills the collection list. Selecting its first row raises
' SelectedIndexChanged, which loads that collection's straws and enables or disables the buttons.
' The add, modify and delete handlers reload the list only when their dialog returns OK or the
' delete reports success. Printing passes a date-ascending filter for the same horse to a
' reporting object, then shows page setup and preview dialogs.
Imports GalriRel.MGFiltro
Imports GalriRel.Pajilla
Imports System.Drawing.Printing

Partial Public Class ucColectasReproductor
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' SupportsTransparentBackColor is turned on before BackColor is set to Transparent, because
    ''' WinForms rejects a transparent back color on a control without that style.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Double buffer control para evitar el parpadeo
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        'Enable and active the transparent background
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.BackColor = System.Drawing.Color.Transparent

    End Sub

#End Region
#Region "Declaraciones"
    ''' <summary>
    ''' Holds the horse whose collections are shown; the new-collection, list-loading and print code
    ''' all read its oidCaballo.
    ''' </summary>
    Private _currentCaballo As GalriRel.CCaballo
    Public Property Caballo() As GalriRel.CCaballo
        Get
            Return _currentCaballo
        End Get
        Set(ByVal Value As GalriRel.CCaballo)
            _currentCaballo = Value
            ' Assigning Nothing leaves both lists showing their previous contents; only a real
            ' horse triggers a reload.
            If Not _currentCaballo Is Nothing Then
                CargarListaColectas()
            End If
        End Set
    End Property
#End Region

    Private Sub btnNuevaColecta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaColecta.Click
        ' The dialog receives only the horse id, so it creates a new collection for that horse;
        ' the reload then reselects the first row, the newest by Fecha.
        Dim frm As New frmAgregarModificarColecta(_currentCaballo.oidCaballo)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            CargarListaColectas()
        End If
    End Sub

    Private Sub btnEliminarColecta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarColecta.Click
        If lvColectas.SelectedItems.Count > 0 Then
            Dim col As GalriRel.Colecta
            ' Each row's Tag holds the Colecta object stored by CargarListaColectas, so no lookup
            ' by id is needed.
            col = lvColectas.SelectedItems(0).Tag
            ' Chequear si se puede eliminar
            If col.EliminarRegistro() Then
                CargarListaColectas()
            End If
        End If
    End Sub

    Private Sub btnModificarColecta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarColecta.Click
        If lvColectas.SelectedItems.Count > 0 Then
            Dim col As GalriRel.Colecta
            col = lvColectas.SelectedItems(0).Tag
            ' The existing Colecta object itself is handed to the dialog for editing, unlike the
            ' new-collection path which passes an id.
            Dim frm As New frmAgregarModificarColecta(col)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                CargarListaColectas()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fetches the horse's collections filtered on oidC and sorted by Fecha DESC. Subitems are
    ''' added in the order date, doses, diluent, responsible, observations, so they must follow the
    ''' list view's column order.
    ''' </summary>
    Private Sub CargarListaColectas()
        Dim f As New GalriRel.MGFiltro
        f.agregarCondicion("oidC", Operador.Igual, Me._currentCaballo.oidCaballo)
        f.ordenarPor("Fecha DESC")
        lvColectas.Items.Clear()
        lvColectas.BeginUpdate()
        For Each col As GalriRel.Colecta In GalriRel.Colecta.GetColectas(f)
            Dim nuevoItem As New ListViewItem
            ' The date format comes from user settings, so the displayed text depends on
            ' configuration.
            nuevoItem.Text = col.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha)
            nuevoItem.SubItems.Add(col.CantidadDosis.ToString())
            nuevoItem.SubItems.Add(col.Diluyente)
            nuevoItem.SubItems.Add(col.Responsable)
            nuevoItem.SubItems.Add(col.Observaciones)
            nuevoItem.Tag = col
            lvColectas.Items.Add(nuevoItem)
        Next
        lvColectas.EndUpdate()
        'Si no seleccionado, si la lista tiene items, seleccionar el 1ero
        If lvColectas.Items.Count > 0 Then
            lvColectas.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the straws whose idColecta matches, ordered by Numero; the selection handler passes -1
    ''' when no collection is selected.
    ''' </summary>
    Private Sub CargarListaPajillas(ByVal idColecta As Integer)
        Dim f As New GalriRel.MGFiltro
        f.agregarCondicion("idColecta", Operador.Igual, idColecta)
        f.ordenarPor("Numero ASC")
        lvPajillas.Items.Clear()
        lvPajillas.BeginUpdate()
        For Each Pajilla As GalriRel.Pajilla In GalriRel.Pajilla.GetPajillas(f)
            Dim nuevoItem As New ListViewItem
            ' Without this, each subitem takes the item's own colors and the per-status colors set
            ' below are ignored.
            nuevoItem.UseItemStyleForSubItems = False
            nuevoItem.Text = Pajilla.Numero
            ' A straw with no send date gets an empty cell, so the recipient still lands in the
            ' third column.
            If Pajilla.FechaEnvio <> Nothing Then
                nuevoItem.SubItems.Add(Pajilla.FechaEnvio.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            Else
                nuevoItem.SubItems.Add("")
            End If
            nuevoItem.SubItems.Add(Pajilla.Destinatario)
            ' N2 gives two decimals with group separators in the current culture; for example,
            ' 1500 shows as "1,500.00" under en-US.
            nuevoItem.SubItems.Add(Pajilla.Precio.ToString("N2"))
            ' The status cell is subitem 4: text is 0, then date 1, recipient 2, price 3. A state
            ' matching none of the three branches adds no status cell, so Observaciones moves to
            ' index 4 and is left uncolored.
            If Pajilla.Estado = EstadoPajilla.Descartada Then
                nuevoItem.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_REP_Descartada_"))
                ' An alpha of 100 out of 255 makes the status colors partly transparent over the
                ' row.
                nuevoItem.SubItems(4).BackColor = System.Drawing.Color.FromArgb(100, System.Drawing.Color.DarkRed)
                nuevoItem.SubItems(4).ForeColor = System.Drawing.Color.FromArgb(100, System.Drawing.Color.White)
            ElseIf Pajilla.Estado = EstadoPajilla.Disponible Then
                nuevoItem.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_REP_Disponible_"))
                nuevoItem.SubItems(4).BackColor = System.Drawing.Color.FromArgb(100, System.Drawing.Color.GreenYellow)
                nuevoItem.SubItems(4).ForeColor = System.Drawing.Color.FromArgb(100, System.Drawing.Color.Black)
            ElseIf Pajilla.Estado = EstadoPajilla.Enviada Then
                nuevoItem.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_REP_Enviada_"))
                nuevoItem.SubItems(4).BackColor = System.Drawing.Color.FromArgb(100, System.Drawing.Color.DarkOliveGreen)
                nuevoItem.SubItems(4).ForeColor = System.Drawing.Color.FromArgb(100, System.Drawing.Color.White)
            End If
            ' Index 0 is the pipette icon that the Load handler adds to ImageList1.
            nuevoItem.ImageIndex = 0
            nuevoItem.SubItems.Add(Pajilla.Observaciones)
            nuevoItem.Tag = Pajilla
            lvPajillas.Items.Add(nuevoItem)
        Next
        lvPajillas.EndUpdate()
        'Si no seleccionado, si la lista tiene items, seleccionar el 1ero
        If lvPajillas.Items.Count > 0 Then
            ' Selecting the first straw raises lvPajillas_SelectedIndexChanged, which enables the
            ' modify button.
            lvPajillas.Items(0).Selected = True
        Else
            ' With no straws the selection event never fires, so the button is disabled here.
            btnModificarPajuela.Enabled = False
        End If
    End Sub

    Private Sub ucColectasReproductor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Adding the pipette first makes it index 0, which CargarListaPajillas assigns to every
        ' straw row.
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("pipeta.png"), Color.Transparent)
        btnModificarPajuela.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        btnNuevaColecta.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        btnModificarColecta.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        btnEliminarColecta.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        btnImprimir.IconoBoton = MetodosShared.GetEmbeddedImage("print_listado.png", 28, 28)
        'Para el modo diseño
        If Not MetodosShared.userConfigSettings Is Nothing Then
            CargarTextosToolTips()
            ' Reloads the list when a horse was assigned before the control finished loading.
            If Not _currentCaballo Is Nothing Then
                Me.CargarListaColectas()
            End If
        End If
    End Sub

    Private Sub CargarTextosToolTips()
        If Not MetodosShared.userConfigSettings Is Nothing Then
            If MetodosShared.userConfigSettings.MostrarToolTips Then

            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the collection buttons, the date label and the straw list in step with the current
    ''' selection.
    ''' </summary>
    Private Sub lvColectas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvColectas.SelectedIndexChanged
        If lvColectas.SelectedItems.Count > 0 Then
            btnEliminarColecta.Enabled = True
            btnModificarColecta.Enabled = True
            ' The label copies the row's already formatted date text rather than formatting it
            ' again.
            Me.lblFechaColecta.Text = lvColectas.SelectedItems(0).Text
            ' The cast holds for every row because CargarListaColectas stores a Colecta in each
            ' Tag.
            Dim idColecta As Integer = CType(lvColectas.SelectedItems(0).Tag, GalriRel.Colecta).idColecta
            Me.CargarListaPajillas(idColecta)
        Else
            btnEliminarColecta.Enabled = False
            btnModificarColecta.Enabled = False
            Me.lblFechaColecta.Text = ""
            Me.CargarListaPajillas(-1)
        End If
    End Sub

    Private Sub btnModificarPajuela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarPajuela.Click
        If lvPajillas.SelectedItems.Count > 0 Then
            Dim pajuela As GalriRel.Pajilla
            pajuela = lvPajillas.SelectedItems(0).Tag
            Dim frm As New frmModificarPajilla(pajuela)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The straw's own idColecta is used to reload the same collection; selection
                ' returns to the first straw.
                CargarListaPajillas(pajuela.idColecta)
            End If
        End If
    End Sub

    Private Sub lvPajillas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvPajillas.SelectedIndexChanged
        If lvPajillas.SelectedItems.Count > 0 Then
            btnModificarPajuela.Enabled = True
        Else
            btnModificarPajuela.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Printing needs at least one collection row and a horse. The report filter uses the same oidC
    ''' condition, but sorted Fecha ASC, the reverse of the on-screen order.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        'listview no vacío?
        If lvColectas.Items.Count > 0 AndAlso Not _currentCaballo Is Nothing Then
            Dim f As New GalriRel.MGFiltro
            f.agregarCondicion("oidC", Operador.Igual, Me._currentCaballo.oidCaballo)
            f.ordenarPor("Fecha ASC")
            ' Any exception while building or showing the report is caught and reported with the
            ' same printer-error message used when no printer is installed.
            Try
                'hay impresora instalada?
                If PrinterSettings.InstalledPrinters.Count > 0 Then
                    Dim printingLogic As CRIOReporting.PrintingLogic
                    printingLogic = New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.Reproduccion_ColectasSemen, f)
                    printingLogic.CaballoEncabezadoDeListado = Me.Caballo
                    'Mostrar dialogo de impresion
                    Me.PageSetupDialog1.Document = printingLogic.PrintingDocument
                    ' The report is forced to portrait, and the user cannot change the orientation
                    ' in the dialog.
                    Me.PageSetupDialog1.PageSettings.Landscape = False
                    Me.PageSetupDialog1.AllowOrientation = False
                    If Me.PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                        Dim ppd As New PrintPreviewDialog
                        ' The preview shows the same PrintDocument whose page settings were just
                        ' changed in the setup dialog.
                        ppd.Document = Me.PageSetupDialog1.Document
                        ppd.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                        MetodosShared.ImprimirDesdeLaVistaPrevia(ppd)
                        ' Printing runs only when the preview dialog itself returns OK; cancelling
                        ' either dialog prints nothing.
                        If ppd.ShowDialog = Windows.Forms.DialogResult.OK Then
                            printingLogic.PrintingDocument.Print()
                        End If
                        ppd.Dispose()
                    End If
                Else
                    Dim infom As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                        MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End If

            Catch
                Dim infom As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                    MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        Else
            Dim infom As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_ElCaballoNoTieneColectasDeSemen_"), _
                InfoMessage.ImagenAMostrar.Information, False, True)
        End If

    End Sub
End Class
