' Builds a report window that totals accounting entries (Asiento) between the two date pickers. It
' shows them by rubro, by caballo and as income, expense and net labels, and draws a monthly
' income/expense bar chart for the year picked in ComboAños. ActualizarTotales is the single
' refresh path: it reruns every query. The Load handler and each child dialog that returns call
' it. A year change redraws only the chart, and the per-caballo totals can also be exported to
' Excel through ExportoTotalesPorCaballo.
Imports GalriRel
Imports ZedGraph

Imports System.Globalization
Public Class frmReporteGastosEntradas
    Inherits CommonUI.VentanaBase

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' TranslateForm runs after InitializeComponent so the controls it receives already exist.
        MetodosShared.Traductor.TranslateForm(Me)

    End Sub

#End Region

    ''' <summary>
    ''' Order matters here: CargarComboAños must select a year before any chart load, because
    ''' CargarGraficaMeses converts ComboAños.SelectedItem to a year. Setting that selection also
    ''' raises ComboAños_SelectedIndexChanged, so the chart is drawn there once before
    ''' ActualizarTotales draws it again.
    ''' </summary>
    Private Sub frmReporteGastosEntradas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim elogo As Image = MetodosShared.DatosComprador.GetImagenCabañaHorizontal()
        CargarComboAños()
        Me.MgPicture1.Imagen = elogo
        ConfigurarGrafica()

        Me.pbResumenGastos.Image = MetodosShared.GetEmbeddedImage("resumenCuenta.png")

        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 30, 30)
        btnVer.IconoBoton = MetodosShared.GetEmbeddedImage("buscar.png", 30, 30)
        btnVerCuenta.IconoBoton = MetodosShared.GetEmbeddedImage("cuentas.png", 25, 25)
        Me.btnExportarTotalesXCaballo.IconoBoton = MetodosShared.GetEmbeddedImage("IconoExcel2.png", 18, 18)
        Me.btnGastosCompartidos.IconoBoton = MetodosShared.GetEmbeddedImage("AgregarAsiento.png", 25, 25)
        Me.btnCuentaGeneral.IconoBoton = MetodosShared.GetEmbeddedImage("cuentas.png", 30, 30)

        ' A result of DateTime.MinValue is treated as having no first date, so the range then
        ' starts on January 1 of the current year instead.
        Dim primeraFecha As DateTime = GalriRel.Asiento.GetPrimeraFecha(Nothing)
        If primeraFecha = DateTime.MinValue Then
            dtpDesde.Value = New DateTime(DateTime.Today.Year, 1, 1)
        Else
            dtpDesde.Value = primeraFecha
        End If
        dtpHasta.Value = DateTime.Today
        Me.dtpDesde.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        Me.dtpHasta.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha

        ' Lets ConfiguroMenu rename the chart's right-click menu items each time ZedGraph builds
        ' the menu.
        AddHandler Me.zgEntradasMensuales.ContextMenuBuilder, New ZedGraph.ZedGraphControl.ContextMenuBuilderEventHandler(AddressOf ConfiguroMenu)
        ActualizarTotales()
        ' Starts disabled because no caballo row is selected yet;
        ' lvMontoXCaballo_SelectedIndexChanged keeps it in step with the selection.
        btnVerCuenta.Enabled = False
    End Sub

    Private Sub btnVer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVer.Click
        ActualizarTotales()
    End Sub
    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The selected item's Tag holds column 0 of the per-caballo query, which is passed as a string
    ''' to CCaballo. Totals are reloaded after the modal dialog closes.
    ''' </summary>
    Private Sub btnVerCuenta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerCuenta.Click
        If lvMontoXCaballo.SelectedItems.Count > 0 Then
            Dim cab As New GalriRel.CCaballo(CStr(lvMontoXCaballo.SelectedItems(0).Tag))
            Dim form As New frmCuentaCaballo(cab)
            form.FechaInicialDefault = dtpDesde.Value
            form.FechaFinalDefault = dtpHasta.Value
            form.ShowDialog(Me)
            ActualizarTotales()
        End If
    End Sub
    Private Sub btnMovimientosDetallados_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMovimientosDetallados.Click
        Dim form As New frmDetallesGastosEntradas()
        form.FechaInicialDefault = dtpDesde.Value
        form.FechaFinalDefault = dtpHasta.Value
        form.ShowDialog(Me)
    End Sub

    Private Sub btnCuentaGeneral_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCuentaGeneral.Click
        Dim form As New frmCuentaEstablecimiento()
        form.FechaInicialDefault = dtpDesde.Value
        form.FechaFinalDefault = dtpHasta.Value
        form.ShowDialog(Me)
        ActualizarTotales()
    End Sub


    ''' <summary>
    ''' Offers the current year and the three before it, with the current year preselected; the
    ''' selection change fires the chart redraw.
    ''' </summary>
    Private Sub CargarComboAños()
        Me.ComboAños.Items.Add(Today.Year)
        Me.ComboAños.Items.Add(Today.Year - 1)
        Me.ComboAños.Items.Add(Today.Year - 2)
        Me.ComboAños.Items.Add(Today.Year - 3)
        Me.ComboAños.SelectedItem = Today.Year
    End Sub

    ''' <summary>
    ''' Each loader queries independently, reading the date pickers, except the chart, which reads
    ''' ComboAños.
    ''' </summary>
    Private Sub ActualizarTotales()
        Me.CargoTotalesPorRubro()
        Me.CargoTotalesPorCaballo()
        Me.CargoTotales()
        Me.CargarGraficaMeses(Me.zgEntradasMensuales.GraphPane)
    End Sub

    ''' <summary>
    ''' Both bounds use .Date, so the time part of the pickers is dropped and the range is inclusive
    ''' of whole days. The result rows are read as column 0 = rubro name and column 1 = amount.
    ''' </summary>
    Private Sub CargoTotalesPorRubro()
        Dim filtro As New GalriRel.MGFiltro()
        filtro.agregarCondicion(" a.Fecha", MGFiltro.Operador.MayorIgual, dtpDesde.Value.Date)
        filtro.agregarCondicion(" a.Fecha", MGFiltro.Operador.MenorIgual, dtpHasta.Value.Date)
        Dim dt As DataTable = GalriRel.Rubro.GetTotalesPorRubros(filtro)

        Me.lvMontoXRubro.Items.Clear()
        Me.lvMontoXRubro.BeginUpdate()
        For Each row As DataRow In dt.Rows
            Dim litem As New ListViewItem()
            litem.UseItemStyleForSubItems = False
            litem.Text = CStr(row(0))
            Dim monto As Double = CDbl(row(1))
            ' Invariant formatting always gives a '.' decimal and no thousands separator, e.g.
            ' 1234.5 with symbol "$" shows "$1234.5".
            litem.SubItems.Add(MetodosShared.userConfigSettings.SimboloMoneda + monto.ToString(System.Globalization.NumberFormatInfo.InvariantInfo))

            Me.lvMontoXRubro.Items.Add(litem)
        Next
        Me.lvMontoXRubro.EndUpdate()
    End Sub


    ''' <summary>
    ''' Row columns are used as 0 = id (kept in Tag for the account dialogs), 1 = name and 2 =
    ''' amount. The same date bounds as the rubro list apply, using the Asientos table name instead
    ''' of an alias.
    ''' </summary>
    Private Sub CargoTotalesPorCaballo()

        Dim filtro As New MGFiltro()
        filtro.agregarCondicion("Asientos.Fecha", GalriRel.MGFiltro.Operador.MayorIgual, dtpDesde.Value.Date)
        filtro.agregarCondicion("Asientos.Fecha", GalriRel.MGFiltro.Operador.MenorIgual, dtpHasta.Value.Date)
        Dim dt As DataTable = GalriRel.Asiento.GetTotalesPorCaballo(filtro)

        Me.lvMontoXCaballo.Items.Clear()
        Me.lvMontoXCaballo.BeginUpdate()
        For Each row As DataRow In dt.Rows
            Dim litem As New ListViewItem()
            ' True here, so the sign-based background below also colours the amount column.
            litem.UseItemStyleForSubItems = True
            litem.Tag = row(0)
            litem.Text = CStr(row(1))
            Dim monto As Double = CDbl(row(2))
            litem.SubItems.Add(MetodosShared.userConfigSettings.SimboloMoneda + monto.ToString(System.Globalization.NumberFormatInfo.InvariantInfo))

            ' Zero counts as positive; alpha 100 makes the green or salmon tint translucent.
            If monto >= 0 Then
                litem.BackColor = Color.FromArgb(100, Color.DarkSeaGreen)
            Else
                litem.BackColor = Color.FromArgb(100, Color.DarkSalmon)
            End If
            Me.lvMontoXCaballo.Items.Add(litem)
        Next
        Me.lvMontoXCaballo.EndUpdate()

    End Sub

    ''' <summary>
    ''' Reruns the per-caballo query rather than reading the list view. It drops the id column and
    ''' gives the remaining columns translated captions, and passes the date range as text in the
    ''' user's date format. The wait cursor is restored in Finally whether or not the export fails.
    ''' </summary>
    Private Sub ExportoTotalesPorCaballo(ByVal archivo As String)
        Me.Cursor = Cursors.WaitCursor
        Dim filtro As New MGFiltro()
        filtro.agregarCondicion("Asientos.Fecha", GalriRel.MGFiltro.Operador.MayorIgual, dtpDesde.Value.Date)
        filtro.agregarCondicion("Asientos.Fecha", GalriRel.MGFiltro.Operador.MenorIgual, dtpHasta.Value.Date)
        Dim dt As DataTable = GalriRel.Asiento.GetTotalesPorCaballo(filtro)
        dt.Columns.Remove(dt.Columns("oidCaballo"))
        dt.Columns("Nombre").Caption = MetodosShared.Traductor.GetTextFor("_intl_crioC_Caballo_")
        dt.Columns("MontoCaballo").Caption = MetodosShared.Traductor.GetTextFor("_intl_Column_Monto_")
        dt.AcceptChanges()

        Dim ds As New DataSet()
        ' A copy is added, so the exported dataset gets its own table rather than the one returned
        ' by the query.
        ds.Tables.Add(dt.Copy)

        Dim parametros As New Hashtable()

        parametros.Add("FechaDesde", dtpDesde.Value.Date.ToString(MetodosShared.userConfigSettings.FormatoFecha))
        parametros.Add("FechaHasta", dtpHasta.Value.Date.ToString(MetodosShared.userConfigSettings.FormatoFecha))
        Try
            Dim exp As New ExportToExcelAsHTML(ds, archivo, parametros, ExportToExcelAsHTML.TipoExportacion.TotalesPorCaballo)
            exp.DoExcel()
        Catch ex As Exception
            Dim info As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_ErrorExportandoAExcel_"), InfoMessage.ImagenAMostrar.SomethingWrong, True, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Three separate queries over the same inclusive day range: amounts &gt; 0, amounts &lt; 0,
    ''' and all amounts. Zero amounts fall in neither of the first two but add nothing to the total.
    ''' Entries of 500 and -200 therefore show 500, -200 and 300.
    ''' </summary>
    Private Sub CargoTotales()
        Dim filtroEntradas As New MGFiltro()
        Dim filtroSalidas As New MGFiltro()
        Dim filtroTotal As New MGFiltro()

        filtroEntradas.agregarCondicion("Monto", MGFiltro.Operador.Mayor, 0)
        filtroEntradas.agregarCondicion("Fecha", MGFiltro.Operador.MayorIgual, dtpDesde.Value.Date)
        filtroEntradas.agregarCondicion("Fecha", MGFiltro.Operador.MenorIgual, dtpHasta.Value.Date)

        Dim montoEntradas As Double = GalriRel.Asiento.GetTotales(filtroEntradas)

        filtroSalidas.agregarCondicion("Monto", MGFiltro.Operador.Menor, 0)
        filtroSalidas.agregarCondicion("Fecha", MGFiltro.Operador.MayorIgual, dtpDesde.Value.Date)
        filtroSalidas.agregarCondicion("Fecha", MGFiltro.Operador.MenorIgual, dtpHasta.Value.Date)
        Dim montoSalidas As Double = GalriRel.Asiento.GetTotales(filtroSalidas)

        filtroTotal.agregarCondicion("Fecha", MGFiltro.Operador.MayorIgual, dtpDesde.Value.Date)
        filtroTotal.agregarCondicion("Fecha", MGFiltro.Operador.MenorIgual, dtpHasta.Value.Date)
        Dim montoTotal As Double = GalriRel.Asiento.GetTotales(filtroTotal)

        lblEntradas.Text = MetodosShared.userConfigSettings.SimboloMoneda + montoEntradas.ToString(System.Globalization.NumberFormatInfo.InvariantInfo)
        lblSalidas.Text = MetodosShared.userConfigSettings.SimboloMoneda + montoSalidas.ToString(System.Globalization.NumberFormatInfo.InvariantInfo)
        lblTotalPeriodo.Text = MetodosShared.userConfigSettings.SimboloMoneda + montoTotal.ToString(System.Globalization.NumberFormatInfo.InvariantInfo)

    End Sub

    ''' <summary>
    ''' Issues 24 queries per redraw, one income and one expense total per month. Each month is the
    ''' half-open range from its first day up to the first day of the next month, so entries on the
    ''' last day at any time of day are still counted.
    ''' </summary>
    Private Sub CargarGraficaMeses(ByVal pGraphPane As ZedGraph.GraphPane)

        Dim mesActual As Integer
        With pGraphPane
            .CurveList.Clear()
            .Title.IsVisible = False
            If Me.ComboAños.SelectedItem = Date.Today.Year Then
                mesActual = Date.Today.Month
            Else
                mesActual = 12
            End If
            Dim cantMeses As String() = New String(11) {}
            Dim montoEntradas As Double() = New Double(11) {}
            Dim montoSalidas As Double() = New Double(11) {}

            Dim p As Integer = 0

            For i As Integer = 0 To 11
                ' Labels " 1" to " 12" become the text-axis categories set below.
                cantMeses(i) = " " + CStr(i + 1)
                Dim filtroEntradas As New MGFiltro()
                filtroEntradas.agregarCondicion("Monto", MGFiltro.Operador.Mayor, 0)
                filtroEntradas.agregarCondicion("Fecha", MGFiltro.Operador.MayorIgual, New Date(CInt(Me.ComboAños.SelectedItem), i + 1, 1).Date)
                ' December needs its own upper bound because month 13 is not a valid Date; January
                ' 1 of the following year is used instead.
                If i = 11 Then
                    filtroEntradas.agregarCondicion("Fecha", MGFiltro.Operador.Menor, New Date(CInt(Me.ComboAños.SelectedItem + 1), 1, 1).Date)
                Else
                    filtroEntradas.agregarCondicion("Fecha", MGFiltro.Operador.Menor, New Date(CInt(Me.ComboAños.SelectedItem), i + 1 + 1, 1).Date)
                End If
                Dim moEntrada As Double = CDbl(GalriRel.Asiento.GetTotales(filtroEntradas))
                montoEntradas(i) = moEntrada
            Next

            For i As Integer = 0 To 11

                Dim filtroSalidas As New MGFiltro()
                filtroSalidas.agregarCondicion("Monto", MGFiltro.Operador.Menor, 0)
                filtroSalidas.agregarCondicion("Fecha", MGFiltro.Operador.MayorIgual, New Date(CInt(Me.ComboAños.SelectedItem), i + 1, 1).Date)
                If i = 11 Then
                    filtroSalidas.agregarCondicion("Fecha", MGFiltro.Operador.Menor, New Date(CInt(Me.ComboAños.SelectedItem + 1), 1, 1).Date)
                Else
                    filtroSalidas.agregarCondicion("Fecha", MGFiltro.Operador.Menor, New Date(CInt(Me.ComboAños.SelectedItem), i + 1 + 1, 1).Date)
                End If

                Dim montoSalida As Double = CDbl(GalriRel.Asiento.GetTotales(filtroSalidas))
                montoSalidas(i) = montoSalida

            Next

            ' No X values are passed, so bars are placed by index and line up with the twelve text
            ' labels. Expense totals are negative and so draw below zero.
            Dim curve As BarItem = .AddBar("", Nothing, montoEntradas, Color.Red)
            curve.Bar.Fill = New Fill(Color.DarkGreen, Color.White, Color.DarkGreen)
            Dim curve2 As BarItem = .AddBar("", Nothing, montoSalidas, Color.Red)
            curve2.Bar.Fill = New Fill(Color.Maroon, Color.White, Color.Maroon)
            .XAxis.Scale.TextLabels = cantMeses
        End With
        ' AxisChange recalculates the scales for the new data before Refresh repaints.
        Me.zgEntradasMensuales.AxisChange()
        Me.zgEntradasMensuales.Refresh()
    End Sub


    ''' <summary>
    ''' Called at load and on every year change; it only sets titles, axis style and transparent
    ''' fills, and never touches the curves.
    ''' </summary>
    Private Function ConfigurarGrafica() As ZedGraph.GraphPane
        Dim myPane As GraphPane = Me.zgEntradasMensuales.GraphPane
        ' Set the Titles
        ' Titulos de los ejes
        myPane.XAxis.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GraficaMeses_")
        myPane.YAxis.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GraficaMonto_")
        myPane.XAxis.MajorTic.IsBetweenLabels = True
        ' A text axis with ticks between labels centres each month's pair of bars on its label.
        myPane.XAxis.Type = AxisType.Text
        myPane.XAxis.Scale.FontSpec.IsBold = True
        myPane.XAxis.Scale.FontSpec.Size = 10
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.Fill = New Fill(Color.Transparent)
        myPane.Chart.Fill = New Fill(Color.Transparent)
        Return myPane
    End Function
    ''' <summary>
    ''' Each item's current text becomes part of a translation key, e.g. an item with text "Copy" is
    ''' looked up as "_intl_ZGCM_Copy_".
    ''' </summary>
    Private Sub ConfiguroMenu(ByVal sender As ZedGraph.ZedGraphControl, ByVal menu As ContextMenuStrip, ByVal mousePt As Point, ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState)
        Dim i As Integer
        For i = 0 To menu.Items.Count - 1
            menu.Items(i).Text = MetodosShared.Traductor.GetTextFor(String.Format("_intl_ZGCM_{0}_", menu.Items(i).Text))
        Next
    End Sub

    Private Sub lvMontoXCaballo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMontoXCaballo.SelectedIndexChanged
        If lvMontoXCaballo.SelectedItems.Count > 0 Then
            btnVerCuenta.Enabled = True
        Else
            btnVerCuenta.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Does the same as btnVerCuenta, so double-clicking a row opens that caballo's account.
    ''' </summary>
    Private Sub lvMontoXCaballo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMontoXCaballo.DoubleClick
        If lvMontoXCaballo.SelectedItems.Count > 0 Then
            Dim cab As New GalriRel.CCaballo(CStr(lvMontoXCaballo.SelectedItems(0).Tag))
            Dim form As New frmCuentaCaballo(cab)
            form.FechaInicialDefault = dtpDesde.Value
            form.FechaFinalDefault = dtpHasta.Value
            form.ShowDialog(Me)
            ActualizarTotales()
        End If
    End Sub

    Private Sub btnExportarTotalesXCaballo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportarTotalesXCaballo.Click
        ' Nothing is exported if the save dialog is cancelled.
        If Me.SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ExportoTotalesPorCaballo(Me.SaveFileDialog1.FileName)
        End If


    End Sub

    ''' <summary>
    ''' Only the chart depends on the year, so the lists and labels, which follow the date pickers,
    ''' are left as they are.
    ''' </summary>
    Private Sub ComboAños_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboAños.SelectedIndexChanged
        Me.ConfigurarGrafica()
        Me.CargarGraficaMeses(Me.zgEntradasMensuales.GraphPane)
    End Sub

    ''' <summary>
    ''' Totals are reloaded after this modal dialog closes, as with the account dialogs.
    ''' </summary>
    Private Sub btnGastosCompartidos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGastosCompartidos.Click
        Dim form As New frmAgregarGastosCompartidos()
        form.ShowDialog(Me)
        ActualizarTotales()
    End Sub
End Class
