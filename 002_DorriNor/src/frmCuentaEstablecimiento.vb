' Shows a running account of entries (Asiento) whose oidCaballo condition is True, within a date
' range and optionally one category. Each entry is listed as income or expense, with totals, and
' the user can add, delete, print or export entries to Excel. Load sets the date pickers and binds
' the category combo, then CargarCuentaDelEstablecimiento queries the entries, fills the ListView
' and recomputes the totals. The view button, a category change, adding, deleting and printing all
' call it again. The field filtroUsado is shared: the list load and the export each replace it,
' and printing hands the one from its own reload to the report. Each list item keeps its Asiento
' in Tag, which deletion reads back.
Partial Public Class frmCuentaEstablecimiento

    ''' <summary>
    ''' Both totals are reset and rebuilt on every list load; totalSalidas holds the sum of negative
    ''' amounts, so it is zero or below.
    ''' </summary>
    Private totalEntradas As Double = 0.0
    Private totalSalidas As Double = 0.0
    Private filtroUsado As GalriRel.MGFiltro
    ''' <summary>
    ''' Date.MinValue means no start date was given, and Load then works one out from the data.
    ''' </summary>
    Private _fechaInicial As Date = Date.MinValue
    Private _fechaFinal As Date = Date.Today

    ''' <summary>
    ''' The form is translated only after InitializeComponent, because the controls it walks must
    ''' already exist.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    ''' <summary>
    ''' Set before the form loads to override the computed start date; leaving it at Date.MinValue
    ''' keeps the automatic choice.
    ''' </summary>
    Public Property FechaInicialDefault() As Date
        Get
            Return _fechaInicial
        End Get
        Set(ByVal Value As Date)
            _fechaInicial = Value
        End Set
    End Property
    ''' <summary>
    ''' Starts as today's date when the form is built, and Load copies it into the end picker.
    ''' </summary>
    Public Property FechaFinalDefault() As Date
        Get
            Return _fechaFinal
        End Get
        Set(ByVal Value As Date)
            _fechaFinal = Value
        End Set
    End Property

    ''' <summary>
    ''' The pickers are set before the combo and list are loaded, because the list filter reads
    ''' their values.
    ''' </summary>
    Private Sub frmCuentaCaballo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MgPicture1.Imagen = MetodosShared.DatosComprador.GetImagenCabañaHorizontal
        Me.pbCuenta.Image = MetodosShared.GetEmbeddedImage("cuentas.png")
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 28, 28)
        Me.btnNuevo.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 28, 28)
        Me.btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 28, 28)
        Me.btnImprimirDetalle.IconoBoton = MetodosShared.GetEmbeddedImage("print_listado.png", 32, 32)
        Me.btnExportarExcel.IconoBoton = MetodosShared.GetEmbeddedImage("IconoExcel.png", 28, 28)

        ' With no start date given, the earliest entry date matching oidCaballo True is used. If
        ' there are none, the range starts on the 1st of the current month one year back.
        If _fechaInicial = Date.MinValue Then
            Dim filtro As New GalriRel.MGFiltro
            filtro.agregarCondicion("oidCaballo", True)
            Dim primeraFecha As Date = GalriRel.Asiento.GetPrimeraFecha(filtro)
            If primeraFecha = Date.MinValue Then
                Me.dtpDesde.Value = New Date(Date.Today.Year - 1, Date.Today.Month, 1)
            Else
                Me.dtpDesde.Value = primeraFecha
            End If
        Else
            Me.dtpDesde.Value = _fechaInicial
        End If
        Me.dtpHasta.Value = _fechaFinal
        ' Both pickers show dates in the user's configured format, the same one used in the list
        ' and the export.
        Me.dtpDesde.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        Me.dtpHasta.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha

        CargarComboRubros()
        CargarCuentaDelEstablecimiento()

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Me.Cursor = Cursors.WaitCursor
        Dim frmAdd As New frmAddAsiento(Nothing, False)
        frmAdd.ShowDialog(Me)
        ' The categories are reloaded even when the dialog is cancelled. Rebinding selects the
        ' blank "all" row, so the list is reloaded after it, with any new entry.
        CargarComboRubros()
        CargarCuentaDelEstablecimiento()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CargarComboRubros()
        ' The handler is detached while rebinding, because setting DataSource changes the
        ' selection and would trigger a reload mid-bind. It is reattached at the end, and removing
        ' it first keeps repeated calls from attaching it twice.
        RemoveHandler cbRubros.SelectedIndexChanged, AddressOf cbRubros_SelectedIndexChanged

        Dim dt As DataTable = GalriRel.Rubro.GetRubrosCombo(Nothing)
        ' An extra row with an empty name and idRubro -1 stands for "all categories". Sorting by
        ' name puts it first, and the list and export skip the category condition when it is
        ' selected.
        Dim drNew As DataRow = dt.NewRow
        drNew("Nombre") = ""
        drNew("idRubro") = -1
        dt.Rows.Add(drNew)
        Dim dv As New DataView(dt)
        dv.Sort = "Nombre ASC"
        Me.cbRubros.DataSource = dv
        Me.cbRubros.DisplayMember = "Nombre"
        Me.cbRubros.ValueMember = "idRubro"


        AddHandler cbRubros.SelectedIndexChanged, AddressOf cbRubros_SelectedIndexChanged
    End Sub

    Private Sub CargarCuentaDelEstablecimiento()
        Dim oidCaballo As Boolean = True

        ' This filter is kept in filtroUsado because printing reuses it, right after reloading the
        ' list, so a report shows the rows of the current pickers.
        filtroUsado = New GalriRel.MGFiltro
        filtroUsado.agregarCondicion("oidCaballo", oidCaballo)
        ' The time part is dropped from both pickers, and both ends use inclusive operators.
        filtroUsado.agregarCondicion("Fecha", GalriRel.MGFiltro.Operador.MayorIgual, Me.dtpDesde.Value.Date)
        filtroUsado.agregarCondicion("Fecha", GalriRel.MGFiltro.Operador.MenorIgual, Me.dtpHasta.Value.Date)
        If Me.cbRubros.SelectedValue <> -1 Then
            filtroUsado.agregarCondicion("idRubro", GalriRel.MGFiltro.Operador.Igual, Me.cbRubros.SelectedValue)
        End If
        filtroUsado.ordenarPor("Fecha ASC")
        Dim numero As Integer = 1
        Me.totalEntradas = 0
        Me.totalSalidas = 0
        Me.ListView1.Items.Clear()
        ' Redrawing is suspended until EndUpdate, so the items are added without repainting each
        ' one.
        Me.ListView1.BeginUpdate()
        For Each asiento As GalriRel.Asiento In GalriRel.Asiento.GetAsientos(filtroUsado)
            Dim lvi As New ListViewItem
            ' Without this, the item's style would override the subitem background colours set
            ' below.
            lvi.UseItemStyleForSubItems = False
            ' Rows are numbered from 1 in date order. The number is only a display index and is
            ' not stored with the entry.
            lvi.Text = numero
            lvi.Tag = asiento
            ' The category record is read before its Nombre is used in the row.
            asiento.RubroAsiento.LeerRegistro()
            lvi.SubItems.Add(asiento.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            lvi.SubItems.Add(asiento.RubroAsiento.Nombre)
            lvi.SubItems.Add(asiento.Descripcion)
            Dim entrada As Double = 0.0
            Dim salida As Double = 0.0
            ' A zero or positive amount counts as income, and a negative one as expense, kept
            ' negative. For example, +500 and -200 give an income of 500, expenses of -200 and a
            ' total of 300.
            If asiento.Monto >= 0 Then
                entrada = asiento.Monto
                Me.totalEntradas += entrada
            Else
                salida = asiento.Monto
                Me.totalSalidas += salida
            End If
            lvi.SubItems.Add(entrada)
            lvi.SubItems.Add(salida)
            ' Subitem 4 is the income column and 5 the expense column (0 is the number, then date,
            ' category, description); both get a semi-transparent tint.
            lvi.SubItems(4).BackColor = Color.FromArgb(100, Color.DarkSeaGreen)
            lvi.SubItems(5).BackColor = Color.FromArgb(100, Color.DarkSalmon)
            Me.ListView1.Items.Add(lvi)

            numero += 1
        Next
        Me.ListView1.EndUpdate()
        Me.lblTotalEntradas.Text = Me.totalEntradas.ToString
        Me.lblTotalSalidas.Text = Me.totalSalidas.ToString
        ' The net balance is a plain sum because expenses are already negative.
        Me.lblTotal.Text = (Me.totalEntradas + Me.totalSalidas).ToString

    End Sub

    Private Sub ExportarCuentaDelCaballo(ByVal archivo As String)
        Me.Cursor = Cursors.WaitCursor
        Dim oidCaballo As Boolean = True

        ' This overwrites filtroUsado with column names that carry table prefixes, unlike the list
        ' filter. Printing reloads the list first, so it never reads this one.
        filtroUsado = New GalriRel.MGFiltro
        filtroUsado.agregarCondicion("Asientos.oidCaballo", oidCaballo)
        filtroUsado.agregarCondicion("Asientos.Fecha", GalriRel.MGFiltro.Operador.MayorIgual, Me.dtpDesde.Value.Date)
        filtroUsado.agregarCondicion("Asientos.Fecha", GalriRel.MGFiltro.Operador.MenorIgual, Me.dtpHasta.Value.Date)
        If Me.cbRubros.SelectedValue <> -1 Then
            filtroUsado.agregarCondicion("Rubros.idRubro", GalriRel.MGFiltro.Operador.Igual, Me.cbRubros.SelectedValue)
        End If


        Dim dt As DataTable = GalriRel.Asiento.GetDetallesAsientosEstablecimiento(filtroUsado)
        ' The category id is not exported; only the date, category name, description and amount
        ' remain, each with a translated caption.
        dt.Columns.Remove(dt.Columns("IdRubro"))
        dt.Columns("Fecha").Caption = MetodosShared.Traductor.GetTextFor("_intl_Column_Fecha_")
        dt.Columns("NombreRubro").Caption = MetodosShared.Traductor.GetTextFor("_intl_Column_Rubro_")
        dt.Columns("Descripcion").Caption = MetodosShared.Traductor.GetTextFor("_intl_Column_Descripcion_")
        dt.Columns("Monto").Caption = MetodosShared.Traductor.GetTextFor("_intl_Column_Monto_")


        dt.AcceptChanges()
        Dim ds As New DataSet
        ' A copy is added, because a DataTable can belong to only one DataSet.
        ds.Tables.Add(dt.Copy)

        Dim [optional] As Hashtable = New Hashtable
        ' The exporter receives the range as strings in the user's date format.
        [optional].Add("FechaDesde", Me.dtpDesde.Value.Date.ToString(MetodosShared.userConfigSettings.FormatoFecha))
        [optional].Add("FechaHasta", Me.dtpHasta.Value.Date.ToString(MetodosShared.userConfigSettings.FormatoFecha))

        Try
            Dim xcell As New ExportToExcelAsHTML(ds, archivo, [optional], ExportToExcelAsHTML.TipoExportacion.CuentaEstablecimiento)
            xcell.DoExcel()
        Catch ex As Exception
            ' Any export error is reported through InfoMessage, and the Finally block restores the
            ' cursor either way.
            Dim im As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_ErrorExportandoAExcel_"), InfoMessage.ImagenAMostrar.SomethingWrong, True, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim txt As String = MetodosShared.Traductor.GetTextFor("_intl_CTA_MsgEliminando_")
            Dim im As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(txt, Me.ListView1.SelectedItems.Count.ToString), InfoMessage.ImagenAMostrar.Question, True, True)
            ' Records are deleted only when the user answers Yes.
            If im.DialogResult = Windows.Forms.DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                ' Indexing SelectedItems stays stable inside the loop, because the items leave the
                ' ListView only on the reload that follows.
                For i As Integer = 0 To Me.ListView1.SelectedItems.Count - 1
                    Dim asiento As GalriRel.Asiento = Me.ListView1.SelectedItems(i).Tag
                    asiento.EliminarRegistro()
                Next
                ' The reload drops the deleted rows, renumbers the rest and recomputes the totals.
                CargarCuentaDelEstablecimiento()
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        CargarCuentaDelEstablecimiento()
    End Sub

    Private Sub btnImprimirDetalle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirDetalle.Click

        ' Reloaded first, so the report shows the rows of the dates and category its heading shows.
        CargarCuentaDelEstablecimiento()
        Dim rubro As String = Me.cbRubros.Text
        ' An empty combo text means the blank "all" row is selected, so the report heading shows
        ' the translated "all" label instead.
        If rubro = "" Then
            rubro = MetodosShared.Traductor.GetTextFor("_intl_TODOS_")
        End If
        Dim lp As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ResumenDeCuenta, Me.filtroUsado, rubro, Me.dtpDesde.Value.Date, Me.dtpHasta.Value.Date)
        ' Page setup is offered only when at least one printer is installed; otherwise an error
        ' message is built instead.
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            PageSetupDialog1.Document = lp.PrintingDocument
            ' The report is forced to portrait, and the user cannot change the orientation.
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.AllowOrientation = False
            If PageSetupDialog1.ShowDialog(Me) = DialogResult.OK Then
                Dim prev As New PrintPreviewDialog
                prev.Icon = Me.Icon
                prev.Document = PageSetupDialog1.Document
                prev.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                MetodosShared.ImprimirDesdeLaVistaPrevia(prev)
                Try
                    ' The document prints only when the preview dialog returns OK.
                    If prev.ShowDialog = Windows.Forms.DialogResult.OK Then
                        lp.PrintingDocument.Print()
                    End If
                Catch
                    'el usuario cancela el cuadro de impresion
                End Try
            End If
        Else
            Dim im As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Attached by code rather than Handles, so CargarComboRubros can detach it while rebinding.
    ''' </summary>
    Private Sub cbRubros_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CargarCuentaDelEstablecimiento()
    End Sub

    Private Sub btnExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarExcel.Click
        ' The export runs only when the user confirms a file name.
        If Me.SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ExportarCuentaDelCaballo(Me.SaveFileDialog1.FileName)
        End If
    End Sub
End Class
