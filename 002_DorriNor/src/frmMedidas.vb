' Shows the body measurements recorded for one horse and lets the user add, edit, delete and print
' them. The horse passed to the constructor is kept in _caballo and is the filter key for both the
' picture lookup on load and the measurement query in CargarListaMedidas. Each list row carries
' its Medida object in Tag, which the add, edit and delete handlers read back instead of querying
' again. Each action that changes data then calls CargarListaMedidas, which rebuilds the list and
' refreshes the summary labels from the first row.
Imports GalriRel
Public Class frmMedidas
    Inherits CommonUI.VentanaBase
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Horse whose measurements are shown; set once in the constructor and read by every handler,
    ''' so Load fails if the form is built with Nothing.
    ''' </summary>
    Private _caballo As CCaballo
    Sub New(ByVal unCaballo As CCaballo)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        _caballo = unCaballo
        ' Add any initialization after the InitializeComponent() call
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub
#End Region

    Private Sub frmMedidas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Column clicks are routed to Listas_ColumnClick, attached here at load time rather than
        ' through Handles.
        AddHandler lvMedidas.ColumnClick, AddressOf Listas_ColumnClick
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        btnAgregar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        btnModificar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        btnImprimir.IconoBoton = MetodosShared.GetEmbeddedImage("print_listado.png", 25, 25)
        pbMedidas.Image = MetodosShared.GetEmbeddedImage("Medidas2.png")

        'Personalizar los elementos del form con los datos del objeto caballo
        Dim filtro As MGFiltro = New MGFiltro
        ' Only images whose oidC matches the horse are fetched; the returned Collection is
        ' 1-based, so Item(1) below is the first image.
        filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, _caballo.oid)
        Dim combImagenes As Collection = CImagen.GetImagenes(filtro)

        ' If the horse has no image, or reading the file under DIR_IMG throws, the default
        ' horizontal image from DatosComprador is shown instead.
        Try
            If combImagenes.Count > 0 Then
                MgPicture1.Imagen = Image.FromFile(MetodosShared.DIR_IMG & (CType(combImagenes.Item(1), CImagen)).Ubicacion)
            Else
                MgPicture1.Imagen = MetodosShared.DatosComprador.GetImagenCabañaHorizontal
            End If
        Catch
            MgPicture1.Imagen = MetodosShared.DatosComprador.GetImagenCabañaHorizontal
        End Try
        ' Sex is compared in upper case, so "hembra" or "Macho" also match; a castrated male gets
        ' its own icon, and any other value leaves the label without an icon.
        lblNombre.Text = _caballo.Nombre
        'Muestra la imagen de si es macho o  hembra
        If _caballo.Sexo.ToUpper = "HEMBRA" Then
            lblNombre.Icono = MetodosShared.GetEmbeddedImage("Hembra.png", 35, 35)
        ElseIf _caballo.Sexo.ToUpper = "MACHO" Then
            If _caballo.EstaCastrado Then
                lblNombre.Icono = MetodosShared.GetEmbeddedImage("MachoCastrado.png", 35, 35)
            Else
                lblNombre.Icono = MetodosShared.GetEmbeddedImage("Macho.png", 35, 35)
            End If
        End If
        CargarListaMedidas()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnAgregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnAgregar.Click
        Dim ultimaMedida As Medida
        Dim frmIngresar As frmIngresarMedida
        'si hay items cargados
        If lvMedidas.Items.Count > 0 Then
            'Se asume que la priemra en la lista es la ultima medida
            ultimaMedida = lvMedidas.Items(0).Tag
        End If
        ' ultimaMedida stays Nothing when the list is empty, so the dialog opens with only the
        ' horse; otherwise the first row's Medida is passed along as the previous measurement.
        If Not IsNothing(ultimaMedida) Then
            frmIngresar = New frmIngresarMedida(_caballo, ultimaMedida)
        Else
            frmIngresar = New frmIngresarMedida(_caballo)
        End If

        ' The list is reloaded only when the dialog returns OK, so a cancelled entry triggers no
        ' new query.
        If frmIngresar.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'Si presiono OK, hay que recargar la lista de medidas
            CargarListaMedidas()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the stored measurements and then refreshes the summary labels; it
    ''' runs on load and after every successful add, edit or delete.
    ''' </summary>
    Private Sub CargarListaMedidas()
        'Carga la lista de medidas con la info que tiene el caballo
        lvMedidas.Items.Clear()
        ' BeginUpdate and EndUpdate keep the list from redrawing while rows are added one by one.
        lvMedidas.BeginUpdate()
        Dim filtro As GalriRel.MGFiltro = New GalriRel.MGFiltro()
        filtro.agregarCondicion("oidC", GalriRel.MGFiltro.Operador.Igual, _caballo.oidCaballo)
        Dim unaMedida As GalriRel.Medida
        Dim item As ListViewItem
        ' Rows are added in the order GetMedidas returns them; row 0 is treated as the latest
        ' measurement here and in btnAgregar_Click, which holds only when that order is newest
        ' first.
        For Each unaMedida In GalriRel.Medida.GetMedidas(filtro)
            item = lvMedidas.Items.Add(unaMedida.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            ' The Medida object is kept in Tag so the add, edit and delete handlers can take it
            ' straight from the first or selected row.
            lvMedidas.Items(item.Index).Tag = unaMedida
            ' Numbers use the invariant culture, so a height of 1.52 always shows as "1.52"
            ' regardless of the user's regional decimal separator, while dates follow the user's
            ' configured format.
            lvMedidas.Items(item.Index).SubItems.Add(unaMedida.Altura.ToString(Globalization.NumberFormatInfo.InvariantInfo))
            lvMedidas.Items(item.Index).SubItems.Add(unaMedida.Torax.ToString(Globalization.NumberFormatInfo.InvariantInfo))
            lvMedidas.Items(item.Index).SubItems.Add(unaMedida.Caña.ToString(Globalization.NumberFormatInfo.InvariantInfo))
            lvMedidas.Items(item.Index).SubItems.Add(unaMedida.Peso.ToString(Globalization.NumberFormatInfo.InvariantInfo))
            lvMedidas.Items(item.Index).SubItems.Add(unaMedida.SeparacionManos.ToString(Globalization.NumberFormatInfo.InvariantInfo))
        Next
        lvMedidas.EndUpdate()
        ' Row colours are applied after EndUpdate, once all rows exist.
        IntercalarColoresListView(lvMedidas, Color.WhiteSmoke, Color.White)
        ' Summary labels copy row 0; with no rows each measure shows "0" and the date shows "--".
        If lvMedidas.Items.Count > 0 Then
            Dim ultimaMedida As Medida
            ultimaMedida = lvMedidas.Items(0).Tag
            lblAltura.Text = ultimaMedida.Altura.ToString(Globalization.NumberFormatInfo.InvariantInfo)
            lblTorax.Text = ultimaMedida.Torax.ToString(Globalization.NumberFormatInfo.InvariantInfo)
            lblCaña.Text = ultimaMedida.Caña.ToString(Globalization.NumberFormatInfo.InvariantInfo)
            lblPeso.Text = ultimaMedida.Peso.ToString(Globalization.NumberFormatInfo.InvariantInfo)
            lblSeparacion.Text = ultimaMedida.SeparacionManos.ToString(Globalization.NumberFormatInfo.InvariantInfo)
            lblFecha.Text = ultimaMedida.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha)
        Else
            lblAltura.Text = CDbl(0).ToString(Globalization.NumberFormatInfo.InvariantInfo)
            lblTorax.Text = CDbl(0).ToString(Globalization.NumberFormatInfo.InvariantInfo)
            lblCaña.Text = CDbl(0).ToString(Globalization.NumberFormatInfo.InvariantInfo)
            lblPeso.Text = CDbl(0).ToString(Globalization.NumberFormatInfo.InvariantInfo)
            lblSeparacion.Text = CDbl(0).ToString(Globalization.NumberFormatInfo.InvariantInfo)
            lblFecha.Text = "--"
        End If
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' Editing works on exactly one selected row, and the dialog receives the existing Medida
        ' rather than the horse.
        If lvMedidas.SelectedItems.Count = 1 Then
            Dim unMedida As GalriRel.Medida = lvMedidas.SelectedItems(0).Tag
            Dim frmIngresar As frmIngresarMedida = New frmIngresarMedida(unMedida)
            If frmIngresar.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                CargarListaMedidas()
            End If
        End If
    End Sub

    Private Sub lvMedidas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMedidas.SelectedIndexChanged
        ' Edit and delete are enabled only for a single selection, matching the Count = 1 guard in
        ' both handlers.
        If lvMedidas.SelectedItems.Count = 1 Then
            Me.btnEliminar.Enabled = True
            btnModificar.Enabled = True
        Else
            btnModificar.Enabled = False
            Me.btnEliminar.Enabled = False
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If lvMedidas.SelectedItems.Count = 1 Then
            ' The answer is read from DialogResult right after the InfoMessage is constructed, so
            ' constructing it is what asks the user to confirm.
            Dim info As New InfoMessage(ANCHO_MSG, "CRIO", _
            MetodosShared.Traductor.GetTextFor("_intl_MED_DeseaEliminarEstaMedida_"), InfoMessage.ImagenAMostrar.Question, True, True)
            If (info.DialogResult = Windows.Forms.DialogResult.Yes) Then
                Dim unaMedida As GalriRel.Medida = lvMedidas.SelectedItems(0).Tag
                ' The stored record is deleted first, then the list is reloaded so the row and the
                ' summary labels reflect the removal.
                unaMedida.EliminarRegistro()
                CargarListaMedidas()
            End If
        End If
    End Sub


    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' Printing needs at least one measurement and at least one installed printer; any
        ' exception during setup, preview or printing shows the same printer error message.
        If lvMedidas.Items.Count > 0 Then
            Try
                If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                    Dim combCaballos As New Collection
                    ' An empty collection is passed, and the horse is set as the header of the
                    ' listing.
                    Dim objPrinter As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.Medidas_EvolucionMedias, combCaballos)
                    objPrinter.CaballoEncabezadoDeListado = _caballo
                    'Establecer el documento a "Imprimir"- PRIMERO para q quede en PageSetupDialog1.Document.PrinterSettings.PrinterName la impresora configurada
                    Me.PageSetupDialog1.Document = objPrinter.PrintingDocument
                    'Para que No permita cambiar la orientacion: ojo es recomendable que si
                    Me.PageSetupDialog1.PageSettings.Landscape = False
                    'Cuando esta en apaisado aparece truncada la tabla entonces forzamos a que no se pueda pasar el orientacion
                    Me.PageSetupDialog1.AllowOrientation = False
                    ' Orientation is forced to portrait before the page setup dialog opens;
                    ' nothing is previewed or printed unless that dialog returns OK.
                    Dim res As DialogResult = Me.PageSetupDialog1.ShowDialog(Me)
                    If res = Windows.Forms.DialogResult.OK Then
                        'El objPrinter.PrintingDocument Ya debe traer la config seleccionada en el PageSetupDialog1
                        Dim aPreview As New PrintPreviewDialog()
                        aPreview.Icon = Me.Icon

                        aPreview.Document = PageSetupDialog1.Document
                        aPreview.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                        MetodosShared.ImprimirDesdeLaVistaPrevia(aPreview)
                        ' The document is printed only if the preview dialog itself returns OK.
                        If aPreview.ShowDialog = Windows.Forms.DialogResult.OK Then
                            objPrinter.PrintingDocument.Print()
                        End If
                    End If
                Else
                    Dim info As InfoMessage = New InfoMessage(ANCHO_MSG, _
                                        MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                                        MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), _
                                        InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End If
            Catch
                Dim info As InfoMessage = New InfoMessage(ANCHO_MSG, _
                                        MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                                        MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), _
                                        InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        Else
            ' With an empty list, only an informational message is shown and nothing is printed.
            Dim infoMsg As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_ElCaballoNoTieneMedidas_"), _
                                        InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub
End Class
