' Shows one horse's account as a list of ledger entries within a chosen date range and optional
' category, with running sums of incoming and outgoing amounts. The constructor loads the horse's
' record, and Load fills the labels, pictures, date pickers and category combo before building the
' list. CargarCuentaDelCaballo rebuilds the list and stores its filter in filtroUsado, which the
' print button hands to the report. Export builds its own filter with table-qualified column
' names. Adding or deleting entries, pressing btnVer or changing the category all reload the list
' through that same method.
Option Explicit On 
Imports CommonUI
Imports GalriRel
Imports System.Windows.Forms

Public Class frmCuentaCaballo
    ''' <summary>
    ''' Sums rebuilt on every list load; totalSalidas accumulates negative amounts, so it is zero or
    ''' below.
    ''' </summary>
    Private totalEntradas, totalSalidas As Double
    ''' <summary>
    ''' MinValue means no start date was given, and Load then looks up the earliest entry date
    ''' instead.
    ''' </summary>
    Private _fechaInicial As DateTime = DateTime.MinValue
    Private _fechaFinal As DateTime = DateTime.Today


    Private caballoActual As CCaballo
    ''' <summary>
    ''' Filter from the latest list load; printing passes it on so the report matches the rows on
    ''' screen.
    ''' </summary>
    Private filtroUsado As MGFiltro

    Public Sub New(ByVal unCaballo As CCaballo)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        caballoActual = unCaballo
        ' The horse's record and references are read here because Load shows its name, BU, coat,
        ' RP and images without reading them again.
        caballoActual.LeerRegistro()
        caballoActual.LeerRef()
        MetodosShared.Traductor.TranslateForm(Me)
        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#Region "Propiedades"

    ''' <summary>
    ''' Only read in Load, so it must be set before the form is shown to take effect.
    ''' </summary>
    Public Property FechaInicialDefault() As DateTime
        Get
            Return _fechaInicial
        End Get
        Set(ByVal Value As DateTime)
            _fechaInicial = Value
        End Set
    End Property

    Public Property FechaFinalDefault() As DateTime
        Get
            Return _fechaFinal
        End Get
        Set(ByVal Value As DateTime)
            _fechaFinal = Value
        End Set
    End Property

#End Region

#Region "Eventos"

    Private Sub frmCuentaCaballo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblNombre.Text = caballoActual.Nombre
        lblBU.Text = caballoActual.BUaMostrar
        lblPelo.Text = caballoActual.Pelo
        lblRP.Text = caballoActual.RP

        ' When there are images, the one at index 1 is shown only if its file exists under
        ' DIR_IMG; otherwise the picture keeps its designer state.
        If caballoActual.Imagenes.Count <> 0 Then
            Dim ruta As String = DIR_IMG & CType(caballoActual.Imagenes(1), CImagen).Ubicacion
            If IO.File.Exists(ruta) Then
                MgPicture1.Imagen = Image.FromFile(ruta)
            End If
        Else
            MgPicture1.Imagen = DatosComprador.GetImagenCabañaHorizontal
        End If

        pbCuenta.Image = GetEmbeddedImage("cuentas.png")
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 28, 28)
        btnNuevo.IconoBoton = GetEmbeddedImage("agregar.png", 28, 28)
        btnEliminar.IconoBoton = GetEmbeddedImage("eliminar.png", 28, 28)
        btnImprimirDetalle.IconoBoton = GetEmbeddedImage("print_listado.png", 32, 32)
        btnExportarExcel.IconoBoton = GetEmbeddedImage("IconoExcel.png", 28, 28)

        ' Start date: the given default, else the earliest entry date, else when there are no
        ' entries at all, the 1st of the current month one year back.
        If _fechaInicial = DateTime.MinValue Then
            Dim buscarPrimeraFecha As DateTime = Asiento.GetPrimeraFecha(Nothing)
            If buscarPrimeraFecha = DateTime.MinValue Then
                dtpDesde.Value = New DateTime(DateTime.Today.Year - 1, DateTime.Today.Month, 1)
            Else
                dtpDesde.Value = buscarPrimeraFecha
            End If
        Else
            dtpDesde.Value = _fechaInicial
        End If
        dtpHasta.Value = _fechaFinal

        dtpDesde.CustomFormat = userConfigSettings.FormatoFecha
        dtpHasta.CustomFormat = userConfigSettings.FormatoFecha

        ' The combo is filled first because the list load reads cbRubros.SelectedValue for its
        ' category condition.
        CargarComboRubros()
        CargarCuentaDelCaballo()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Me.Cursor = Cursors.WaitCursor
        Dim caballito As New Collection
        ' The entry dialog takes a collection of horses, so this horse is wrapped in one keyed by
        ' its oidCaballo.
        caballito.Add(caballoActual, caballoActual.oidCaballo)
        Dim ventanaAgregarAsiento As New frmAddAsiento(caballito, False)
        If ventanaAgregarAsiento.ShowDialog(Me) = DialogResult.OK Then
            CargarCuentaDelCaballo()
        End If
        ' The categories are reloaded whatever the dialog returned, keeping the selected one.
        Dim rubroPrevio As Object = cbRubros.SelectedValue
        CargarComboRubros()
        ' Restores the category chosen before the combo was rebuilt.
        cbRubros.SelectedValue = rubroPrevio
        CargarCuentaDelCaballo()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' With no selected rows nothing happens, not even the confirmation message.
        If ListView1.SelectedItems.Count > 0 Then
            Dim mensaje As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_CTA_MsgEliminando_"), ListView1.SelectedItems.Count.ToString), _
                        InfoMessage.ImagenAMostrar.Question, True, True)
            If mensaje.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                'El usuario está de acuerdo, borramos.
                Me.Cursor = Cursors.WaitCursor
                Dim eliminarAsiento As Asiento
                Dim x As Integer
                ' Each row's Tag holds the Asiento set during the list load, so every selected
                ' entry is deleted before a single reload.
                For x = 0 To ListView1.SelectedItems.Count - 1
                    eliminarAsiento = CType(ListView1.SelectedItems(x).Tag, Asiento)
                    eliminarAsiento.EliminarRegistro()
                Next
                CargarCuentaDelCaballo()
                Me.Cursor = Cursors.Default
            End If
        End If

    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        CargarCuentaDelCaballo()
    End Sub

    Private Sub btnImprimirDetalle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirDetalle.Click
        Dim rubroSeleccionado As String = cbRubros.Text
        ' The blank combo row stands for all categories, so the report header gets the translated
        ' "all" label instead.
        If rubroSeleccionado.Trim = "" Then rubroSeleccionado = Traductor.GetTextFor("_intl_TODOS_")
        Dim miImpresion As CRIOReporting.PrintingLogic = New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ResumenDeCuenta, filtroUsado, rubroSeleccionado, dtpDesde.Value, dtpHasta.Value)
        miImpresion.CaballoEncabezadoDeListado = caballoActual

        ' With no installed printer, only an error message is shown and no dialogs open.
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            PageSetupDialog1.Document = miImpresion.PrintingDocument
            ' The report is portrait only, and the page setup dialog does not let the user change
            ' that.
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.AllowOrientation = False

            If PageSetupDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim ventanaPrintPreview As New System.Windows.Forms.PrintPreviewDialog
                ventanaPrintPreview.Icon = Me.Icon
                ventanaPrintPreview.Document = PageSetupDialog1.Document
                ventanaPrintPreview.Text = Traductor.GetTextFor("")
                ImprimirDesdeLaVistaPrevia(ventanaPrintPreview)
                ' Preview or print errors show a message, and the form stays open.
                Try
                    ' If the preview closes with OK, the document is printed again directly.
                    If ventanaPrintPreview.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        miImpresion.PrintingDocument.Print()
                    End If
                Catch
                    'No pude imprimir
                    Dim mensajeErrorImpresion As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_ErrorEnImpresora_"), _
                                                                                InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End Try

            End If
        Else
            Dim mensajeImpresoraNoConfigurada As InfoMessage = New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), _
                                                                                InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub

    ''' <summary>
    ''' No Handles clause; CargarComboRubros attaches it, so rebinding the combo does not trigger
    ''' list loads.
    ''' </summary>
    Private Sub cbRubros_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CargarCuentaDelCaballo()
    End Sub

#End Region

#Region "Métodos Privados"

    Private Sub CargarComboRubros()
        ' Detached while the data source changes so rebinding cannot fire a list load against a
        ' half-bound combo.
        RemoveHandler cbRubros.SelectedIndexChanged, AddressOf cbRubros_SelectedIndexChanged

        Dim rubros As DataTable = Rubro.GetRubrosCombo(Nothing)
        Dim otraFila As DataRow
        ' Extra row with id -1 means no category filter; the blank name sorts to the top of the
        ' list.
        otraFila = rubros.NewRow
        otraFila.Item("Nombre") = ""
        otraFila.Item("idRubro") = -1
        rubros.Rows.Add(otraFila)

        Dim dw As DataView = New DataView(rubros)
        dw.Sort = "Nombre ASC"

        cbRubros.DataSource = dw
        cbRubros.DisplayMember = "Nombre"
        cbRubros.ValueMember = "idRubro"

        AddHandler cbRubros.SelectedIndexChanged, AddressOf cbRubros_SelectedIndexChanged

    End Sub

    Private Sub CargarCuentaDelCaballo()
        filtroUsado = New MGFiltro
        filtroUsado.agregarCondicion("oidCaballo", MGFiltro.Operador.Igual, caballoActual.oidCaballo)
        ' Both bounds use only the date part and are inclusive, so entries on the end day are
        ' included.
        filtroUsado.agregarCondicion("Fecha", MGFiltro.Operador.MayorIgual, dtpDesde.Value.Date)
        filtroUsado.agregarCondicion("Fecha", MGFiltro.Operador.MenorIgual, dtpHasta.Value.Date)
        ' -1 is the blank "all" row, which adds no category condition.
        If cbRubros.SelectedValue <> -1 Then
            filtroUsado.agregarCondicion("idRubro", MGFiltro.Operador.Igual, cbRubros.SelectedValue)
        End If
        filtroUsado.ordenarPor("Fecha ASC")

        Dim asientos As Collection = Asiento.GetAsientos(filtroUsado)
        Dim nroRegistro As Integer = 1
        ' Totals are reset here so each load reflects only the rows now shown.
        totalEntradas = 0 : totalSalidas = 0
        ListView1.Items.Clear()
        ListView1.BeginUpdate()
        Dim unAsiento As Asiento
        Dim nuevoItem As ListViewItem
        Dim entrada, salida As Double
        For Each unAsiento In asientos
            nuevoItem = New ListViewItem
            ' Needed for the per-cell background colors set below to show.
            nuevoItem.UseItemStyleForSubItems = False
            nuevoItem.Text = CStr(nroRegistro)
            nuevoItem.Tag = unAsiento
            'Recuperamos el NombreRubro
            unAsiento.RubroAsiento.LeerRegistro()
            nuevoItem.SubItems.Add(unAsiento.Fecha.ToString(userConfigSettings.FormatoFecha))
            nuevoItem.SubItems.Add(unAsiento.RubroAsiento.Nombre)
            nuevoItem.SubItems.Add(unAsiento.Descripcion)
            entrada = 0 : salida = 0

            ' Sign decides the column: zero or above is an entry, below zero an exit. Example:
            ' amounts 100, -30 and 0 give entries 100, exits -30 and total 70.
            If unAsiento.Monto >= 0 Then
                entrada = unAsiento.Monto
                totalEntradas += entrada
            Else
                salida = unAsiento.Monto
                totalSalidas += salida
            End If
            nuevoItem.SubItems.Add(CStr(entrada))
            nuevoItem.SubItems.Add(CStr(salida))

            ' Indexes 4 and 5 are the entry and exit cells, since index 0 is the row number in
            ' Text.
            nuevoItem.SubItems(4).BackColor = Color.FromArgb(100, Color.DarkSeaGreen)
            nuevoItem.SubItems(5).BackColor = Color.FromArgb(100, Color.DarkSalmon)

            ListView1.Items.Add(nuevoItem)
            nroRegistro += 1
        Next
        ListView1.EndUpdate()
        ' The grand total adds the two sums because totalSalidas is already negative.
        lblTotalEntradas.Text = totalEntradas.ToString
        lblTotalSalidas.Text = totalSalidas.ToString
        lblTotal.Text = (totalEntradas + totalSalidas).ToString
    End Sub

    Private Sub ExportarCuentaDelCaballo(ByVal archivo As String)
        Me.Cursor = Cursors.WaitCursor
        ' Local filter hides the field, so exporting leaves the print filter untouched; names are
        ' table-qualified for the detail query.
        Dim filtroUsado As MGFiltro = New MGFiltro
        filtroUsado.agregarCondicion("Caballos.oidCaballo", MGFiltro.Operador.Igual, caballoActual.oidCaballo)
        filtroUsado.agregarCondicion("Asientos.Fecha", MGFiltro.Operador.MayorIgual, dtpDesde.Value.Date)
        filtroUsado.agregarCondicion("Asientos.Fecha", MGFiltro.Operador.MenorIgual, dtpHasta.Value.Date)
        If cbRubros.SelectedValue <> -1 Then
            filtroUsado.agregarCondicion("Rubros.idRubro", MGFiltro.Operador.Igual, cbRubros.SelectedValue)
        End If

        Dim resultado As DataTable = Asiento.GetDetallesAsientos(filtroUsado)
        'Vamos a modificar las cabeceras
        resultado.Columns.Remove(resultado.Columns("NombreCaballo"))
        resultado.Columns.Remove(resultado.Columns("IdRubro"))

        resultado.Columns("Fecha").Caption = Traductor.GetTextFor("_intl_Column_Fecha_")
        resultado.Columns("NombreRubro").Caption = Traductor.GetTextFor("_intl_Column_Rubro_")
        resultado.Columns("Descripcion").Caption = Traductor.GetTextFor("_intl_Column_Descripcion_")
        resultado.Columns("Monto").Caption = Traductor.GetTextFor("_intl_Column_Monto_")
        resultado.AcceptChanges()

        Dim resultset As DataSet = New DataSet
        ' The table is copied into the data set that the exporter receives.
        resultset.Tables.Add(resultado.Copy)

        ' Horse data and the date range go as parameters for the sheet's header.
        Dim parametros As Hashtable = New Hashtable
        parametros.Add("NombreCaballo", caballoActual.Nombre)
        parametros.Add("RPCaballo", caballoActual.RP)
        parametros.Add("BUCaballo", caballoActual.BUaMostrar)
        parametros.Add("FechaDesde", dtpDesde.Value.Date.ToString(userConfigSettings.FormatoFecha))
        parametros.Add("FechaHasta", dtpHasta.Value.Date.ToString(userConfigSettings.FormatoFecha))

        Try
            'Exportar a excel:
            Dim excel As ExportToExcelAsHTML = New ExportToExcelAsHTML(resultset, archivo, parametros, ExportToExcelAsHTML.TipoExportacion.CuentaCaballo)
            excel.DoExcel()
        Catch ex As Exception
            ' Any export failure shows a message; the Finally block restores the cursor in both
            ' cases.
            Dim mensajeError As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_ErrorExportandoAExcel_"), InfoMessage.ImagenAMostrar.SomethingWrong, True, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

    Private Sub btnExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarExcel.Click
        ' Export runs only when the user confirms a file name.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ExportarCuentaDelCaballo(SaveFileDialog1.FileName)
        End If
    End Sub
End Class
