' Shows ledger entry detail rows filtered by a name prefix, an inclusive date range and an
' optional category, and totals their positive and negative amounts. On load, the date pickers and
' category combo are set up before the first list load. cargarGrillaDetalles builds the filter,
' stores it in filtroUsado and fills the list view. Printing reloads the list first, then hands
' that same stored filter to PrintingLogic. Excel export builds an equivalent filter itself,
' reshapes the returned table's columns and passes a copy to ExportToExcelAsHTML.
Imports GalriRel
Imports DorriNor.MetodosShared
Imports CommonUI

Partial Public Class frmDetallesGastosEntradas
    Inherits CommonUI.VentanaBase

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private filtroUsado As MGFiltro
    ''' <summary>
    ''' Nothing here is the default Date value, which Load treats as "not set" and then derives the
    ''' start from the ledger; the end defaults to today.
    ''' </summary>
    Private _fechaInicial As Date = Nothing
    Private _fechaFinal As Date = Date.Today

    ''' <summary>
    ''' Load reads both defaults only once, so they must be assigned before the form is shown to
    ''' affect the pickers.
    ''' </summary>
    Public Property FechaInicialDefault() As Date
        Get
            Return _fechaInicial
        End Get
        Set(ByVal Value As Date)
            _fechaInicial = Value
        End Set
    End Property

    Public Property FechaFinalDefault() As Date
        Get
            Return _fechaFinal
        End Get
        Set(ByVal Value As Date)
            _fechaFinal = Value
        End Set
    End Property

    Private Sub CargarComboRubros()
        ' Binding a DataSource raises SelectedIndexChanged, which would reload the list mid-setup,
        ' so the handler is detached until binding ends.
        RemoveHandler cbRubros.SelectedIndexChanged, AddressOf Me.cbRubros_SelectedIndexChanged

        Dim dt As DataTable = Rubro.GetRubrosCombo(Nothing)

        ' The extra row with an empty name and id -1 stands for "all categories";
        ' cargarGrillaDetalles skips the category condition for -1.
        Dim nuevo As DataRow = dt.NewRow
        nuevo("Nombre") = ""
        nuevo("idRubro") = -1
        dt.Rows.Add(nuevo)

        ' sort the data.
        Dim dv As New DataView(dt)
        ' An empty name sorts before any non-empty one, so the "all" row comes first, e.g. "",
        ' "Alimento", "Veterinario".
        dv.Sort = "Nombre ASC"

        cbRubros.DataSource = dv
        cbRubros.DisplayMember = "Nombre"
        cbRubros.ValueMember = "idRubro"

        AddHandler cbRubros.SelectedIndexChanged, AddressOf Me.cbRubros_SelectedIndexChanged
    End Sub 'CargarComboRubros

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnVer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVer.Click
        cargarGrillaDetalles()
    End Sub

    Private Sub frmDetallesGastosEntradas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pbResumenGastos.Image = MetodosShared.GetEmbeddedImage("resumenCuenta.png", 48, 48)
        btnImprimirDetalle.IconoBoton = MetodosShared.GetEmbeddedImage("print_listado.png", 32, 32)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 32, 32)
        btnVer.IconoBoton = MetodosShared.GetEmbeddedImage("buscar.png", 32, 32)
        btnExportarExcel.IconoBoton = MetodosShared.GetEmbeddedImage("IconoExcel.png", 28, 28)

        If _fechaInicial = Nothing Then
            ' 28-07-2010 ahora el rango de fechas lo voy a ajustar al rango mas amplio posible (primera y ultima fecha de asiento)
            Dim PrimeraFecha As Date = Asiento.GetPrimeraFecha(Nothing)
            ' A default date back means no first entry date was found, so the start falls back to
            ' the first day of the current month one year earlier.
            If PrimeraFecha = Nothing Then
                Me.dtpDesde.Value = New Date(Date.Today.Year - 1, Date.Today.Month, 1)
            Else
                Me.dtpDesde.Value = PrimeraFecha
            End If
        Else
            Me.dtpDesde.Value = _fechaInicial
        End If

        Me.dtpHasta.Value = _fechaFinal

        Me.dtpDesde.CustomFormat = userConfigSettings.FormatoFecha
        Me.dtpHasta.CustomFormat = userConfigSettings.FormatoFecha

        ' The combo is filled before the first load because cargarGrillaDetalles reads its
        ' SelectedValue.
        CargarComboRubros()
        cargarGrillaDetalles()
    End Sub

    ''' <summary>
    ''' Running sums for the totals labels, reset at the start of each list load; salidas only ever
    ''' accumulates negative amounts.
    ''' </summary>
    Private entradas As Double = 0.0
    Private salidas As Double = 0.0
    Private Sub cargarGrillaDetalles()
        entradas = 0.0
        salidas = 0.0
        ' Kept in a field because printing reuses it, right after reloading the list.
        filtroUsado = New MGFiltro
        ' The trimmed text only decides whether to filter; the untrimmed text plus "%" makes a
        ' prefix match, e.g. "Luna" becomes LIKE "Luna%".
        If (Me.tbNombre.Text.Trim.Length > 0) Then
            filtroUsado.agregarCondicion("Caballos.Nombre", MGFiltro.Operador.OperadorLike, Me.tbNombre.Text & "%")
        End If
        ' agrega el filtro de fechas
        filtroUsado.agregarCondicion("Asientos.Fecha", MGFiltro.Operador.MayorIgual, Me.dtpDesde.Value.Date)
        ' Both bounds use .Date and inclusive operators, so entries on the start and end days are
        ' included whatever time the pickers hold.
        filtroUsado.agregarCondicion("Asientos.Fecha", MGFiltro.Operador.MenorIgual, Me.dtpHasta.Value.Date)
        ' The blank entry's -1 means no category condition is added.
        If (Me.cbRubros.SelectedValue <> -1) Then
            filtroUsado.agregarCondicion("Rubros.idRubro", MGFiltro.Operador.Igual, CInt(Me.cbRubros.SelectedValue))
        End If
        ' carga tabla con los datos
        Dim dt As DataTable = Asiento.GetDetallesAsientos(filtroUsado)
        ' A 1-based row counter shown as the item text, not a database id.
        Dim i As Integer = 1
        Me.lvDetalleMovimientos.Items.Clear()
        ' Redrawing is suspended while rows are added and resumed by EndUpdate below.
        lvDetalleMovimientos.BeginUpdate()
        For Each row As DataRow In dt.Rows
            Dim lvi As New ListViewItem
            lvi.UseItemStyleForSubItems = True
            lvi.Text = i
            lvi.SubItems.Add(CDate(row("Fecha")).ToString(userConfigSettings.FormatoFecha))
            ' A row without a name still gets an empty sub-item so the columns stay aligned.
            If row("NombreCaballo") Is DBNull.Value Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(row("NombreCaballo"))
            End If
            lvi.SubItems.Add(row("NombreRubro"))
            lvi.SubItems.Add(row("Descripcion"))
            lvi.SubItems.Add(row("Monto"))
            Dim monto As Double = row("Monto")
            ' Zero counts as an entry. E.g. amounts 500, -200 and 0 give entradas 500, salidas
            ' -200 and a period total of 300. Colours use alpha 100 of 255, so they are
            ' translucent.
            If (monto >= 0) Then
                lvi.BackColor = Color.FromArgb(100, Drawing.Color.DarkSeaGreen)
                entradas += monto
            Else
                lvi.BackColor = Color.FromArgb(100, Drawing.Color.DarkSalmon)
                salidas += monto
            End If

            Me.lvDetalleMovimientos.Items.Add(lvi)
            i = i + 1
        Next
        lvDetalleMovimientos.EndUpdate()

        ' An empty format with the invariant culture gives the general format, with a "." decimal
        ' point and no grouping, e.g. 1234.5 shows as "1234.5".
        lblEntradas.Text = entradas.ToString("", System.Globalization.CultureInfo.InvariantCulture)
        lblSalidas.Text = salidas.ToString("", System.Globalization.CultureInfo.InvariantCulture)
        lblTotalPeriodo.Text = (entradas + salidas).ToString("", System.Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub ExportarDetallesAExcel(ByVal archivo As String)
        Me.Cursor = Cursors.WaitCursor
        ' Replaces the filter kept for printing. Printing reloads the list first, so it never reads
        ' this one.
        filtroUsado = New MGFiltro()
        If (Me.tbNombre.Text.Trim.Length > 0) Then
            filtroUsado.agregarCondicion("Caballos.Nombre", MGFiltro.Operador.OperadorLike, (Me.tbNombre.Text & "%"))
        End If
        ' agrega el filtro de fechas
        filtroUsado.agregarCondicion("Asientos.Fecha", MGFiltro.Operador.MayorIgual, Me.dtpDesde.Value.Date)
        filtroUsado.agregarCondicion("Asientos.Fecha", MGFiltro.Operador.MenorIgual, Me.dtpHasta.Value.Date)
        If (Me.cbRubros.SelectedValue <> -1) Then
            filtroUsado.agregarCondicion("Rubros.idRubro", MGFiltro.Operador.Igual, CInt(Me.cbRubros.SelectedValue))
        End If
        ' carga tabla con los datos
        Dim dt As DataTable = Asiento.GetDetallesAsientos(filtroUsado)
        'me quito el id del rubro
        dt.Columns.Remove(dt.Columns("IdRubro"))
        'seteo igual traduccion para los headers
        dt.Columns("Fecha").Caption = MetodosShared.Traductor.GetTextFor("_intl_Column_Fecha_")
        dt.Columns("NombreRubro").Caption = MetodosShared.Traductor.GetTextFor("_intl_Column_Rubro_")
        dt.Columns("NombreCaballo").Caption = MetodosShared.Traductor.GetTextFor("_intl_ColumnCaballoEstablecimiento_")
        dt.Columns("Descripcion").Caption = MetodosShared.Traductor.GetTextFor("_intl_Column_Descripcion_")
        dt.Columns("Monto").Caption = MetodosShared.Traductor.GetTextFor("_intl_Column_Monto_")
        dt.AcceptChanges()

        Dim ds As New System.Data.DataSet()
        ' A copy is added so Tables.Add is not blocked if the returned table already belongs to
        ' another DataSet.
        ds.Tables.Add(dt.Copy())

        Dim parametros As New Collections.Hashtable
        ' Dates are passed already formatted with the user's date format.
        parametros.Add("FechaDesde", Me.dtpDesde.Value.Date.ToString(userConfigSettings.FormatoFecha))
        parametros.Add("FechaHasta", Me.dtpHasta.Value.Date.ToString(userConfigSettings.FormatoFecha))
        Try
            Dim exportarExcel As New ExportToExcelAsHTML(ds, archivo, parametros, ExportToExcelAsHTML.TipoExportacion.CuentaCaballosYEstablecimiento)
            exportarExcel.DoExcel()
        Catch ex As Exception
            ' An export failure shows a translated error message instead of propagating, and the
            ' Finally block restores the cursor either way.
            Dim infMessagex As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_ErrorExportandoAExcel_"), InfoMessage.ImagenAMostrar.SomethingWrong, True, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnImprimirDetalle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimirDetalle.Click
        Dim oPl As CRIOReporting.PrintingLogic
        ' Reloaded first, so the report shows the rows of the dates its heading shows.
        cargarGrillaDetalles()

        ' agrego el nbre del rubro
        Dim nombreRubro As String = Me.cbRubros.Text
        ' An empty combo text is the "all" row, so the report gets the translated "all" label
        ' instead.
        If (nombreRubro = "") Then
            nombreRubro = MetodosShared.Traductor.GetTextFor("_intl_TODOS_")
        End If

        ' filtroUsado here is the one just built by the reload, so the report matches the list on
        ' screen.
        oPl = New CRIOReporting.PrintingLogic(Global.CRIOReporting.PrintingLogic.TipoImpresion.DetalleTodasLasCuentas, Me.filtroUsado, nombreRubro, Me.dtpDesde.Value.Date, Me.dtpHasta.Value.Date)
        ' Without any installed printer, only the printer error message is shown.
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            'esto es para ver si tiene impresora instalada.
            PageSetupDialog1.Document = oPl.PrintingDocument
            ' Landscape is forced and the user cannot change the orientation.
            PageSetupDialog1.PageSettings.Landscape = True
            PageSetupDialog1.AllowOrientation = False
            If PageSetupDialog1.ShowDialog(Me) = DialogResult.OK Then
                Dim printPreviewDialog1 As New PrintPreviewDialog()
                printPreviewDialog1.Icon = Me.Icon
                printPreviewDialog1.Document = PageSetupDialog1.Document
                printPreviewDialog1.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                MetodosShared.ImprimirDesdeLaVistaPrevia(printPreviewDialog1)
                Try
                    If printPreviewDialog1.ShowDialog() = DialogResult.OK Then
                        oPl.PrintingDocument.Print()
                    End If
                Catch
                End Try
            End If

        Else
            Dim infM As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub

    ''' <summary>
    ''' A category change reloads the list at once, while date and name changes wait for btnVer or
    ''' a print.
    ''' </summary>
    Private Sub cbRubros_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbRubros.SelectedIndexChanged
        cargarGrillaDetalles()
    End Sub

    Private Sub btnExportarExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportarExcel.Click
        ' The export runs only if the user confirms a file name.
        If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
            ExportarDetallesAExcel(SaveFileDialog1.FileName)
        End If
    End Sub

End Class
