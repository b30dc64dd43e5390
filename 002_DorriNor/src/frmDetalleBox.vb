' Shows and edits one stable box (Caballeriza) and the horse it holds. Both constructors read the
' box, its Establo and the CCaballo from storage and fill the feeding combo. The Load handler then
' fills in the picture, name, sex icon, dates, responsible person and current feeding. Saving
' writes the box fields and the horse's feeding. Emptying or moving the box rewrites box records,
' then asks the owner, cast to frmEstablos, to refresh before the form closes. The box number
' drawn in the circle is either passed in or counted across the stable's rows.
Option Strict On
Imports GalriRel
Imports CRIOReporting
Imports CommonUI

Public Class frmDetalleBox

    Inherits CommonUI.VentanaBase
    Dim _caballeriza As Caballeriza
    Dim _establo As Establo
    Dim _caballo As CCaballo
    ''' <summary>
    ''' Display number of the box, drawn by the panel paint handler and passed to the printout.
    ''' </summary>
    Dim _numCab As Integer
    ''' <summary>
    ''' The caller supplies the box number, so no row-by-row count over the stable is done.
    ''' </summary>
    Public Sub New(ByRef unaCaballeriza As Caballeriza, ByVal numero As Integer)

        MyBase.New()

        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()
        Traductor.TranslateForm(Me)

        _caballeriza = unaCaballeriza
        ' The stable is found through the box's idEstablo. It must be read before
        ' GetNumeroCaballeriza, which walks its rows.
        _establo = New Establo(CStr(_caballeriza.idEstablo))
        _establo.leerRegistro()

        _caballo = New CCaballo(_caballeriza.oidCaballo)
        _caballo.LeerRegistro()

        _numCab = numero

        ' The combo is filled here, before Load, so the SelectedValue set in the Load handler can
        ' match an item.
        Me.CargarListaAlimentaciones()

    End Sub


    Public Sub New(ByRef unaCaballeriza As Caballeriza)

        MyBase.New()

        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()
        Traductor.TranslateForm(Me)

        _caballeriza = unaCaballeriza
        _establo = New Establo(CStr(_caballeriza.idEstablo))
        _establo.leerRegistro()

        _caballo = New CCaballo(_caballeriza.oidCaballo)
        _caballo.LeerRegistro()

        ' Needs _caballeriza and a read _establo, so it has to come after the steps above.
        _numCab = Me.GetNumeroCaballeriza()

        Me.CargarListaAlimentaciones()

    End Sub

    Private Sub frmDetalleBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.pbEstablo.Image = MetodosShared.GetEmbeddedImage("establo.png")
        Me.btnDatosCompletos.IconoBoton = GetEmbeddedImage("Lupa3.png", 25, 25)
        Me.btnCambiarCaballeriza.IconoBoton = GetEmbeddedImage("recycle.png", 25, 25)
        Me.btnImprimirDetalle.IconoBoton = GetEmbeddedImage("print_ficha_caballo.png", 25, 25)
        Me.btnAntecedentesSanit.IconoBoton = GetEmbeddedImage("sanidad.png", 25, 25)
        Me.btnGuardarDatos.IconoBoton = GetEmbeddedImage("ok.png", 25, 25)
        Me.btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)
        Me.btnVaciarBox.IconoBoton = GetEmbeddedImage("quitar.png", 25, 25)


        Dim cabfiltro As New MGFiltro
        ' Images are filtered by the horse's oid. Collection is 1-based, so Item(1) below is the
        ' first image.
        cabfiltro.agregarCondicion("oidC", MGFiltro.Operador.igual, _caballo.oid)
        Dim col As Collection = CImagen.GetImagenes(cabfiltro)
        ' If the image file cannot be loaded, the catch falls back to the same horizontal image
        ' used when the horse has no images.
        Try
            If col.Count > 0 Then
                Me.MgPicture1.Imagen = Image.FromFile(DIR_IMG & CType(col.Item(1), CImagen).Ubicacion)
            Else
                Me.MgPicture1.Imagen = DatosComprador.GetImagenCabañaHorizontal()
            End If


        Catch
            Me.MgPicture1.Imagen = DatosComprador.GetImagenCabañaHorizontal()
        End Try

        Me.lblNombre.Text = Me._caballo.Nombre


        ' Sex is compared in upper case. Any value other than HEMBRA or MACHO leaves the label
        ' without an icon.
        If Me._caballo.Sexo.ToUpper = "HEMBRA" Then
            Me.lblNombre.Icono = GetEmbeddedImage("Hembra.png", 35, 35)
        ElseIf Me._caballo.Sexo.ToUpper = "MACHO" Then
            If Me._caballo.EstaCastrado Then
                Me.lblNombre.Icono = GetEmbeddedImage("MachoCastrado.png", 35, 35)
            Else
                Me.lblNombre.Icono = GetEmbeddedImage("Macho.png", 35, 35)
            End If

        End If

        Dim ali1 As Integer = Me._caballo.GetIDAlimentacion
        ' The change handler is attached by now, so setting the value also loads that feeding's
        ' schedule into the viewer.
        Me.comboAlimentaciones.SelectedValue = ali1

        Me.txbResponsable.Text = _caballeriza.Responsable
        ' Only the date part is shown. The custom format below applies the user's configured date
        ' format.
        Me.dtpFechaEntrada.Value = _caballeriza.FechaDeEntrada.Date
        Me.dtpFechaSalida.Value = _caballeriza.FechaDeSalida.Date
        Me.dtpFechaEntrada.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        Me.dtpFechaSalida.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha

        'getCaballosEnEntrenamiento
        If CCaballo.GetCaballosEnEntrenamiento(True).Tables(0).Select("oidCaballo = '" & Me._caballo.oidCaballo & "'").Length > 0 Then
            ' The button is enabled only when the horse's oidCaballo appears in the first table of
            ' the horses-in-training data. The id is quoted inside the Select expression.
            Me.btnDesempeño.Enabled = True
        Else
            Me.btnDesempeño.Enabled = False
        End If



    End Sub

    ''' <summary>
    ''' Detaches the change handler while the data source is replaced, so rebinding does not push
    ''' intermediate selections into the viewer. The handler is reattached at the end.
    ''' </summary>
    Private Sub CargarListaAlimentaciones()
        RemoveHandler comboAlimentaciones.SelectedIndexChanged, AddressOf comboAlimentaciones_SelectedIndexChanged
        Dim coleccion_De_VTPairs As New Collection

        ' Leading empty entry with value -1 means no feeding. The change handler clears the
        ' schedule for it.
        Dim vtp As New VTPair("", -1)
        coleccion_De_VTPairs.Add(vtp)

        For Each item As Alimentacion In Alimentacion.GetAlimentaciones(Nothing)
            vtp = New VTPair(item.Nombre, CType(item.oid, Integer))
            coleccion_De_VTPairs.Add(vtp)
        Next

        Me.comboAlimentaciones.DataSource = coleccion_De_VTPairs
        ' Valor and Texto are the VTPair properties used for value and display.
        Me.comboAlimentaciones.ValueMember = "Valor"
        Me.comboAlimentaciones.DisplayMember = "Texto"

        AddHandler comboAlimentaciones.SelectedIndexChanged, AddressOf comboAlimentaciones_SelectedIndexChanged
    End Sub

    Private Sub pnlNumeroCaballeriza_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlNumeroCaballeriza.Paint
        Dim ft As Font = New Font("Arial", 20, FontStyle.Bold, GraphicsUnit.Point)
        Dim f As New StringFormat

        f.Alignment = StringAlignment.Center
        f.LineAlignment = StringAlignment.Center

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Width-1 and Height-1 keep the ellipse and its outline inside the panel bounds.
        e.Graphics.FillEllipse(Brushes.Navy, 0, 0, Me.pnlNumeroCaballeriza.Width - 1, Me.pnlNumeroCaballeriza.Height - 1)
        Using p As New Pen(Color.Black, 1)
            e.Graphics.DrawEllipse(p, 0, 0, Me.pnlNumeroCaballeriza.Width - 1, Me.pnlNumeroCaballeriza.Height - 1)
        End Using

        ' Two-digit format, e.g. 7 is drawn as "07" and 12 as "12". The rectangle starts 2 pixels
        ' down to nudge the text. The font and format are disposed right after.
        e.Graphics.DrawString(Me._numCab.ToString("00"), ft, Brushes.White, New RectangleF(0, 2, Me.pnlNumeroCaballeriza.Width, Me.pnlNumeroCaballeriza.Height), f)
        ft.Dispose()
        f.Dispose()

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnImprimirDetalle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirDetalle.Click
        Dim pl As New PrintingLogic(PrintingLogic.TipoImpresion.DetalleCaballeriza, Me._caballo, Me._caballeriza, Me._numCab)


        ' With no installed printers the dialogs are skipped and the printer error message is
        ' built instead.
        If Printing.PrinterSettings.InstalledPrinters.Count > 0 Then

            Me.PageSetupDialog1.Document = pl.PrintingDocument
            ' The detail page is forced to landscape and the user cannot change orientation.
            Me.PageSetupDialog1.PageSettings.Landscape = True

            Me.PageSetupDialog1.AllowOrientation = False
            If Me.PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim vistaPrevia As New PrintPreviewDialog()

                vistaPrevia.Icon = Me.Icon
                vistaPrevia.Document = Me.PageSetupDialog1.Document
                vistaPrevia.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                ImprimirDesdeLaVistaPrevia(vistaPrevia)
                Try

                    ' The document prints only when the preview returns OK. Any exception while
                    ' previewing or printing yields the printer error message.
                    If vistaPrevia.ShowDialog() = DialogResult.OK Then
                        pl.PrintingDocument.Print()
                    End If


                Catch
                    Dim msgError As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End Try
                vistaPrevia.Dispose()


            End If

        Else
            Dim msg As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If

    End Sub

    Private Sub btnDesempeño_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesempeño.Click

        Dim f As New frmTrainingCenterMain()
        f.ShowDialog(Me)
    End Sub

    Private Sub btnAntecedentesSanit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAntecedentesSanit.Click
        Dim f As New frmSanidad(_caballo)
        f.ShowDialog(Me)
    End Sub


    Private Sub btnVaciarBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVaciarBox.Click

        ' The answer is read from DialogResult right after construction, so this message works as
        ' a Yes/No question.
        Dim m As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_BARN_WarningQuitarCaballoBox_"), _caballo.Nombre), InfoMessage.ImagenAMostrar.Question, True, True)

        If m.DialogResult = Windows.Forms.DialogResult.Yes Then

            _caballeriza.Responsable = ""
            ' "Indefinido" is the horse id this code writes to mark a box as empty. The same value
            ' is used when moving the horse.
            _caballeriza.oidCaballo = "Indefinido"
            _caballeriza.CrearActualizarRegistro()
            ' The owner must be a frmEstablos, or this cast fails.
            CType(Me.Owner, frmEstablos).ActualizoEstablo()
            Me.Close()
        End If
    End Sub

    Private Sub comboAlimentaciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Nothing or the -1 entry clears the schedule. Other values are turned into a string id to
        ' load the Alimentacion.
        If Me.comboAlimentaciones.SelectedValue IsNot Nothing AndAlso CType(Me.comboAlimentaciones.SelectedValue, Integer) <> -1 Then
            Dim alim As New GalriRel.Alimentacion(CType(Me.comboAlimentaciones.SelectedValue, String))
            alim.LeerRegistro()

            Me.FeedViewer1.CronogramaComidas = alim.Comidas
        Else
            Me.FeedViewer1.CronogramaComidas = Nothing
        End If
    End Sub

    Private Sub btnGuardarDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarDatos.Click
        Me._caballeriza.Responsable = Me.txbResponsable.Text.Trim
        Me._caballeriza.FechaDeEntrada = Me.dtpFechaEntrada.Value.Date
        Me._caballeriza.FechaDeSalida = Me.dtpFechaSalida.Value.Date

        ' When the empty entry is selected, -1 is passed to AsignarAlimentacion as is.
        Dim idAlim As Integer = CType(Me.comboAlimentaciones.SelectedValue, Integer)
        Me._caballo.AsignarAlimentacion(idAlim)

        ' Only the box record is written here. The feeding change goes through AsignarAlimentacion
        ' on the horse.
        Me._caballeriza.CrearActualizarRegistro()
        Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_BARN_ExitoAlGuardar_"), InfoMessage.ImagenAMostrar.OK, False, True)
    End Sub

    Private Sub btnCambiarCaballeriza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarCaballeriza.Click
        Dim selb As New frmSelectBoxDisponible

        If selb.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'VaciarBox
            Me._caballeriza.Responsable = ""
            Me._caballeriza.oidCaballo = "Indefinido"
            ' The old box is saved as empty first. The same object is then pointed at the new box,
            ' so the old record is not touched again.
            Me._caballeriza.CrearActualizarRegistro()

            'Hacer que la caballeriza anterior no depende mas de este caballo...
            Me._caballeriza.oid = CStr(selb.IDBox)
            ' Reloading by the new oid replaces every field with the new box's data before the
            ' horse and responsible person are set.
            Me._caballeriza.leerRegistro()

            'Asignar a ella el caballo que estoy manipulando...
            Me._caballeriza.oidCaballo = Me._caballo.oidCaballo
            Me._caballeriza.Responsable = Me.txbResponsable.Text.Trim

            Me._caballeriza.CrearActualizarRegistro()

            'LeerEstablo  
            Me._establo.oid = CStr(selb.IDEstablo)
            ' The stable is re-read for the chosen box, so the number below is counted within the
            ' new stable.
            Me._establo.LeerRegistro()
            Dim numBox As Integer = Me.GetNumeroCaballeriza
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_BARN_ExitoAlCambiarDeBox_"), numBox, _establo.Nombre), InfoMessage.ImagenAMostrar.OK, False, True)
            CType(Me.Owner, frmEstablos).ActualizoEstablo()
            Me.Close()

        End If


    End Sub

    ''' <summary>
    ''' Numbers boxes consecutively across rows 1 to CantidadHileras, ordering each row by NumeroBox
    ''' and counting the boxes before this one. Example: if row 1 has 4 boxes and this is the 2nd
    ''' box of row 2, the counter goes 1+4+1 = 6. If the box is never found, the result is 1 plus
    ''' the total box count.
    ''' </summary>
    Private Function GetNumeroCaballeriza() As Integer
        Dim salida As Integer = 1
        Dim buscar As Boolean = True

        For h As Integer = 1 To Me._establo.CantidadHileras
            Dim f As New MGFiltro
            f.agregarCondicion("idEstablo", MGFiltro.Operador.igual, Integer.Parse(Me._establo.oid))
            f.agregarCondicion("NumeroHilera", MGFiltro.Operador.igual, h)
            f.ordenarPor("NumeroBox")

            ' Once the box is found, the later rows are not queried. Exit For leaves only the
            ' inner loop.
            If buscar Then
                For Each cab As Caballeriza In Caballeriza.GetCaballerizas(f)
                    If cab.oid = Me._caballeriza.oid Then
                        buscar = False
                        Exit For
                    End If
                    salida += 1
                Next
            End If
        Next
        Return salida
    End Function

    Private Sub btnAgregarAlimentacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarAlimentacion.Click
        Dim f As New frmAlimentacion()
        f.ShowDialog(Me)

        ' The previous selection is kept so it can be restored after the list is rebuilt with any
        ' feedings added in the editor. Restoring it fires the reattached handler.
        Dim seleccionPrevia As Object = Me.comboAlimentaciones.SelectedValue
        Me.CargarListaAlimentaciones()
        If seleccionPrevia IsNot Nothing Then
            Me.comboAlimentaciones.SelectedValue = seleccionPrevia
        End If

    End Sub

    Private Sub btnDatosCompletos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatosCompletos.Click
        Dim f As New frmDatosCompletos(Me._caballo)
        f.ShowDialog(Me)
        f.Dispose()
    End Sub

    Private Sub frmDetalleBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Only in the designer does the picture get a red background to make it visible. At run
        ' time nothing changes.
        If Me.Site IsNot Nothing AndAlso Me.Site.DesignMode Then
            Me.MgPicture1.BackColor = Color.Red

        End If
    End Sub
End Class
