' A window that shows one Potrero, lists the horses recorded in it, and lets the user add, remove
' or move horses and edit their entry data. It also saves the water, shade and pasture levels and
' prints a detail report. The constructor stores the Potrero and fills the sex icons; Load copies
' the Potrero's values into the controls and calls CargarListaCaballos. Every change to the horse
' list goes through GalriRel.Potrero's shared methods and is followed by CargarListaCaballos, so
' the list is always rebuilt from the stored data. GuardarEstadoPotrero writes the radio buttons
' and the other-animals count back to the Potrero and persists it.
Imports GalriRel
Imports GalriRel.Potrero

Public Class frmDetallePotrero

    Public Sub New(ByVal unP As Potrero)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Both fields hold the same Potrero reference, so values set through _currentPotreroMod
        ' are also seen through _currentPotrero, even before saving.
        _currentPotrero = unP
        _currentPotreroMod = unP

        ' The order in which images are added fixes their indexes: 0 is castrated male, 1 is male
        ' and 2 is female. CargarListaCaballos depends on these indexes, so reordering these lines
        ' changes the icons shown.
        ImageListHelper.AddFromImage(GetEmbeddedImage("MachoCastrado16p.png"), Me.ImageList2)
        ImageListHelper.AddFromImage(GetEmbeddedImage("Macho16p.png"), Me.ImageList2)
        ImageListHelper.AddFromImage(GetEmbeddedImage("Hembra16p.png"), Me.ImageList2)

    End Sub

    Private _currentPotrero As Potrero
    Private _currentPotreroMod As Potrero

    'Indica si se hizo algún cambio de potrero dentro de la ventana (ante la aparicion del boton "volver
    'a trabajar con el potrero origen/destino" en el buscador de caballos)
    Private _seCambioPotrero As Boolean = False

    ''' <summary>
    ''' Lets the caller find out, after the window closes, whether a horse was moved from here to
    ''' another Potrero. Only btnCambiarPotrero_Click sets it.
    ''' </summary>
    Public ReadOnly Property SeHizoCambioDePotrero() As Boolean
        Get
            Return _seCambioPotrero
        End Get
    End Property

    Private Sub frmDetallePotrero_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Traductor.TranslateForm(Me)
        '*****************
        'seteo las imagenes de los botones
        Me.btnAgregarCaballo.IconoBoton = GetEmbeddedImage("agregar.png", 32, 32)
        Me.btnQuitarCaballo.IconoBoton = GetEmbeddedImage("quitar.png", 30, 30)
        Me.btnEditarInfo.IconoBoton = GetEmbeddedImage("Modificar.png", 30, 30)
        Me.btnGuardar.IconoBoton = GetEmbeddedImage("ok.png", 30, 30)
        Me.btnVolver.IconoBoton = GetEmbeddedImage("PuertaExit.png", 30, 30)
        Me.btnImprimir.IconoBoton = GetEmbeddedImage("print_catalogo.png", 30, 30)
        Me.btnCambiarPotrero.IconoBoton = GetEmbeddedImage("recycle.png", 25, 25)

        ' These buttons act on the selected horse, so they start disabled.
        ' lvCaballos_SelectedIndexChanged enables them while a row is selected.
        Me.btnCambiarPotrero.Enabled = False
        Me.btnQuitarCaballo.Enabled = False

        ' Por alguna extraña razón la imagen hace que crezca el boton al asignarsela IconoBoton
        ' así que hay que resetearlo. Son pequeños detalles...
        Me.btnAgregarCaballo.Text = ""
        Me.btnQuitarCaballo.Text = ""
        Me.btnEditarInfo.Text = ""

        Me.pboxAgua.Image = GetEmbeddedImage("water.png", 28, 28)
        Me.pboxPastura.Image = GetEmbeddedImage("grass2.png", 28, 28)
        Me.pboxSombra.Image = GetEmbeddedImage("tree-icon.png", 28, 28)

        '****************

        Me.barraNombre.Text = _currentPotrero.Nombre
        Me.lblTopologia.Text = _currentPotrero.Topografia
        ' The "F" format prints a fixed-point number using the current culture's default number of
        ' decimals.
        Me.lblSuperficie.Text = _currentPotrero.Superficie.ToString("F")

        ' Any level other than Bajo or Bueno is shown as Medio.
        If _currentPotrero.NivelDeAgua = Grado.Bajo Then
            Me.rbAguaBajo.Checked = True
        ElseIf _currentPotrero.NivelDeAgua = Grado.Bueno Then
            Me.rbAguaAlto.Checked = True
        Else
            Me.rbAguaMedio.Checked = True
        End If

        If _currentPotrero.NivelDeSombra = Grado.Bajo Then
            Me.rbSombraBajo.Checked = True
        ElseIf _currentPotrero.NivelDeSombra = Grado.Bueno Then
            Me.rbSombraAlto.Checked = True
        Else
            Me.rbSombraMedio.Checked = True
        End If

        If _currentPotrero.NivelDePastura = Grado.Bajo Then
            Me.rbPasturaBajo.Checked = True
        ElseIf _currentPotrero.NivelDePastura = Grado.Bueno Then
            Me.rbPasturaAlto.Checked = True
        Else
            Me.rbPasturaMedio.Checked = True
        End If
        ' GuardarEstadoPotrero reads this value back into CantidadOtrosAnimales. That count is
        ' also added to the horse total in CargarListaCaballos.
        Me.numTxtOtrosAnimales.Value = _currentPotrero.CantidadOtrosAnimales
        Me.numTxtOtrosAnimales.BorderStyle = BorderStyle.FixedSingle
        Me.txtObservaciones.Text = _currentPotrero.Observaciones
        Me.txtPastura.Text = _currentPotrero.Pasturas
        CargarListaCaballos()

    End Sub

    ''' <summary>
    ''' Sets the context menu captions from Traductor keys. The temporary item is added and then
    ''' removed at once, so the menu ends up with the same items it started with.
    ''' </summary>
    Private Sub TraducirMenuContextual()

        With Traductor
            Me.mnuEstadoActual.Text = .GetTextFor("_intl_SMBuscador_EstadoActual_")
            Me.mnuConfirmarPreñez.Text = .GetTextFor("_intl_SMBuscador_ConfPreñez_")
            Me.mnuCuentaDelCaballo.Text = .GetTextFor("_intl_SMBuscador_Cuenta_")
            Me.mnuGruposDelCaballo.Text = .GetTextFor("_intl_SMBuscador_Grupos_")
        End With
        Dim mnuTemp As New MenuItem("")
        Me.ContextMenuPotrero.MenuItems.Add(mnuTemp)
        Me.ContextMenuPotrero.MenuItems.Remove(mnuTemp)
    End Sub

    ''' <summary>
    ''' Each context-menu handler below acts only on the first selected row and does nothing when no
    ''' row is selected.
    ''' </summary>
    Private Sub mnuConfirmarPreñez_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuConfirmarPreñez.Click
        If Me.lvCaballos.SelectedItems.Count > 0 Then
            Dim lvi As ListViewItem = Me.lvCaballos.SelectedItems.Item(0)
            ' The Tag holds the paddock's DataRow (see CargarListaCaballos), so the horse is read
            ' from its oid and the Tag is left as it is.
            Dim caballo As New GalriRel.CCaballo(CType(lvi.Tag, DataRow)("oidCaballo"))
            ' The horse is loaded from storage before it is handed to the dialog. The account and
            ' group handlers below pass a horse built only from its oid.
            caballo.LeerRegistro()
            Dim f As New frmComfirmacionPreñez(caballo)
            f.ShowDialog(Me)
        End If
    End Sub

    Private Sub mnuEstadoActual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEstadoActual.Click
        If Me.lvCaballos.SelectedItems.Count > 0 Then
            Dim caballo As New CCaballo(CType(Me.lvCaballos.SelectedItems.Item(0).Tag, DataRow)("oidCaballo"))
            caballo.LeerRegistro()
            Dim f As New frmEstadoActual(caballo)
            f.ShowDialog(Me)

        End If
    End Sub

    Private Sub mnuCuentaDelCaballo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCuentaDelCaballo.Click
        If Me.lvCaballos.SelectedItems.Count > 0 Then
            Dim Caballo As New CCaballo(CType(Me.lvCaballos.SelectedItems.Item(0).Tag, DataRow)("oidCaballo"))
            Dim f As New frmCuentaCaballo(Caballo)
            f.ShowDialog(Me)
            ' The dialog is shown modally and disposed as soon as it returns.
            f.Dispose()
        End If
    End Sub


    Private Sub mnuGruposDelCaballo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuGruposDelCaballo.Click
        If Me.lvCaballos.SelectedItems.Count > 0 Then
            Dim caballo As New CCaballo(CType(Me.lvCaballos.SelectedItems.Item(0).Tag, DataRow)("oidCaballo"))
            Dim grupos As New frmGruposDelCaballo(caballo)
            grupos.ShowDialog(Me)
            grupos.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Runs the horse selector, then handles each chosen horse according to where it is now. A
    ''' horse in no Potrero is added here. A horse already here only produces a notice. A horse in
    ''' another Potrero is moved here only if the user agrees.
    ''' </summary>
    Private Sub btnAgregarCaballo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarCaballo.Click
        Dim huboCambios As Boolean = False

        Dim unFrm As New frmSeleccCaballo(True)
        unFrm.ShowDialog(Me)

        Dim unP As GalriRel.Potrero

        ' Each selected item is cast to CCaballo, so ListaSeleccionados must contain only CCaballo
        ' objects.
        For Each dato As Object In unFrm.ListaSeleccionados
            unP = GalriRel.Potrero.GetPotreroDelCaballo(CType(dato, CCaballo).oidCaballo)
            ' Nothing from GetPotreroDelCaballo means the horse is not in any Potrero yet.
            If unP Is Nothing Then

                Dim unF As New frmAgregarCaballoAPotrero(CType(dato, CCaballo).Nombre, _currentPotrero.Nombre)
                Dim fechaIngreso As Date
                Dim obs As String = ""
                ' If the entry-data dialog is cancelled, that horse is skipped and the rest of the
                ' selection is still processed.
                If unF.ShowDialog(Me) = DialogResult.OK Then
                    fechaIngreso = unF.FechaIngreso
                    obs = unF.Observaciones
                    GalriRel.Potrero.AgregarCaballo(Me._currentPotrero.idPotrero, CType(dato, CCaballo).oidCaballo, fechaIngreso, obs)
                    huboCambios = True
                End If
            Else
                'caballo en otro potrero
                If unP.idPotrero = Me._currentPotrero.idPotrero Then
                    Dim inf As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_pot_CaballoYaEnElPotreroMsg_"), InfoMessage.ImagenAMostrar.Information, False, True)
                Else
                    Dim inf As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_pot_CaballoSeEncuentraEnOtroDeseaCambiarloMsg_"), unP.Nombre), InfoMessage.ImagenAMostrar.Information, True, True)
                    ' The user's answer is read from inf.DialogResult straight after the
                    ' constructor returns.
                    If inf.DialogResult = Windows.Forms.DialogResult.Yes Then
                        Dim unF As New frmAgregarCaballoAPotrero(CType(dato, CCaballo).Nombre, _currentPotrero.Nombre)
                        Dim fechaIngreso As Date
                        Dim obs As String = ""
                        If unF.ShowDialog(Me) = DialogResult.OK Then
                            fechaIngreso = unF.FechaIngreso
                            obs = unF.Observaciones
                            ' The horse's current Potrero is the source and this Potrero is the
                            ' destination.
                            GalriRel.Potrero.CambiarCaballoDePotrero(CType(dato, CCaballo).oidCaballo, unP.idPotrero, _currentPotrero.idPotrero, fechaIngreso, obs)
                            huboCambios = True
                        End If
                    End If
                End If

            End If
        Next
        ' The list is rebuilt once, after the loop, and only if at least one horse was actually
        ' added or moved.
        If huboCambios Then CargarListaCaballos()
    End Sub

    ''' <summary>
    ''' Rebuilds lvCaballos from the stored horses of this Potrero, then recomputes the stocking
    ''' figures. Each row's Tag holds its DataRow, and the other handlers read oidCaballo and Nombre
    ''' from it. Every row causes a separate LeerRegistro, so the cost grows with the number of
    ''' horses.
    ''' </summary>
    Private Sub CargarListaCaballos()

        Me.lvCaballos.Items.Clear()

        Dim lvc As ListViewItem
        Dim dr As DataRow
        Dim caballo As CCaballo

        For Each dr In Potrero.GetCaballosDelPotrero(_currentPotrero.idPotrero).Tables(0).Rows
            caballo = New CCaballo(dr("oidCaballo"))
            caballo.LeerRegistro()
            lvc = Me.lvCaballos.Items.Add(caballo.Nombre)
            Me.lvCaballos.Items.Item(lvc.Index).Tag = dr

            ' Any Sexo value other than "Hembra" or "Macho" leaves the item without an assigned
            ' image index.
            If caballo.Sexo = "Hembra" Then
                lvc.ImageIndex = 2
            ElseIf caballo.Sexo = "Macho" And caballo.EstaCastrado Then
                lvc.ImageIndex = 0
            ElseIf caballo.Sexo = "Macho" Then
                lvc.ImageIndex = 1
            End If

            ' The sub-items are added in the order entry date, days in the Potrero, then
            ' observations. The Else branch adds two empty cells so the observations still land in
            ' the third column.
            If dr("FechaEntrada") IsNot DBNull.Value Then

                Dim fechaIn As Date = dr("FechaEntrada")
                Dim diferencia As TimeSpan
                ' This counts whole days from the entry date to today. For example, an entry ten
                ' days before today shows "10d". A time part on the entry date can make the count
                ' one day lower, because Days truncates.
                diferencia = Date.Today.Subtract(fechaIn)

                Me.lvCaballos.Items(lvc.Index).SubItems.Add(fechaIn.ToString(userConfigSettings.FormatoFecha))
                Me.lvCaballos.Items(lvc.Index).SubItems.Add(diferencia.Days.ToString & "d")
            Else
                Me.lvCaballos.Items(lvc.Index).SubItems.Add("")
                Me.lvCaballos.Items(lvc.Index).SubItems.Add("")
            End If
            Me.lvCaballos.Items(lvc.Index).SubItems.Add(dr("Observaciones"))
        Next

        IntercalarColoresListView(Me.lvCaballos, Color.WhiteSmoke, Color.White)

        Dim totalEquinos As Integer
        ' The horse count comes from a separate query, not from the rows just listed. The other
        ' animals are then added to it.
        totalEquinos = GalriRel.Potrero.GetCantidadCaballos(_currentPotrero.idPotrero)
        totalEquinos = totalEquinos + _currentPotrero.CantidadOtrosAnimales

        If totalEquinos > 0 Then
            ' For example, 3 horses plus 2 other animals on 10 ha give 5 / 10 = 0.50 animals per
            ' ha and 10 / 5 = 2.00 ha per animal.
            Dim animalesXhs As Double = totalEquinos / _currentPotrero.Superficie
            Me.lblAnimalesXHa.Text = animalesXhs.ToString("F")

            Dim horasXAnimal As Double = _currentPotrero.Superficie / totalEquinos

            Me.lblHasXAnimal.Text = horasXAnimal.ToString("F")

        Else
            ' With no animals, animals per ha is shown as 0, and lblHasXAnimal keeps whatever text
            ' it already had.
            Dim hectareasXAnimal As Integer = 0
            Me.lblAnimalesXHa.Text = hectareasXAnimal.ToString("F")
            'No hay mucho sentido dividir algo entre 0, así que no calculo hectareas por animal si
            'no hay animales
        End If


    End Sub

    Private Sub btnQuitarCaballo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuitarCaballo.Click
        If Me.lvCaballos.SelectedItems.Count > 0 Then
            Dim dr As DataRow = CType(Me.lvCaballos.SelectedItems.Item(0).Tag, DataRow)
            ' The list is reloaded only when QuitarCaballoDelPotrero returns True.
            If Potrero.QuitarCaballoDelPotrero(_currentPotrero.idPotrero, dr("oidCaballo")) Then
                CargarListaCaballos()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing through this button always saves the current levels first.
    ''' </summary>
    Private Sub btnVolver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVolver.Click
        GuardarEstadoPotrero()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies the radio selections and the other-animals count into the Potrero and persists it
    ''' with CrearActualizarRegistro. If no radio button in a group is checked, that level keeps its
    ''' previous value.
    ''' </summary>
    Private Sub GuardarEstadoPotrero()

        If Me.rbAguaAlto.Checked Then
            _currentPotreroMod.NivelDeAgua = Grado.Bueno
        ElseIf Me.rbAguaMedio.Checked Then
            _currentPotreroMod.NivelDeAgua = Grado.Medio
        ElseIf Me.rbAguaBajo.Checked Then
            _currentPotreroMod.NivelDeAgua = Grado.Bajo
        End If

        If Me.rbSombraAlto.Checked Then
            _currentPotreroMod.NivelDeSombra = Grado.Bueno
        ElseIf Me.rbSombraMedio.Checked Then
            _currentPotreroMod.NivelDeSombra = Grado.Medio
        ElseIf Me.rbSombraBajo.Checked Then
            _currentPotreroMod.NivelDeSombra = Grado.Bajo
        End If

        If Me.rbPasturaAlto.Checked Then
            _currentPotreroMod.NivelDePastura = Grado.Bueno
        ElseIf Me.rbPasturaMedio.Checked Then
            _currentPotreroMod.NivelDePastura = Grado.Medio
        ElseIf Me.rbPasturaBajo.Checked Then
            _currentPotreroMod.NivelDePastura = Grado.Bajo
        End If

        ' The control's Value is assigned directly to CantidadOtrosAnimales.
        _currentPotreroMod.CantidadOtrosAnimales = numTxtOtrosAnimales.Value

        _currentPotreroMod.CrearActualizarRegistro()
        ' From here on, printing and the stocking calculation use the saved object.
        _currentPotrero = _currentPotreroMod
    End Sub

    ''' <summary>
    ''' Printing is offered only when at least one printer is installed. Otherwise an error message
    ''' is shown. The page is locked to portrait before the page setup dialog opens.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim Printlogic As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.PotrerosDetalle, _currentPotrero)

        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then

            Me.PageSetupDialog1.Document = Printlogic.PrintingDocument
            Me.PageSetupDialog1.PageSettings.Landscape = False
            Me.PageSetupDialog1.AllowOrientation = False


            If PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                Dim previewDlg As New PrintPreviewDialog

                previewDlg.Icon = Me.Icon
                previewDlg.Document = Me.PageSetupDialog1.Document
                previewDlg.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                ' The preview dialog is prepared by the shared helper before it is shown.
                MetodosShared.ImprimirDesdeLaVistaPrevia(previewDlg)
                'hay que envolver todo por las dudas, algunas impresoras de red no son detectadas
                'al principio del programa y generan un error al tratar de imprimir
                Try

                    If previewDlg.ShowDialog = DialogResult.OK Then

                        ' Printing starts only if the preview dialog returns OK. Any exception in
                        ' the preview or print step is caught and ignored, so the window stays
                        ' open.
                        Printlogic.PrintingDocument.Print()

                    End If

                Catch

                End Try
            End If


        Else
            Dim inf As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        GuardarEstadoPotrero()
    End Sub

    ''' <summary>
    ''' Moves the selected horse from this Potrero to the one chosen in frmSeleccionarPotrero, which
    ''' receives the current id. The destination is read from storage so its name can be shown in
    ''' the entry-data dialog.
    ''' </summary>
    Private Sub btnCambiarPotrero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarPotrero.Click
        If Me.lvCaballos.SelectedItems.Count > 0 Then
            Dim dr As DataRow = CType(Me.lvCaballos.SelectedItems.Item(0).Tag, DataRow)
            Dim unFrm As New frmSeleccionarPotrero(Me._currentPotrero.idPotrero)
            If unFrm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim unP As New GalriRel.Potrero(unFrm.IdPotreroSeleccionado)
                unP.LeerRegistro()
                Dim unF As New frmAgregarCaballoAPotrero(CType(dr("Nombre"), String), unP.Nombre)
                Dim fechaIngreso As Date
                Dim obs As String = ""
                If unF.ShowDialog(Me) = DialogResult.OK Then
                    fechaIngreso = unF.FechaIngreso
                    obs = unF.Observaciones
                    GalriRel.Potrero.CambiarCaballoDePotrero(CType(dr("oidCaballo"), String), Me._currentPotrero.idPotrero, unFrm.IdPotreroSeleccionado, fechaIngreso, obs)
                    CargarListaCaballos()
                    ' The flag is set only after a completed move; a cancel at either dialog
                    ' leaves it unchanged.
                    _seCambioPotrero = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' btnEditarInfo is not toggled here, so its handler checks for a selected row itself.
    ''' </summary>
    Private Sub lvCaballos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCaballos.SelectedIndexChanged
        If Me.lvCaballos.SelectedItems.Count > 0 Then
            Me.btnQuitarCaballo.Enabled = True
            Me.btnCambiarPotrero.Enabled = True
        Else
            Me.btnQuitarCaballo.Enabled = False
            Me.btnCambiarPotrero.Enabled = False
        End If
    End Sub

    Private Sub btnEditarInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditarInfo.Click
        If Me.lvCaballos.SelectedItems.Count > 0 Then
            Dim dr As DataRow = CType(Me.lvCaballos.SelectedItems.Item(0).Tag, DataRow)
            ' This constructor takes the row, so the dialog can open on the horse's stored entry
            ' data. EditarDatosIngreso then updates that entry for this Potrero, and the list is
            ' rebuilt to show the new date, day count and observations.
            Dim unFrm As New frmAgregarCaballoAPotrero(dr)
            Dim fechaIngreso As Date
            Dim obs As String = ""
            If unFrm.ShowDialog(Me) = DialogResult.OK Then
                fechaIngreso = unFrm.FechaIngreso
                obs = unFrm.Observaciones
                GalriRel.Potrero.EditarDatosIngreso(Me._currentPotrero.idPotrero, CType(dr("oidCaballo"), String), fechaIngreso, obs)

                CargarListaCaballos()

            End If
        End If
    End Sub
End Class
