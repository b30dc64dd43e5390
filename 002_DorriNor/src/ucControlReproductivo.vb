''' <summary>
''' Shows the reproductive checks of one horse in a list, newest first, with buttons to add, edit,
''' delete and print them and a link to the horse's health records. Assigning Caballo or loading the
''' control fills the list through CargarControlesReproductivos. Each row's Tag holds its
''' ControlReproductivo, which the edit, delete and double-click handlers read back from the first
''' selected row. After an add or edit dialog returns OK, or after a delete, the whole list is
''' queried and rebuilt rather than patched. The edit and delete buttons follow the list selection
''' through SelectedIndexChanged.
''' </summary>
Public Class ucControlReproductivo
    Inherits System.Windows.Forms.UserControl

    Dim _currentCaballo As GalriRel.CCaballo

    Public Sub New()
        MyBase.New()

        ' These styles paint the control off-screen and repaint it on resize;
        ' SupportsTransparentBackColor together with UserPaint is what lets the Color.Transparent
        ' assignment below be accepted instead of throwing ArgumentException.
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()
        ' Set after InitializeComponent so it overrides whatever BackColor the designer code
        ' assigns.
        Me.BackColor = Color.Transparent
    End Sub

    Public Property Caballo() As GalriRel.CCaballo
        Get
            Return _currentCaballo
        End Get
        Set(ByVal Value As GalriRel.CCaballo)
            _currentCaballo = Value
            ' Nothing is stored and clears the list, since there is no horse to load rows for.
            If Not _currentCaballo Is Nothing Then
                CargarControlesReproductivos()
            Else
                lvRevisiones.Items.Clear()
            End If
        End Set
    End Property

#Region "Eventos"
    Private Sub ucListaDeEsperaReproductor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnEliminarEntrada.IconoBoton = GetEmbeddedImage("eliminar.png", 28, 28)
        btnModificarEntrada.IconoBoton = GetEmbeddedImage("Modificar.png", 28, 28)
        btnNuevaEntrada.IconoBoton = GetEmbeddedImage("agregar.png", 28, 28)
        btnImprimirLista.IconoBoton = GetEmbeddedImage("print_listado.png", 28, 28)

        pbRevision.Image = GetEmbeddedImage("VetReproduccion.png")

        ' Filling the list formats dates with userConfigSettings.FormatoFecha, so it is skipped
        ' until those settings exist and a horse has been assigned.
        If Not userConfigSettings Is Nothing Then
            If Not _currentCaballo Is Nothing Then
                CargarControlesReproductivos()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Requires _currentCaballo to be set, since its oidCaballo is read for the filter; only checks
    ''' whose oidC equals that id are loaded, ordered by Fecha descending.
    ''' </summary>
    Private Sub CargarControlesReproductivos()
        Dim Filtro As New GalriRel.MGFiltro
        Filtro.ordenarPor("Fecha DESC")
        Filtro.agregarCondicion("oidC", GalriRel.MGFiltro.Operador.IGUAL, _currentCaballo.oidCaballo)

        ' The list is emptied before BeginUpdate, so a horse with no checks is left showing an
        ' empty list.
        lvRevisiones.Items.Clear()
        lvRevisiones.BeginUpdate()

        Dim oControl As GalriRel.ControlReproductivo
        Dim lvItem As ListViewItem

        For Each oControl In GalriRel.ControlReproductivo.GetControlesReproductivos(Filtro)
            lvItem = New ListViewItem
            With lvItem
                ' The subitems are added in a fixed order: date, left ovary, right ovary, uterus,
                ' vagina, vet, remarks. This order must match the column order of lvRevisiones.
                .Text = oControl.Fecha.ToString(userConfigSettings.FormatoFecha)
                .SubItems.Add(oControl.OvarioIzquierdo)
                .SubItems.Add(oControl.OvarioDerecho)
                .SubItems.Add(oControl.Utero)
                .SubItems.Add(oControl.Vagina)
                .SubItems.Add(oControl.Veterinario)
                .SubItems.Add(oControl.Observaciones)
                .Tag = oControl
            End With

            lvRevisiones.Items.Add(lvItem)
        Next

        lvRevisiones.EndUpdate()
        ' Selecting the first row, which is the newest check, raises SelectedIndexChanged and so
        ' enables the edit and delete buttons.
        If lvRevisiones.Items.Count > 0 Then
            lvRevisiones.Items(0).Selected = True
        End If
    End Sub

    Private Sub btnNuevaEntrada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevaEntrada.Click
        ' With only the horse passed, the form adds a new check. Compare the edit handler, which
        ' also passes the selected record.
        Dim ofrmAgregar As New frmAgregarModificarControlReproductivo(_currentCaballo)
        If ofrmAgregar.ShowDialog() = DialogResult.OK Then
            CargarControlesReproductivos()
        End If
        ' Forms shown with ShowDialog are not disposed when they close, so each dialog is disposed
        ' explicitly here and in the other handlers.
        ofrmAgregar.Dispose()
    End Sub

    Private Sub btnModificarEntrada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificarEntrada.Click
        If lvRevisiones.SelectedItems.Count > 0 Then
            Dim ofrmAgregar As New frmAgregarModificarControlReproductivo(_currentCaballo, CType(lvRevisiones.SelectedItems(0).Tag, GalriRel.ControlReproductivo))
            If ofrmAgregar.ShowDialog() = DialogResult.OK Then
                CargarControlesReproductivos()
            End If
            ofrmAgregar.Dispose()
        End If
    End Sub

    Private Sub btnEliminarEntrada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarEntrada.Click
        If lvRevisiones.SelectedItems.Count > 0 Then
            If MsgBox("¿Está seguro que desea eliminar este Control Reproductivo?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The record is removed through its own EliminarRegistro and the list is then
                ' reloaded; choosing No leaves everything unchanged.
                CType(lvRevisiones.SelectedItems(0).Tag, GalriRel.ControlReproductivo).EliminarRegistro()
                CargarControlesReproductivos()
            End If

        End If
    End Sub

    Private Sub lvRevisiones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvRevisiones.SelectedIndexChanged
        If lvRevisiones.SelectedItems.Count > 0 Then
            btnEliminarEntrada.Enabled = True
            btnModificarEntrada.Enabled = True
        Else
            btnEliminarEntrada.Enabled = False
            btnModificarEntrada.Enabled = False
        End If
    End Sub

    Private Sub lvRevisiones_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvRevisiones.DoubleClick
        If lvRevisiones.SelectedItems.Count > 0 Then
            ' The check is only displayed, so the list is not reloaded afterwards.
            Dim oFrmMostrar As New frmMostrarControlReproductivo(CType(lvRevisiones.SelectedItems(0).Tag, GalriRel.ControlReproductivo))
            oFrmMostrar.ShowDialog()
            oFrmMostrar.Dispose()
        End If
    End Sub

    Private Sub lnkVerSanidad_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVerSanidad.LinkClicked
        If Not _currentCaballo Is Nothing Then
            Dim oFrmSanidad As New frmSanidad(_currentCaballo)
            oFrmSanidad.ShowDialog()
            oFrmSanidad.Dispose()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Prints the same set the list shows: the filter repeats the horse condition and the Fecha
    ''' DESC order used in CargarControlesReproductivos. When the list is empty, an information
    ''' message is built instead.
    ''' </summary>
    Private Sub btnImprimirLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirLista.Click
        If lvRevisiones.Items.Count > 0 Then
            Dim filtro As New GalriRel.MGFiltro
            filtro.agregarCondicion("oidC", GalriRel.MGFiltro.Operador.IGUAL, _currentCaballo.oidCaballo)
            filtro.ordenarPor("Fecha DESC")

            Try
                ' With no printers installed, the same printer error message is built as in the
                ' Catch branch, which also covers any exception raised during setup, preview or
                ' printing.
                If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                    Dim logic As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.Reproduccion_RevisionesReproductivas, filtro)
                    logic.CaballoEncabezadoDeListado = Me.Caballo

                    PageSetupDialog1.Document = logic.PrintingDocument
                    ' Page setup is locked to portrait, and the user cannot change the
                    ' orientation.
                    PageSetupDialog1.PageSettings.Landscape = False
                    PageSetupDialog1.AllowOrientation = False

                    Dim dr As DialogResult = PageSetupDialog1.ShowDialog(Me)

                    If dr = DialogResult.OK Then

                        Dim myPrintPreviewDialog As New System.Windows.Forms.PrintPreviewDialog()
                        myPrintPreviewDialog.Document = PageSetupDialog1.Document
                        myPrintPreviewDialog.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_") ' "Vista Previa"
                        ImprimirDesdeLaVistaPrevia(myPrintPreviewDialog)

                        Dim drPreview As DialogResult = myPrintPreviewDialog.ShowDialog()
                        ' The document is sent to the printer only when the preview dialog returns
                        ' OK; cancelling page setup or the preview prints nothing.
                        If drPreview = DialogResult.OK Then
                            logic.PrintingDocument.Print()
                        End If
                        myPrintPreviewDialog.Dispose()
                    End If
                Else
                    Dim infoMSgBox As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End If

            Catch ex As Exception
                Dim infoMSgBox As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        Else
            Dim infoMSgBox As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_ElCaballoNoTieneRevisionesReproductivas_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub
End Class
