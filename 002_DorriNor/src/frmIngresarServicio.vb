' Runs a dialog that creates or edits a breeding service (CServicio) linking a male and a female
' CCaballo, with an optional product horse. The three constructors pick the mode: a blank form, a
' form with one parent preset from its Sexo, or an existing service to edit. Load fills the type
' combo, reloads the horses from the stored ids when editing, and locks the selectors of a preset
' parent. The selection handlers only replace currentPadre, currentMadre and currentProducto, and
' the save button copies everything into the service at once.
Imports GalriRel
Imports CommonUI
Public Class frmIngresarServicio

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()
        desdeUnPadre = False
        ' Translation runs after InitializeComponent so that the designer-created controls already
        ' exist when their texts are replaced.
        Traductor.TranslateForm(Me)
    End Sub

    Public Sub New(ByVal unPadre As CCaballo)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()
        desdeUnPadre = True
        ' Only "Hembra" or "Macho" preset a parent. Any other Sexo value leaves both null, so Load
        ' locks nothing and the user must pick both horses.
        If unPadre.Sexo = "Hembra" Then
            currentMadre = unPadre
        ElseIf unPadre.Sexo = "Macho" Then
            currentPadre = unPadre
        End If
        Traductor.TranslateForm(Me)
    End Sub

    Public Sub New(ByVal unServ As CServicio)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()
        Traductor.TranslateForm(Me)
        ' A non-null currentServicio is how Load and the save button tell editing from creating.
        ' desdeUnPadre stays False, so both parent selectors remain usable.
        currentServicio = unServ
        desdeUnPadre = False
    End Sub

    Private currentServicio As CServicio
    Dim currentPadre As CCaballo
    Dim currentMadre As CCaballo
    Dim currentProducto As CCaballo
    ''' <summary>
    ''' True only for the constructor that takes a parent horse. Load then disables the picker and
    ''' the quick-add link for the side that was passed in.
    ''' </summary>
    Dim desdeUnPadre As Boolean

    Private Sub frmIngresarServicio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox2.Image = GetEmbeddedImage("Servicio.png")
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 30, 30)
        btnIngresarServicio.IconoBoton = GetEmbeddedImage("ok.png", 30, 30)
        btnSeleccionarYegua.IconoBoton = GetEmbeddedImage("buscar.png", 25, 25)
        btnSeleccionarPadrillo.IconoBoton = GetEmbeddedImage("buscar.png", 25, 25)
        btnSeleccionarProducto.IconoBoton = GetEmbeddedImage("buscar.png", 25, 25)
        dtpFechaServicioINI.CustomFormat = userConfigSettings.FormatoFecha
        dtpFechaServicioFIN.CustomFormat = userConfigSettings.FormatoFecha
        dtpFechaConfirmacion.CustomFormat = userConfigSettings.FormatoFecha
        ' The combo must be bound before SelectedValue is assigned further down; otherwise the
        ' stored Tipo would have no item to match.
        CargarComboTipoDeServicios()
        ' In edit mode the horses are rebuilt from the saved ids and read with LeerRegistro, so
        ' the labels show current names rather than anything cached in the service.
        If Not currentServicio Is Nothing Then 'MODIFICAR SERVICIO
            currentPadre = New CCaballo(currentServicio.oidPadrillo)
            currentPadre.LeerRegistro()
            lblPadrillo.Text = currentPadre.Nombre
            currentMadre = New CCaballo(currentServicio.oidYegua)
            currentMadre.LeerRegistro()
            lblYegua.Text = currentMadre.Nombre
            cbTipoServicio.SelectedValue = currentServicio.Tipo
            dtpFechaServicioINI.Value = currentServicio.FechaInicial
            dtpFechaServicioFIN.Value = currentServicio.FechaFinal
            tbObservaciones.Text = currentServicio.Descripcion
            ' "Indefinido" is the value the save writes when no product is chosen, so only a real
            ' id is loaded here.
            If currentServicio.IdProducto <> "Indefinido" Then
                currentProducto = New CCaballo(currentServicio.IdProducto)
                currentProducto.LeerRegistro()
                lblProducto.Text = currentProducto.Nombre
            End If
        End If
        ' Runs after the edit branch. In edit mode desdeUnPadre is False, so nothing gets locked
        ' there.
        If desdeUnPadre Then
            If Not currentPadre Is Nothing Then
                lblPadrillo.Text = currentPadre.Nombre
                btnSeleccionarPadrillo.Enabled = False
                linkAgregarPadre.Enabled = False
            End If
            If Not currentMadre Is Nothing Then
                lblYegua.Text = currentMadre.Nombre
                btnSeleccionarYegua.Enabled = False
                linkAgregarMadre.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The blank entry with value -1 means no type was chosen, and the save button rejects it;
    ''' types 1 to 4 get translated texts.
    ''' </summary>
    Private Sub CargarComboTipoDeServicios()
        cbTipoServicio.Items.Clear()
        Dim tiposDeServicios As New Collection
        tiposDeServicios.Add(New VTPair("", -1))
        tiposDeServicios.Add(New VTPair(Traductor.GetTextFor("_intl_TipoServicio_1_"), 1))
        tiposDeServicios.Add(New VTPair(Traductor.GetTextFor("_intl_TipoServicio_2_"), 2))
        tiposDeServicios.Add(New VTPair(Traductor.GetTextFor("_intl_TipoServicio_3_"), 3))
        tiposDeServicios.Add(New VTPair(Traductor.GetTextFor("_intl_TipoServicio_4_"), 4))
        ' DisplayMember and ValueMember are set before DataSource so the binding uses the Texto
        ' and Valor properties of each VTPair.
        cbTipoServicio.DisplayMember = "Texto"
        cbTipoServicio.ValueMember = "Valor"
        cbTipoServicio.DataSource = tiposDeServicios
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Function ValidoParentezcoEntrePadres(ByVal unPadre As CCaballo, ByVal unaMadre As CCaballo) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Checks run in a fixed order: both parents, then the date range, then the type. Each failure
    ''' shows a message and leaves the form open and unchanged. Only the Date parts are compared, so
    ''' a start and an end on the same day pass.
    ''' </summary>
    Private Sub btnIngresarServicio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIngresarServicio.Click

        ' Uses And rather than AndAlso, so both null checks run; neither can throw.
        If Not currentPadre Is Nothing And Not currentMadre Is Nothing Then
            If dtpFechaServicioINI.Value.Date <= dtpFechaServicioFIN.Value.Date Then
                If cbTipoServicio.SelectedValue <> -1 Then
                    Dim esNuevoServicio As Boolean = False
                    ' A new CServicio is created only when none was passed in, so editing
                    ' overwrites the same object.
                    If currentServicio Is Nothing Then 'NUEVO SERVICIO
                        currentServicio = New CServicio
                        esNuevoServicio = True
                    End If

                    currentServicio.FechaInicial = dtpFechaServicioINI.Value.Date
                    currentServicio.FechaFinal = dtpFechaServicioFIN.Value.Date
                    If cbTipoServicio.SelectedValue <> -1 Then currentServicio.Tipo = CType(cbTipoServicio.SelectedValue, Integer) Else currentServicio.Tipo = -1

                    ' The estimate is always the start date plus 340 days, the same offset shown
                    ' live in lblFechaEstimada. For example, a start on day 1 of a year gives day
                    ' 341.
                    currentServicio.FechaEstimParto = currentServicio.FechaInicial.AddDays(340)
                    ' Parent ids are taken at save time, so a parent changed after Load is the one
                    ' stored.
                    currentServicio.oidPadrillo = currentPadre.oidCaballo
                    currentServicio.oidYegua = currentMadre.oidCaballo
                    currentServicio.Descripcion = tbObservaciones.Text.Trim
                    If Not currentProducto Is Nothing Then
                        currentServicio.IdProducto = currentProducto.oidCaballo
                    Else
                        currentServicio.IdProducto = "Indefinido"
                    End If
                    ' When the box is unchecked, PreñezConfirmada is False and the confirmation
                    ' date is stored as Date.MinValue.Date instead of the picker value.
                    If CheckConfirmacion.Checked Then
                        currentServicio.PreñezConfirmada = True
                        currentServicio.FechaConfirmacionPreñez = dtpFechaConfirmacion.Value
                    Else
                        currentServicio.PreñezConfirmada = False
                        currentServicio.FechaConfirmacionPreñez = Date.MinValue.Date
                    End If
                    ' The service is saved before the mare is updated. If the mare's save fails,
                    ' the service is already stored.
                    currentServicio.CrearActualizarRegistro()
                    If CheckConfirmacion.Checked Then
                        ' Only sets EstaPreñada to True. Unchecking the box never clears a
                        ' pregnancy that was recorded earlier.
                        currentMadre.EstaPreñada = True
                        currentMadre.CrearActualizarRegistro()
                        Dim infoPre As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-PreñezConfirmada_"), String.Format(Traductor.GetTextFor("_intl_Serv_LaYeguaXXAhoraEstaPreñada_"), currentMadre.Nombre), InfoMessage.ImagenAMostrar.Information, False, True)
                    End If
                    ' The OK result tells the caller that a save happened. Every validation
                    ' failure skips this and leaves the dialog open.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                    Me.Dispose()
                Else
                    Dim ir As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-IngresoServicio_"), Traductor.GetTextFor("_intl_Serv_DebeSeleccionarUnTipoDeServicio_"), InfoMessage.ImagenAMostrar.Information, False, True)
                End If
            Else
                Dim iro As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-IngresoServicio_"), Traductor.GetTextFor("_intl_Serv_RangoDeFechasIncorrecto_"), InfoMessage.ImagenAMostrar.Information, False, True)
            End If
        Else
            Dim im As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-IngresoServicio_"), Traductor.GetTextFor("_intl_SeDebeSeleccionarYeguaPadrillo_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If


    End Sub

    Private Sub CargarDatosAsiento(ByVal esNuevoServicio As Boolean)

    End Sub

    ''' <summary>
    ''' Only males are offered. A cancelled dialog keeps the previous padrillo, and the picker is
    ''' disposed either way.
    ''' </summary>
    Private Sub btnSeleccionarPadrillo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeleccionarPadrillo.Click
        Dim filtro As New MGFiltro
        filtro.agregarCondicion("Sexo", MGFiltro.Operador.Igual, "Macho")
        Dim frmSeleccCaballo As New frmSeleccCaballo(filtro, True, "Macho")
        If frmSeleccCaballo.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            currentPadre = frmSeleccCaballo.Seleccionado
            lblPadrillo.Text = currentPadre.Nombre
        End If
        frmSeleccCaballo.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as the padrillo picker, filtered to females, and it updates currentMadre.
    ''' </summary>
    Private Sub btnSeleccionarYegua_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeleccionarYegua.Click
        Dim filtro As New MGFiltro
        filtro.agregarCondicion("Sexo", MGFiltro.Operador.Igual, "Hembra")
        Dim frmSeleccCaballo As New frmSeleccCaballo(filtro, True, "Hembra")
        If frmSeleccCaballo.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            currentMadre = frmSeleccCaballo.Seleccionado
            lblYegua.Text = currentMadre.Nombre
        End If
        frmSeleccCaballo.Dispose()
    End Sub

    ''' <summary>
    ''' Only the start date drives the estimate. Changing the end date leaves the label as it is.
    ''' </summary>
    Private Sub dtpFechaServicio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaServicioINI.ValueChanged
        lblFechaEstimada.Text = dtpFechaServicioINI.Value.AddDays(340).ToString(userConfigSettings.FormatoFecha)
    End Sub

    ''' <summary>
    ''' The confirmation panel follows the checkbox, so a confirmation date can only be edited while
    ''' the box is checked.
    ''' </summary>
    Private Sub CheckConfirmacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckConfirmacion.CheckedChanged
        If CheckConfirmacion.Checked Then
            pnlConfirmacion.Enabled = True
        Else
            pnlConfirmacion.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The quick-add dialog is opened in "Padre" mode. If nuevoPadre comes back null, the current
    ''' padrillo is kept.
    ''' </summary>
    Private Sub linkAgregarPadre_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAgregarPadre.LinkClicked
        Dim frmIngRap As New frmIngresoRapidoCaballos("Padre", "")
        frmIngRap.ShowDialog(Me)
        If Not frmIngRap.nuevoPadre Is Nothing Then
            currentPadre = frmIngRap.nuevoPadre
            lblPadrillo.Text = currentPadre.Nombre
        End If
        frmIngRap.Close()
        frmIngRap.Dispose()
    End Sub

    ''' <summary>
    ''' The mother side reads the same nuevoPadre field of the quick-add dialog, here opened in
    ''' "Madre" mode.
    ''' </summary>
    Private Sub linkAgregarMadre_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAgregarMadre.LinkClicked
        Dim frmIngRap As New frmIngresoRapidoCaballos("Madre", "")
        frmIngRap.ShowDialog(Me)
        If Not frmIngRap.nuevoPadre Is Nothing Then
            currentMadre = frmIngRap.nuevoPadre
            lblYegua.Text = currentMadre.Nombre
        End If
        frmIngRap.Close()
        frmIngRap.Dispose()
    End Sub

    ''' <summary>
    ''' Does nothing until both parents are set. The search is limited to horses whose oidPadre and
    ''' oidMadre match them. Changing a parent later does not clear a product chosen before.
    ''' </summary>
    Private Sub btnSeleccionarProducto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeleccionarProducto.Click
        If Not currentMadre Is Nothing And Not currentPadre Is Nothing Then
            Dim filtro As New MGFiltro
            filtro.agregarCondicion("oidPadre", MGFiltro.Operador.Igual, currentPadre.oidCaballo)
            filtro.agregarCondicion("oidMadre", MGFiltro.Operador.Igual, currentMadre.oidCaballo)
            Dim frmBuscar As New frmSeleccCaballo(filtro, False, "")
            If frmBuscar.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                currentProducto = frmBuscar.Seleccionado
                lblProducto.Text = currentProducto.Nombre
            End If
            frmBuscar.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' With the product cleared, the next save stores "Indefinido" as IdProducto.
    ''' </summary>
    Private Sub lnkQuitarProducto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkQuitarProducto.LinkClicked
        currentProducto = Nothing
        lblProducto.Text = ""
    End Sub
End Class
