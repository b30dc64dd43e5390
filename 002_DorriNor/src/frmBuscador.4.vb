' Lists the horses that match the search options, runs each search on a background thread and
' drives the toolbar, context menu and dialogs from the selected or checked rows. Load prepares
' the layout and icons, then calls cargoLista directly for a first fill; later searches go through
' btnBuscar and arrancoLaBusqueda, which run cargoLista on threadBusqueda. Each row carries its
' CCaballo in Tag, and hashCaballosCargados is keyed by the oid of each listed horse, so loading,
' removing, deleting and updating rows must keep the two in step. A search is cancelled by setting
' the thread's Name to "Cancelado", which cargoLista checks before each horse, and cantchequeados
' counts checked rows to decide which bulk-action buttons are enabled.
Imports CRIOUICombo
Imports GalriRel
Imports System.Drawing.Printing
Imports Crownwood.Magic.Controls
Imports System.Math
Imports System.Windows.Forms
Imports System.Collections.Generic
Partial Public Class frmBuscador
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' Runs on the window's thread, so the first cargoLista call at the end runs synchronously and
    ''' its Invoke calls execute straight away; the cancel check in its loop also allows
    ''' threadBusqueda to be Nothing.
    ''' </summary>
    Private Sub frmBuscador_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ValidarVersion()
        AddHandler ListaCaballos.ColumnClick, AddressOf CommonUI.VentanaBase.Listas_ColumnClick
        ' Contraio el panel de las opciones de busqueda
        Me.panelOpcionesBusqueda.Height = 75
        'Contraigo el XPander lista:
        Me.XPanderList1.CollapseAll()

        ' The expander list fills the panel's height and both lose autoscroll, so only the main
        ' expander starts open and nothing scrolls.
        Me.XPanderList1.Height = Me.Panel2.Height
        Me.XPPrincipal.Expand()

        'Remuevo el autoscroll:
        Me.Panel2.AutoScroll = False
        Me.XPanderList1.AutoScroll = False

        'Iconos de la toolbar:
        btnDatosCompletos.IconoBoton = GetEmbeddedImage("Lupa3.png", 25, 25)
        Me.btnArbolGenealogico.IconoBoton = GetEmbeddedImage("Arbol.png", 25, 25)
        Me.btnHijos.IconoBoton = GetEmbeddedImage("Hijos.png", 25, 25)
        Me.btnReproduccion.IconoBoton = GetEmbeddedImage("reproduction.png", 22, 22)
        Me.btnEliminar.IconoBoton = GetEmbeddedImage("eliminar.png", 25, 25)
        Me.btnModificar.IconoBoton = GetEmbeddedImage("modificar_caballo.png", 25, 25)
        Me.btnTareas.IconoBoton = GetEmbeddedImage("agenda_tareas.png", 25, 25)
        Me.btnQuitarDeLista.IconoBoton = GetEmbeddedImage("quitar.png", 25, 25)
        Me.btnExportarAArchivo.IconoBoton = GetEmbeddedImage("exportar_caballo.png", 25, 25)
        Me.btnImprimirCatalogos.IconoBoton = GetEmbeddedImage("print_catalogo.png", 30, 30)
        Me.btnListado.IconoBoton = GetEmbeddedImage("print_listado.png", 30, 30)
        Me.btnListadoMasPadres.IconoBoton = GetEmbeddedImage("print_list_padres.png", 30, 30)
        Me.btnCompetencias.IconoBoton = GetEmbeddedImage("competencia.png", 24, 25)
        Me.btnSwitch.IconoBoton = GetEmbeddedImage("filtro-mas.png", 35, 35)
        Me.btnRegistrosMultiples.IconoBoton = GetEmbeddedImage("IngresosMultiples.png", 30, 30)
        Me.btnAntecedentesSanit.IconoBoton = GetEmbeddedImage("sanidad.png", 25, 25)
        Me.btnExportarImagenes.IconoBoton = GetEmbeddedImage( _
                                                                 "exp-a-imagen.png", 25, 25)
        Me.btnAdjuntos.IconoBoton = GetEmbeddedImage("attach.png", 25, 25)
        ConfigurarToolbar()
        ConfiguroPlugins()
        TraducirMenuContextual()
        ' No row is selected yet, so the per-horse toolbar starts disabled;
        ' ListaCaballos_SelectedIndexChanged enables it once exactly one row is selected.
        ToolbarButtonsEnableToggleTo(False)
        MgOpcionesBusqueda1.Focus()
        MgOpcionesBusqueda1.tbNombre.Focus()

        cargoLista()
    End Sub

    ''' <summary>
    ''' The lower toolbar buttons show only icons; each one's AccessibleDescription holds a
    ''' translation key that MouseEntrando translates into lblDescToolbar while the pointer is over
    ''' it, and the separator stays hidden until then.
    ''' </summary>
    Private Sub ConfigurarToolbar()
        Me.MgSeparador1.Visible = False
        Me.lblDescToolbar.Text = ""

        Me.toolbarImagenes.IconoBoton = GetEmbeddedImage("Preview-128x128.png", 24, 24)
        Me.toolbarCompetencias.IconoBoton = GetEmbeddedImage("competencia.png", 24, 24)
        Me.toolbarCuenta.IconoBoton = GetEmbeddedImage("cuentas.png", 24, 24)
        Me.toolbarSanidad.IconoBoton = GetEmbeddedImage("sanidad.png", 24, 24)
        Me.toolbarAlimentacion.IconoBoton = GetEmbeddedImage("alimentacion.png", 28, 28)
        Me.toolbarEstado.IconoBoton = GetEmbeddedImage("estados.png", 22, 22)
        Me.toolbarMedidas.IconoBoton = GetEmbeddedImage("Medidas2.png", 20, 20)
        Me.toolbarReproduccion.IconoBoton = GetEmbeddedImage("reproduction.png", 20, 20)
        Me.toolbarHerrajes.IconoBoton = GetEmbeddedImage("Herrajes.png", 24, 24)
        Me.toolbarAdjuntos.IconoBoton = GetEmbeddedImage("attach.png", 22, 22)
        Me.toolbarImagenes.Text = ""
        Me.toolbarCompetencias.Text = ""
        Me.toolbarCuenta.Text = ""
        Me.toolbarSanidad.Text = ""
        Me.toolbarAlimentacion.Text = ""
        Me.toolbarEstado.Text = ""
        Me.toolbarMedidas.Text = ""
        Me.toolbarReproduccion.Text = ""
        Me.toolbarHerrajes.Text = ""
        Me.toolbarAdjuntos.Text = ""

        AddHandler Me.toolbarImagenes.MouseEntra, AddressOf MouseEntrando
        AddHandler Me.toolbarImagenes.MouseSale, AddressOf MouseSaliendo
        Me.toolbarImagenes.AccessibleDescription = "_intl_ToolTipB_Imagenes_"
        AddHandler Me.toolbarCompetencias.MouseEntra, AddressOf MouseEntrando
        AddHandler Me.toolbarCompetencias.MouseSale, AddressOf MouseSaliendo
        Me.toolbarCompetencias.AccessibleDescription = "_intl_ToolTipB_Competencias_"
        AddHandler Me.toolbarCuenta.MouseEntra, AddressOf MouseEntrando
        AddHandler Me.toolbarCuenta.MouseSale, AddressOf MouseSaliendo
        Me.toolbarCuenta.AccessibleDescription = "_intl_ToolTipB_Cuenta_"
        AddHandler Me.toolbarSanidad.MouseEntra, AddressOf MouseEntrando
        AddHandler Me.toolbarSanidad.MouseSale, AddressOf MouseSaliendo
        Me.toolbarSanidad.AccessibleDescription = "_intl_ToolTipB_Sanidad_"
        AddHandler Me.toolbarAlimentacion.MouseEntra, AddressOf MouseEntrando
        AddHandler Me.toolbarAlimentacion.MouseSale, AddressOf MouseSaliendo
        Me.toolbarAlimentacion.AccessibleDescription = "_intl_ToolTipB_Dietas_"
        AddHandler Me.toolbarEstado.MouseEntra, AddressOf MouseEntrando
        AddHandler Me.toolbarEstado.MouseSale, AddressOf MouseSaliendo
        Me.toolbarEstado.AccessibleDescription = "_intl_ToolTipB_Estado_"
        AddHandler Me.toolbarMedidas.MouseEntra, AddressOf MouseEntrando
        AddHandler Me.toolbarMedidas.MouseSale, AddressOf MouseSaliendo
        Me.toolbarMedidas.AccessibleDescription = "_intl_ToolTipB_Medidas_"
        AddHandler Me.toolbarReproduccion.MouseEntra, AddressOf MouseEntrando
        AddHandler Me.toolbarReproduccion.MouseSale, AddressOf MouseSaliendo
        Me.toolbarReproduccion.AccessibleDescription = "_intl_ToolTipB_Reproducion_"
        AddHandler Me.toolbarHerrajes.MouseEntra, AddressOf MouseEntrando
        AddHandler Me.toolbarHerrajes.MouseSale, AddressOf MouseSaliendo
        Me.toolbarHerrajes.AccessibleDescription = "_intl_ToolTipB_Herrado_"
        AddHandler Me.toolbarAdjuntos.MouseEntra, AddressOf MouseEntrando
        AddHandler Me.toolbarAdjuntos.MouseSale, AddressOf MouseSaliendo
        Me.toolbarAdjuntos.AccessibleDescription = "_intl_ToolTipB_Adjuntos_"
    End Sub

    ''' <summary>
    ''' Clears the description and hides the separator again, undoing MouseEntrando.
    ''' </summary>
    Private Sub MouseSaliendo(ByVal sender As System.Object)
        Me.lblDescToolbar.Text = ""
        Me.MgSeparador1.Visible = False
    End Sub

    ''' <summary>
    ''' Casts sender to CommonUI.MGButton, so it may only be wired to buttons of that type.
    ''' </summary>
    Private Sub MouseEntrando(ByVal sender As Object)
        Me.MgSeparador1.Visible = True 'Las botoneras que están arriba de scroller dejan la rayita amarilla intacta, muestro un separador :)
        Me.lblDescToolbar.Text = Traductor.GetTextFor(CType(sender, CommonUI.MGButton).AccessibleDescription)
    End Sub

    ''' <summary>
    ''' Prepares the window for a background search: the search button is disabled until
    ''' cargoLista's final block re-enables it, Escape maps to the cancel button, and Enter no
    ''' longer starts another search.
    ''' </summary>
    Private Sub arrancoLaBusqueda()
        btnBuscar.Enabled = False
        btnCancelarBusqueda.Enabled = True
        btnCancelarBusqueda.Focus()
        Me.PictureBuscando.Visible = True
        If CheckAgregar.Checked Then
            ' In add mode the checked rows stay in the list, so the counter starts from them;
            ' otherwise cargoLista clears the list and the count restarts at zero.
            cantchequeados = ListaCaballos.CheckedItems.Count
        Else : cantchequeados = 0
        End If

        Me.AcceptButton = Nothing
        Me.CancelButton = Me.btnCancelarBusqueda

        ' A fresh thread is created for each search, and its Name starts unset, so the cancel
        ' check in cargoLista passes until btnCancelarBusqueda_Click names it "Cancelado".
        threadBusqueda = New Threading.Thread(AddressOf cargoLista)
        threadBusqueda.Start()
    End Sub

    Public Sub cargoLista()
        ' The search runs on threadBusqueda, so the window's controls are read and changed on the
        ' window's own thread through Invoke (straight away when already there, as from Load).
        Invoke(New MethodInvoker(Sub() ListaCaballos.GridLines = False))
        Dim listaCaballosBuscados As Collection
        Dim items As Integer
        Dim agregando As Boolean = False

        ' Invoke waits for the delegate, so agregando is set before the loop reads it. In
        ' new-search mode the list and hashCaballosCargados are both emptied, so no stale oids
        ' block reloading; BeginUpdate is paired with the EndUpdate in the final block.
        Invoke(New MethodInvoker(Sub()
                                     ListaCaballos.Sorting = SortOrder.None
                                     If Not CheckAgregar.Checked Then
                                         ListaCaballos.Items.Clear()
                                         hashCaballosCargados.Clear()
                                     Else : agregando = True
                                     End If
                                     ListaCaballos.BeginUpdate()
                                 End Sub))
        items = 0

        ' The filters are read on the window's thread because they come from controls.
        Dim filtros As GalriRel.MGFiltro
        Dim filtrosGA As String = ""
        Invoke(New MethodInvoker(Sub()
                                     filtros = MgOpcionesBusqueda1.GetFiltros()
                                     filtrosGA = MgOpcionesBusqueda1.GetOidsCaballosDelGrupo()
                                 End Sub))
        ' A Nothing group string means no group filter, so the plain query runs; otherwise the
        ' group oids narrow the search and, in add mode, the search fields are cleared afterwards.
        If filtrosGA Is Nothing Then
            listaCaballosBuscados = GalriRel.CCaballo.GetCaballos(filtros)
        Else
            listaCaballosBuscados = GalriRel.CCaballo.GetCaballosFiltrados(filtros, filtrosGA)
            If agregando Then Invoke(New MethodInvoker(AddressOf MgOpcionesBusqueda1.LimpiarCampos))
        End If

        Dim caballoACargar As CCaballo
        Dim lvi As ListViewItem, fechaNac As DateTime
        For Each caballoACargar In listaCaballosBuscados
            'Si está cancelada la búsqueda, salgo del foreach:
            If Not threadBusqueda Is Nothing AndAlso threadBusqueda.Name = "Cancelado" Then Exit For

            ' False means the horse must be loaded. Example: in add mode with oid 7 already
            ' listed, oid 7 is skipped and the others are added; in new-search mode the hash was
            ' just cleared, so every result loads.
            If DeboCargarCaballo(caballoACargar, agregando) = False Then
                hashCaballosCargados.Add(caballoACargar.oidCaballo, caballoACargar.oidCaballo)
                lvi = New ListViewItem
                lvi.Text = caballoACargar.Nombre
                lvi.Tag = caballoACargar
                lvi.SubItems.Add(caballoACargar.BUaMostrar)
                lvi.SubItems.Add(caballoACargar.RP)

                ' A birth date equal to DateTime.MinValue marks an unknown date and is shown as an
                ' empty cell.
                If caballoACargar.Nacimiento.Date = DateTime.MinValue.Date Then
                    lvi.SubItems.Add("")
                Else : lvi.SubItems.Add(caballoACargar.Nacimiento.ToString(userConfigSettings.FormatoFecha))
                End If

                If caballoACargar.EstaActivo Then
                    lvi.ForeColor = Color.Black
                Else
                    lvi.ForeColor = Color.DimGray
                End If

                ' The unassigned-coat placeholder is shown as an empty cell instead of its text.
                If caballoACargar.Pelo = "--> NO ASIGNADO <--" Then
                    lvi.SubItems.Add("")
                Else : lvi.SubItems.Add(caballoACargar.Pelo)
                End If

                ' Image 2 is for females, 0 for gelded males and 1 for other males; any other Sexo
                ' value keeps the default image index.
                If caballoACargar.Sexo = "Hembra" Then
                    lvi.ImageIndex = 2
                ElseIf caballoACargar.Sexo = "Macho" And caballoACargar.EstaCastrado Then
                    lvi.ImageIndex = 0
                ElseIf caballoACargar.Sexo = "Macho" Then
                    lvi.ImageIndex = 1
                End If
                ' Each row is added on the window's thread as it is built, so the count in Label7
                ' grows while the search runs.
                Invoke(New MethodInvoker(Sub()
                                             ListaCaballos.Items.Add(lvi)
                                             items += 1
                                             Me.Label7.Text = items
                                         End Sub))
            End If
        Next
        ' Runs even after a cancel, because the loop only exits early. It restores row colours,
        ' the busy picture, the buttons and the Enter key, sorts ascending only on the very first
        ' load, and sets Label7 to the full item count, which in add mode includes rows kept from
        ' before.
        Invoke(New MethodInvoker(Sub()
                                     IntercalarColoresListView(ListaCaballos, Color.WhiteSmoke, Color.White)
                                     Me.PictureBuscando.Visible = False
                                     ListaCaballos.EndUpdate()

                                     If Me.isFirstTime Then
                                         ListaCaballos.Sorting = SortOrder.Ascending
                                         ListaCaballos.Sort()
                                         isFirstTime = False
                                     End If

                                     btnBuscar.Enabled = True
                                     btnCancelarBusqueda.Enabled = False
                                     Me.Label7.Text = ListaCaballos.Items.Count
                                     ListaCaballos.GridLines = True

                                     Me.AcceptButton = Me.btnBuscar
                                 End Sub))
    End Sub

    ''' <summary>
    ''' Returns True only in add mode when the oid is already in hashCaballosCargados; outside add
    ''' mode it always returns False.
    ''' </summary>
    Private Function DeboCargarCaballo(ByVal pCaballo As CCaballo, ByVal pEstoySumando As Boolean) As Boolean
        Dim caballoYaEstaEnLaLista As Boolean = False
        If pEstoySumando Then
            caballoYaEstaEnLaLista = hashCaballosCargados.ContainsKey(pCaballo.oidCaballo)
        End If

        Return caballoYaEstaEnLaLista
    End Function

    ''' <summary>
    ''' Hides delete and modify and disables the merit-record menu when the user is "ReadOnly", and
    ''' restores them for any other user.
    ''' </summary>
    Private Sub chequeoContraseña()
        'Chequeo si el usuario es Readonly para Acceso al sistema. Si es asi, deshabilito todo lo que modifique
        If FrmPRINCIPAL.usuario = "ReadOnly" Then
            Me.btnEliminar.Visible = False
            Me.btnModificar.Visible = False
            Me.mnuRegistroMerito.Enabled = False
        Else
            Me.btnEliminar.Visible = True
            Me.btnModificar.Visible = True
            Me.mnuRegistroMerito.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the row at indiceC from cab using the same column order as cargoLista: name,
    ''' BUaMostrar, RP, birth date, coat. When the coat is the unassigned placeholder the coat cell
    ''' keeps its previous text, unlike cargoLista which blanks it; the hash entry is replaced by
    ''' the horse object itself.
    ''' </summary>
    Private Sub actualizarLista(ByVal indiceC As Integer, ByVal cab As CCaballo)
        ListaCaballos.Items(indiceC).Tag = cab
        ListaCaballos.Items(indiceC).Text = cab.Nombre
        ListaCaballos.Items(indiceC).SubItems(1).Text = cab.BUaMostrar
        ListaCaballos.Items(indiceC).SubItems(2).Text = cab.RP

        If cab.Nacimiento.Date = DateTime.MinValue.Date Then
            ListaCaballos.Items(indiceC).SubItems(3).Text = ""
        Else : ListaCaballos.Items(indiceC).SubItems(3).Text = cab.Nacimiento.ToString(userConfigSettings.FormatoFecha)
        End If

        If cab.EstaActivo Then
            ListaCaballos.Items(indiceC).ForeColor = Color.Black
        Else
            ListaCaballos.Items(indiceC).ForeColor = Color.DimGray
        End If
        If cab.Pelo <> "--> NO ASIGNADO <--" Then ListaCaballos.Items(indiceC).SubItems(4).Text = cab.Pelo

        If cab.Sexo = "Hembra" Then
            ListaCaballos.Items(indiceC).ImageIndex = 2
        ElseIf cab.Sexo = "Macho" And cab.EstaCastrado = True Then
            ListaCaballos.Items(indiceC).ImageIndex = 0
        ElseIf cab.Sexo = "Macho" Then
            ListaCaballos.Items(indiceC).ImageIndex = 1
        End If
        'Actualizo el cab que esta en la colección de caballos cargados.
        hashCaballosCargados.Item(cab.oidCaballo) = cab
        ListaCaballos.Refresh()
    End Sub

    ''' <summary>
    ''' The per-horse toolbar works on a single horse, so it is enabled only when exactly one row is
    ''' selected; pregnancy confirmation is offered only for a "Hembra".
    ''' </summary>
    Private Sub ListaCaballos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaCaballos.SelectedIndexChanged
        If ListaCaballos.SelectedItems.Count = 1 Then
            Dim caballo2 As CCaballo = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            If caballo2.Sexo = "Hembra" Then
                mnuConfirmarPreñez.Enabled = True
            Else : mnuConfirmarPreñez.Enabled = False
            End If
            ToolbarButtonsEnableToggleTo(True)
        Else : ToolbarButtonsEnableToggleTo(False)
        End If
    End Sub

    ''' <summary>
    ''' Builds a Collection of the horses in the list's current row order, taken from each row's
    ''' Tag.
    ''' </summary>
    Private Function getLista() As Collection
        Dim i As Integer
        Dim c As Collection
        Dim caballo As CCaballo

        c = New Collection
        For i = 0 To ListaCaballos.Items.Count - 1
            caballo = CType(ListaCaballos.Items(i).Tag, CCaballo)
            c.Add(caballo)
        Next i

        Return c
    End Function

    ''' <summary>
    ''' Created lazily on first use and then shared by every row whose check state changes.
    ''' </summary>
    Private fuenteNegrita As Font
    Private fuenteNormal As Font

    ''' <summary>
    ''' ItemCheck fires before the change, so CurrentValue is the old state: an unchecked row is
    ''' becoming checked. Example: with two rows checked, unchecking one leaves 1 and the five bulk
    ''' buttons stay enabled; unchecking the last leaves 0 and disables them.
    ''' </summary>
    Private Sub ListaCaballos_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListaCaballos.ItemCheck
        If e.CurrentValue = Windows.Forms.CheckState.Unchecked Then
            If fuenteNegrita Is Nothing Then fuenteNegrita = New Font(Me.ListaCaballos.Font, FontStyle.Bold)
            ListaCaballos.Items(e.Index).Font = fuenteNegrita
            cantchequeados += 1
        ElseIf e.CurrentValue = Windows.Forms.CheckState.Checked Then 'Des-Tildado, Pongo la letra en normal.
            If fuenteNormal Is Nothing Then fuenteNormal = New Font(Me.ListaCaballos.Font, FontStyle.Regular)
            ListaCaballos.Items(e.Index).Font = fuenteNormal
            ' The counter never goes below zero. It is also recounted when a search starts.
            If cantchequeados <> 0 Then cantchequeados -= 1
        End If
        If cantchequeados = 0 Then
            Me.btnTareas.Enabled = False
            Me.btnQuitarDeLista.Enabled = False
            Me.btnExportarAArchivo.Enabled = False
            Me.btnExportarImagenes.Enabled = False
            Me.btnRegistrosMultiples.Enabled = False
        Else
            Me.btnTareas.Enabled = True
            Me.btnQuitarDeLista.Enabled = True
            Me.btnExportarAArchivo.Enabled = True
            Me.btnExportarImagenes.Enabled = True
            Me.btnRegistrosMultiples.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Marks the search thread as cancelled and aborts it before closing; a thread already named
    ''' "Cancelado" is left alone.
    ''' </summary>
    Private Sub XPCerrar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XPCerrar.MouseUp
        If Not threadBusqueda Is Nothing Then
            If threadBusqueda.Name <> "Cancelado" Then
                threadBusqueda.Name = "Cancelado"
                threadBusqueda.Abort()
                threadBusqueda = Nothing
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works as an accordion: expanding one panel collapses the others and lets them toggle again,
    ''' while the expanded one is locked open. Groups and Printing need checked rows, so they show
    ''' checkboxes and set four bulk buttons from the checked count; Otros and Principal hide the
    ''' checkboxes, and pnlSelección follows that choice.
    ''' </summary>
    Private Sub XPander_XPanderExpanded(ByVal x As XPanderControl.XPander) Handles XPGrupos.XPanderExpanded, XPPrincipal.XPanderExpanded, XPOtros.XPanderExpanded, XPImpresiones.XPanderExpanded
        Dim xpan As XPanderControl.XPander
        ' si alguna se expande, colapso las otras
        For Each xpan In Me.XPanderList1.Controls
            If xpan IsNot x Then
                xpan.Collapse()
                xpan.CanToggle = True
            Else ' Habilito los botones de la toolbar según la opción elegida por el usuario
                If x Is XPGrupos Or x Is XPImpresiones Then
                    If Me.ListaCaballos.CheckedItems.Count = 0 Then
                        Me.btnTareas.Enabled = False
                        Me.btnQuitarDeLista.Enabled = False
                        Me.btnExportarAArchivo.Enabled = False
                        Me.btnExportarImagenes.Enabled = False
                    Else
                        Me.btnTareas.Enabled = True
                        Me.btnQuitarDeLista.Enabled = True
                        Me.btnExportarAArchivo.Enabled = True
                        Me.btnExportarImagenes.Enabled = True
                    End If
                    ListaCaballos.CheckBoxes = True
                End If
                If x Is Me.XPOtros Or x Is Me.XPPrincipal Then
                    ListaCaballos.CheckBoxes = False
                End If
                xpan.CanToggle = False
            End If
        Next
        pnlSelección.Visible = ListaCaballos.CheckBoxes
    End Sub

    ''' <summary>
    ''' Keeps agregarALista equal to the checkbox; cargoLista itself reads CheckAgregar directly.
    ''' </summary>
    Private Sub CheckAgregar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAgregar.CheckedChanged
        If CheckAgregar.Checked Then
            agregarALista = True
        Else : agregarALista = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the full-data dialog for the first selected horse, passing every list item and the
    ''' selected row's index, and disposes the dialog once it closes.
    ''' </summary>
    Private Sub ListaCaballos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaCaballos.DoubleClick
        Dim c As CCaballo
        Dim datosCompletos As frmDatosCompletos

        If ListaCaballos.SelectedItems.Count > 0 Then
            c = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            datosCompletos = New frmDatosCompletos(c)
            datosCompletos.listaDeCaballos.AddRange(ListaCaballos.Items)
            datosCompletos.indiceDelCaballo = ListaCaballos.SelectedIndices(0)
            datosCompletos.ShowDialog(Me)
            datosCompletos.Dispose()
        End If
    End Sub

    Private Sub ValidarVersion()
    End Sub

    ''' <summary>
    ''' Every text comes from Traductor by key, so new menu entries need a matching key.
    ''' </summary>
    Private Sub TraducirMenuContextual()
        With Traductor
            Me.mnuSelectALL.Text = .GetTextFor("_intl_SMBuscador_SelectALL_")
            Me.mnuSelectNONE.Text = .GetTextFor("_intl_SMBuscador_SelectNONE_")
            Me.mnuEliminarCaballo.Text = .GetTextFor("_intl_SMBuscador_Eliminar_")
            Me.mnuExportarCaballo.Text = .GetTextFor("_intl_SMBuscador_Exportar_")
            Me.mnuEstadoActual.Text = .GetTextFor("_intl_SMBuscador_EstadoActual_")
            Me.mnuConfirmarPreñez.Text = .GetTextFor("_intl_SMBuscador_ConfPreñez_")
            Me.mnuRegistroMerito.Text = .GetTextFor("_intl_SMBuscador_RegMerito_")
            Me.mnuHermanos.Text = .GetTextFor("_intl_SMBuscador_Hermanos_")
            Me.mnuCuentaDelCaballo.Text = .GetTextFor("_intl_SMBuscador_Cuenta_")
            Me.mnuGruposDelCaballo.Text = .GetTextFor("_intl_SMBuscador_Grupos_")
            Me.mnuCopiar.Text = .GetTextFor("_intl_MenuCopiar_") 'Traduzco el submenu de copiar
            Me.mnuAdjuntos.Text = .GetTextFor("_intl_ArchivosAdjuntos_")
        End With

        'Esto es un bug: Muy extraño, pero si al archivo .Resx lo edito a mano, en vez de editarlo con el VisualStudio, esto trae problemas de traducción en el menu contextual.
        'Por lo tanto, después de traducir el menu, LE ASIGNO UN ITEM VACIO al menu contextual, y después lo borro. 
        'Hace que resetee el ContextMenu y se vea bien.
        'PUEDE DESAPARECER EN FUTURAS VERSIONES DE .NET FRAMEWORK
        Dim blanco As New MenuItem("")
        Me.ContextMenu1.MenuItems.Add(blanco)
        Me.ContextMenu1.MenuItems.Remove(blanco)
    End Sub

    ''' <summary>
    ''' Switches the ten fixed toolbar buttons and every button in botonesAdicionalesToolbar
    ''' together.
    ''' </summary>
    Private Sub ToolbarButtonsEnableToggleTo(ByVal pEnabled As Boolean)
        Me.toolbarSanidad.Enabled = pEnabled
        Me.toolbarImagenes.Enabled = pEnabled
        Me.toolbarEstado.Enabled = pEnabled
        Me.toolbarCuenta.Enabled = pEnabled
        Me.toolbarCompetencias.Enabled = pEnabled
        Me.toolbarAlimentacion.Enabled = pEnabled
        Me.toolbarMedidas.Enabled = pEnabled
        Me.toolbarReproduccion.Enabled = pEnabled
        Me.toolbarHerrajes.Enabled = pEnabled
        Me.toolbarAdjuntos.Enabled = pEnabled
        For Each boton As CommonUI.MGButton In botonesAdicionalesToolbar
            boton.Enabled = pEnabled
        Next
    End Sub

    ''' <summary>
    ''' Acts on the first selected row. DialogResult is read right after the message is constructed,
    ''' and only Yes proceeds.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim msgResult As InfoMessage
        Dim cab As CCaballo

        If ListaCaballos.SelectedItems.Count > 0 Then
            cab = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            msgResult = New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-EliminarCaballo_"), String.Format(Traductor.GetTextFor("_intl_DeseaEliminarElCaballo_"), cab.Nombre), InfoMessage.ImagenAMostrar.Question, True, True)

            If msgResult.DialogResult = Windows.Forms.DialogResult.Yes Then
                'Primero, si es un Padre en un caballo: Null en sus ref. como Mare,Padre,tutor.
                CCaballo.EliminoReferenciasACaballoEliminado(cab)
                ' The listed horses drop it as Padre or Madre too, as the database just did.
                QuitoPadreEliminadoDeLaLista(cab)
                ' The oid leaves hashCaballosCargados before the record is deleted and the row
                ' removed, so a later add-mode search can load a horse with that oid again.
                hashCaballosCargados.Remove(cab.oidCaballo)
                cab.EliminarRegistro()
                ListaCaballos.Items(ListaCaballos.SelectedItems(0).Index).Remove()
                ListaCaballos.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Matches on oid, not on object reference, so any listed horse whose Padre or Madre carries
    ''' the deleted oid loses that link in memory.
    ''' </summary>
    Private Sub QuitoPadreEliminadoDeLaLista(ByVal pCaballo As CCaballo)
        For Each unItem As ListViewItem In Me.ListaCaballos.Items
            Dim caballo As CCaballo = CType(unItem.Tag, CCaballo)
            If caballo.Padre IsNot Nothing AndAlso caballo.Padre.oidCaballo = pCaballo.oidCaballo Then caballo.Padre = Nothing
            If caballo.Madre IsNot Nothing AndAlso caballo.Madre.oidCaballo = pCaballo.oidCaballo Then caballo.Madre = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Clears any item comparer so rows keep their arrival order while cargoLista adds them.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        ListaCaballos.ListViewItemSorter = Nothing
        arrancoLaBusqueda()
    End Sub

    ''' <summary>
    ''' Unlike XPCerrar_MouseUp, this aborts even a thread already named "Cancelado" and leaves
    ''' threadBusqueda set.
    ''' </summary>
    Private Sub btnCERRAR_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not threadBusqueda Is Nothing Then
            threadBusqueda.Name = "Cancelado"
            threadBusqueda.Abort()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only renames the thread; cargoLista stops at its next horse and its final block then
    ''' restores the buttons.
    ''' </summary>
    Private Sub btnCancelarBusqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarBusqueda.Click
        If threadBusqueda.Name = "Cancelado" Then
            Exit Sub
        Else : threadBusqueda.Name = "Cancelado"
        End If
    End Sub

    Private Sub btnLimpiarCampos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarCampos.Click
        MgOpcionesBusqueda1.LimpiarCampos()
    End Sub

    ''' <summary>
    ''' Walks the checked indices from last to first so each removal leaves the indices still to
    ''' visit unchanged. Example: with rows 2 and 5 checked, row 5 goes first, then row 2. Each
    ''' horse's oid leaves hashCaballosCargados with its row, and the counter and bulk buttons are
    ''' then recomputed.
    ''' </summary>
    Private Sub btnQuitarDeLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarDeLista.Click
        Dim i As Integer

        If ListaCaballos.CheckedIndices.Count > 0 Then
            For i = ListaCaballos.CheckedIndices.Count - 1 To 0 Step -1
                hashCaballosCargados.Remove(CType(ListaCaballos.Items(ListaCaballos.CheckedIndices.Item(i)).Tag, CCaballo).oidCaballo)
                ListaCaballos.Items.RemoveAt(ListaCaballos.CheckedIndices.Item(i))
            Next
            ListaCaballos.Refresh()
            cantchequeados = ListaCaballos.CheckedItems.Count
            If ListaCaballos.CheckedItems.Count = 0 Then
                Me.btnTareas.Enabled = False
                Me.btnQuitarDeLista.Enabled = False
                Me.btnExportarAArchivo.Enabled = False
                Me.btnExportarImagenes.Enabled = False
                Me.btnRegistrosMultiples.Enabled = False
            Else
                Me.btnTareas.Enabled = True
                Me.btnQuitarDeLista.Enabled = True
                Me.btnExportarAArchivo.Enabled = True
                Me.btnExportarImagenes.Enabled = True
                Me.btnRegistrosMultiples.Enabled = True
            End If
            Me.Label7.Text = ListaCaballos.Items.Count
        End If
    End Sub

    ''' <summary>
    ''' Passes every checked horse, not the selected one, to the task dialog, then disposes it.
    ''' </summary>
    Private Sub btnTareas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTareas.Click
        Dim ElegirTarea As New frmElegirTarea
        Dim lvi As ListViewItem
        Dim c As CCaballo

        For Each lvi In ListaCaballos.CheckedItems
            c = CType(lvi.Tag, CCaballo)
            ' Horses are keyed by oid, as frmIngresarTarea looks them up and removes them.
            ElegirTarea.listaCaballos.Add(c, c.oidCaballo)
        Next
        ElegirTarea.ShowDialog(Me)
        ElegirTarea.Dispose()
    End Sub

    ''' <summary>
    ''' Does the same as double-clicking a row: the dialog gets the whole list and the selected
    ''' index.
    ''' </summary>
    Private Sub btnDatosCompletos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatosCompletos.Click
        Dim c As CCaballo
        Dim datosCompletos As frmDatosCompletos

        If ListaCaballos.SelectedItems.Count > 0 Then
            c = CType(ListaCaballos.SelectedItems(0).Tag, CCaballo)
            datosCompletos = New frmDatosCompletos(c)
            datosCompletos.listaDeCaballos.AddRange(ListaCaballos.Items)
            datosCompletos.indiceDelCaballo = ListaCaballos.SelectedIndices(0)

            datosCompletos.ShowDialog(Me)
            datosCompletos.Dispose()
        End If
    End Sub

End Class
