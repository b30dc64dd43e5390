#Region " Option Statements "

Option Explicit On 
Option Strict On

#End Region

#Region " Imports "

Imports DorriNor.FormHelper.Media
Imports DorriNor.FormHelper.Dibujo
Imports DorriNor.FormHelper.Conversor
Imports DorriNor.FormHelper.Strings
Imports GalriRel
Imports CommonUI.Collections
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports CommonUI
Imports System.Xml

#End Region

Partial Public Class frmBuscador
    Inherits VentanaBase

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBuscador))
        Me.PictureBuscando = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ListaCaballos = New System.Windows.Forms.ListView
        Me.Nombre = New System.Windows.Forms.ColumnHeader
        Me.BU = New System.Windows.Forms.ColumnHeader
        Me.RP = New System.Windows.Forms.ColumnHeader
        Me.Nacimiento = New System.Windows.Forms.ColumnHeader
        Me.Pelo = New System.Windows.Forms.ColumnHeader
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuConfirmarPreñez = New System.Windows.Forms.MenuItem
        Me.mnuRegistroMerito = New System.Windows.Forms.MenuItem
        Me.mnuEliminarCaballo = New System.Windows.Forms.MenuItem
        Me.mnuExportarCaballo = New System.Windows.Forms.MenuItem
        Me.mnuEstadoActual = New System.Windows.Forms.MenuItem
        Me.mnuHermanos = New System.Windows.Forms.MenuItem
        Me.mnuCuentaDelCaballo = New System.Windows.Forms.MenuItem
        Me.mnuGruposDelCaballo = New System.Windows.Forms.MenuItem
        Me.mnuAdjuntos = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuSelectALL = New System.Windows.Forms.MenuItem
        Me.mnuSelectNONE = New System.Windows.Forms.MenuItem
        Me.mnuCopiar = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnTareas = New CommonUI.MGButton
        Me.btnReproduccion = New CommonUI.MGButton
        Me.btnHijos = New CommonUI.MGButton
        Me.btnArbolGenealogico = New CommonUI.MGButton
        Me.btnDatosCompletos = New CommonUI.MGButton
        Me.btnEliminar = New CommonUI.MGButton
        Me.btnModificar = New CommonUI.MGButton
        Me.btnLimpiarCampos = New CommonUI.MGButton
        Me.btnCancelarBusqueda = New CommonUI.MGButton
        Me.btnBuscar = New CommonUI.MGButton
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.XPanderList1 = New XPanderControl.XPanderList
        Me.XPCerrar = New XPanderControl.XPander
        Me.XPOtros = New XPanderControl.XPander
        Me.btnAdjuntos = New CommonUI.MGButton
        Me.btnCompetencias = New CommonUI.MGButton
        Me.btnAntecedentesSanit = New CommonUI.MGButton
        Me.XPImpresiones = New XPanderControl.XPander
        Me.btnImprimirCatalogos = New CommonUI.MGButton
        Me.btnListadoMasPadres = New CommonUI.MGButton
        Me.btnListado = New CommonUI.MGButton
        Me.XPGrupos = New XPanderControl.XPander
        Me.btnRegistrosMultiples = New CommonUI.MGButton
        Me.btnExportarImagenes = New CommonUI.MGButton
        Me.CheckAgregar = New System.Windows.Forms.CheckBox
        Me.btnExportarAArchivo = New CommonUI.MGButton
        Me.btnQuitarDeLista = New CommonUI.MGButton
        Me.XPPrincipal = New XPanderControl.XPander
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.MenuEx1 = New ControlVault.MenuSuite.MenuEx(Me.components)
        Me.ImgListMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.SkinMenuPainter1 = New ControlVault.MenuSuite.SkinMenuPainter(Me.components)
        Me.toolbarEstado = New CommonUI.MGButton
        Me.toolbarAlimentacion = New CommonUI.MGButton
        Me.toolbarSanidad = New CommonUI.MGButton
        Me.toolbarCuenta = New CommonUI.MGButton
        Me.toolbarCompetencias = New CommonUI.MGButton
        Me.toolbarImagenes = New CommonUI.MGButton
        Me.FBDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.MgPicture1 = New CommonUI.MGPicture
        Me.PanelContenedor = New System.Windows.Forms.Panel
        Me.panelGrilla = New System.Windows.Forms.Panel
        Me.panelFooter = New System.Windows.Forms.Panel
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.lblDescToolbar = New System.Windows.Forms.Label
        Me.pnlSelección = New CommonUI.MGRoundPanel
        Me.btnINVERT = New CommonUI.MGButton
        Me.btnSelectNONE = New CommonUI.MGButton
        Me.btnSelectALL = New CommonUI.MGButton
        Me.MgRoundPanel1 = New CommonUI.MGRoundPanel
        Me.toolbarAdjuntos = New CommonUI.MGButton
        Me.toolbarHerrajes = New CommonUI.MGButton
        Me.toolbarReproduccion = New CommonUI.MGButton
        Me.toolbarMedidas = New CommonUI.MGButton
        Me.panelBotonesBusqueda = New System.Windows.Forms.Panel
        Me.btnSwitch = New CommonUI.MGButton
        Me.panelOpcionesBusqueda = New System.Windows.Forms.Panel
        Me.MgOpcionesBusqueda1 = New DorriNor.MGOpcionesBusqueda
        Me.Panel2.SuspendLayout()
        Me.XPanderList1.SuspendLayout()
        Me.XPOtros.SuspendLayout()
        Me.XPImpresiones.SuspendLayout()
        Me.XPGrupos.SuspendLayout()
        Me.XPPrincipal.SuspendLayout()
        Me.PanelContenedor.SuspendLayout()
        Me.panelGrilla.SuspendLayout()
        Me.panelFooter.SuspendLayout()
        Me.pnlSelección.SuspendLayout()
        Me.MgRoundPanel1.SuspendLayout()
        Me.panelBotonesBusqueda.SuspendLayout()
        Me.panelOpcionesBusqueda.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBuscando
        '
        Me.PictureBuscando.BackColor = System.Drawing.Color.White
        Me.PictureBuscando.Image = CType(resources.GetObject("PictureBuscando.Image"), System.Drawing.Image)
        Me.PictureBuscando.Location = New System.Drawing.Point(260, 120)
        Me.PictureBuscando.Name = "PictureBuscando"
        Me.PictureBuscando.Size = New System.Drawing.Size(40, 40)
        Me.PictureBuscando.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBuscando.TabIndex = 4
        Me.PictureBuscando.TabStop = False
        Me.PictureBuscando.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Brown
        Me.Label7.Location = New System.Drawing.Point(24, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "0"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-1, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "#"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListaCaballos
        '
        Me.ListaCaballos.AccessibleDescription = "IntercalarComun"
        Me.ListaCaballos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaCaballos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Nombre, Me.BU, Me.RP, Me.Nacimiento, Me.Pelo})
        Me.ListaCaballos.ContextMenu = Me.ContextMenu1
        Me.ListaCaballos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListaCaballos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListaCaballos.FullRowSelect = True
        Me.ListaCaballos.GridLines = True
        Me.ListaCaballos.HideSelection = False
        Me.ListaCaballos.Location = New System.Drawing.Point(0, 0)
        Me.ListaCaballos.Name = "ListaCaballos"
        Me.ListaCaballos.Size = New System.Drawing.Size(585, 252)
        Me.ListaCaballos.SmallImageList = Me.ImageList1
        Me.ListaCaballos.TabIndex = 0
        Me.ListaCaballos.TabStop = False
        Me.ListaCaballos.View = System.Windows.Forms.View.Details
        '
        'Nombre
        '
        Me.Nombre.Text = "_intl_Column_Nombre_"
        Me.Nombre.Width = 206
        '
        'BU
        '
        Me.BU.Text = "_intl_Column_BU_"
        Me.BU.Width = 85
        '
        'RP
        '
        Me.RP.Text = "_intl_Column_RP_"
        Me.RP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RP.Width = 64
        '
        'Nacimiento
        '
        Me.Nacimiento.Text = "_intl_Column_Nacimiento_"
        Me.Nacimiento.Width = 84
        '
        'Pelo
        '
        Me.Pelo.Text = "_intl_Column_Pelo_"
        Me.Pelo.Width = 124
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuConfirmarPreñez, Me.mnuRegistroMerito, Me.mnuEliminarCaballo, Me.mnuExportarCaballo, Me.mnuEstadoActual, Me.mnuHermanos, Me.mnuCuentaDelCaballo, Me.mnuGruposDelCaballo, Me.mnuAdjuntos, Me.MenuItem6, Me.mnuSelectALL, Me.mnuSelectNONE, Me.mnuCopiar})
        '
        'mnuConfirmarPreñez
        '
        Me.MenuEx1.SetImageIndex(Me.mnuConfirmarPreñez, -1)
        Me.mnuConfirmarPreñez.Index = 0
        Me.mnuConfirmarPreñez.OwnerDraw = True
        Me.mnuConfirmarPreñez.Text = "Confirmar Preñez..."
        '
        'mnuRegistroMerito
        '
        Me.MenuEx1.SetImageIndex(Me.mnuRegistroMerito, -1)
        Me.mnuRegistroMerito.Index = 1
        Me.mnuRegistroMerito.OwnerDraw = True
        Me.mnuRegistroMerito.Text = "Registro de Merito..."
        '
        'mnuEliminarCaballo
        '
        Me.MenuEx1.SetImageIndex(Me.mnuEliminarCaballo, -1)
        Me.mnuEliminarCaballo.Index = 2
        Me.mnuEliminarCaballo.OwnerDraw = True
        Me.mnuEliminarCaballo.Text = "Eliminar Caballo"
        '
        'mnuExportarCaballo
        '
        Me.MenuEx1.SetImageIndex(Me.mnuExportarCaballo, -1)
        Me.mnuExportarCaballo.Index = 3
        Me.mnuExportarCaballo.OwnerDraw = True
        Me.mnuExportarCaballo.Text = "Exportar Caballo"
        '
        'mnuEstadoActual
        '
        Me.MenuEx1.SetImageIndex(Me.mnuEstadoActual, -1)
        Me.mnuEstadoActual.Index = 4
        Me.mnuEstadoActual.OwnerDraw = True
        Me.mnuEstadoActual.Text = "Estado Actual..."
        '
        'mnuHermanos
        '
        Me.MenuEx1.SetImageIndex(Me.mnuHermanos, -1)
        Me.mnuHermanos.Index = 5
        Me.mnuHermanos.OwnerDraw = True
        Me.mnuHermanos.Text = "Hermanos del Caballo..."
        '
        'mnuCuentaDelCaballo
        '
        Me.MenuEx1.SetImageIndex(Me.mnuCuentaDelCaballo, -1)
        Me.mnuCuentaDelCaballo.Index = 6
        Me.mnuCuentaDelCaballo.OwnerDraw = True
        Me.mnuCuentaDelCaballo.Text = "Cuenta del caballo..."
        '
        'mnuGruposDelCaballo
        '
        Me.MenuEx1.SetImageIndex(Me.mnuGruposDelCaballo, -1)
        Me.mnuGruposDelCaballo.Index = 7
        Me.mnuGruposDelCaballo.OwnerDraw = True
        Me.mnuGruposDelCaballo.Text = "Grupos del caballo..."
        '
        'mnuAdjuntos
        '
        Me.MenuEx1.SetImageIndex(Me.mnuAdjuntos, -1)
        Me.mnuAdjuntos.Index = 8
        Me.mnuAdjuntos.OwnerDraw = True
        Me.mnuAdjuntos.Text = "Adjuntos..."
        '
        'MenuItem6
        '
        Me.MenuEx1.SetImageIndex(Me.MenuItem6, -1)
        Me.MenuItem6.Index = 9
        Me.MenuItem6.OwnerDraw = True
        Me.MenuItem6.Text = "-"
        '
        'mnuSelectALL
        '
        Me.MenuEx1.SetImageIndex(Me.mnuSelectALL, 0)
        Me.mnuSelectALL.Index = 10
        Me.mnuSelectALL.OwnerDraw = True
        Me.mnuSelectALL.Text = "Seleccionar TODOS"
        '
        'mnuSelectNONE
        '
        Me.MenuEx1.SetImageIndex(Me.mnuSelectNONE, 1)
        Me.mnuSelectNONE.Index = 11
        Me.mnuSelectNONE.OwnerDraw = True
        Me.mnuSelectNONE.Text = "Seleccionar NINGUNO"
        '
        'mnuCopiar
        '
        Me.MenuEx1.SetImageIndex(Me.mnuCopiar, 2)
        Me.mnuCopiar.Index = 12
        Me.mnuCopiar.OwnerDraw = True
        Me.mnuCopiar.Text = "Copiar"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnTareas
        '
        Me.btnTareas.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTareas.ColorBorde = System.Drawing.Color.Black
        Me.btnTareas.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnTareas.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnTareas.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnTareas.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnTareas.ColorInicial = System.Drawing.Color.Peru
        Me.btnTareas.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnTareas.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnTareas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTareas.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnTareas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTareas.Location = New System.Drawing.Point(25, 31)
        Me.btnTareas.Name = "btnTareas"
        Me.btnTareas.Size = New System.Drawing.Size(158, 29)
        Me.btnTareas.TabIndex = 0
        Me.btnTareas.Text = "_intl_B_Tareas_"
        '
        'btnReproduccion
        '
        Me.btnReproduccion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnReproduccion.ColorBorde = System.Drawing.Color.Black
        Me.btnReproduccion.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnReproduccion.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnReproduccion.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnReproduccion.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnReproduccion.ColorInicial = System.Drawing.Color.Peru
        Me.btnReproduccion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnReproduccion.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnReproduccion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReproduccion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnReproduccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReproduccion.Location = New System.Drawing.Point(13, 147)
        Me.btnReproduccion.MargenIcono = 4
        Me.btnReproduccion.Name = "btnReproduccion"
        Me.btnReproduccion.Size = New System.Drawing.Size(183, 30)
        Me.btnReproduccion.TabIndex = 3
        Me.btnReproduccion.Text = "_intl_B_Reproduccion_"
        '
        'btnHijos
        '
        Me.btnHijos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnHijos.ColorBorde = System.Drawing.Color.Black
        Me.btnHijos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnHijos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnHijos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnHijos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnHijos.ColorInicial = System.Drawing.Color.Peru
        Me.btnHijos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnHijos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnHijos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHijos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnHijos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHijos.Location = New System.Drawing.Point(13, 112)
        Me.btnHijos.MargenIcono = 4
        Me.btnHijos.Name = "btnHijos"
        Me.btnHijos.Size = New System.Drawing.Size(183, 30)
        Me.btnHijos.TabIndex = 2
        Me.btnHijos.Text = "_intl_B_HijosDelCaballos_"
        '
        'btnArbolGenealogico
        '
        Me.btnArbolGenealogico.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnArbolGenealogico.ColorBorde = System.Drawing.Color.Black
        Me.btnArbolGenealogico.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnArbolGenealogico.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnArbolGenealogico.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnArbolGenealogico.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnArbolGenealogico.ColorInicial = System.Drawing.Color.Peru
        Me.btnArbolGenealogico.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnArbolGenealogico.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnArbolGenealogico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnArbolGenealogico.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnArbolGenealogico.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArbolGenealogico.Location = New System.Drawing.Point(13, 77)
        Me.btnArbolGenealogico.MargenIcono = 4
        Me.btnArbolGenealogico.Name = "btnArbolGenealogico"
        Me.btnArbolGenealogico.Size = New System.Drawing.Size(183, 30)
        Me.btnArbolGenealogico.TabIndex = 1
        Me.btnArbolGenealogico.Text = "_intl_B_ArbolGenealogico_"
        '
        'btnDatosCompletos
        '
        Me.btnDatosCompletos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDatosCompletos.ColorBorde = System.Drawing.Color.Black
        Me.btnDatosCompletos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnDatosCompletos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnDatosCompletos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnDatosCompletos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnDatosCompletos.ColorInicial = System.Drawing.Color.Peru
        Me.btnDatosCompletos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnDatosCompletos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnDatosCompletos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDatosCompletos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnDatosCompletos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDatosCompletos.Location = New System.Drawing.Point(13, 42)
        Me.btnDatosCompletos.MargenIcono = 4
        Me.btnDatosCompletos.Name = "btnDatosCompletos"
        Me.btnDatosCompletos.Size = New System.Drawing.Size(183, 30)
        Me.btnDatosCompletos.TabIndex = 0
        Me.btnDatosCompletos.Text = "_intl_B_DatosCompletos_"
        '
        'btnEliminar
        '
        Me.btnEliminar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminar.ColorBorde = System.Drawing.Color.Black
        Me.btnEliminar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnEliminar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnEliminar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnEliminar.ColorInicial = System.Drawing.Color.Peru
        Me.btnEliminar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEliminar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(13, 217)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(183, 30)
        Me.btnEliminar.TabIndex = 5
        Me.btnEliminar.Text = "_intl_B_EliminarCaballo_"
        '
        'btnModificar
        '
        Me.btnModificar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificar.ColorBorde = System.Drawing.Color.Black
        Me.btnModificar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnModificar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnModificar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnModificar.ColorInicial = System.Drawing.Color.Peru
        Me.btnModificar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnModificar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnModificar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Location = New System.Drawing.Point(13, 182)
        Me.btnModificar.MargenIcono = 6
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(183, 30)
        Me.btnModificar.TabIndex = 4
        Me.btnModificar.Text = "_intl_B_ModificarCaballo_"
        '
        'btnLimpiarCampos
        '
        Me.btnLimpiarCampos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnLimpiarCampos.ColorBorde = System.Drawing.Color.Black
        Me.btnLimpiarCampos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnLimpiarCampos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnLimpiarCampos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnLimpiarCampos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnLimpiarCampos.ColorInicial = System.Drawing.Color.Peru
        Me.btnLimpiarCampos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnLimpiarCampos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnLimpiarCampos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLimpiarCampos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnLimpiarCampos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimpiarCampos.ForeColor = System.Drawing.Color.Black
        Me.btnLimpiarCampos.Location = New System.Drawing.Point(72, 5)
        Me.btnLimpiarCampos.Name = "btnLimpiarCampos"
        Me.btnLimpiarCampos.Size = New System.Drawing.Size(77, 33)
        Me.btnLimpiarCampos.TabIndex = 1
        Me.btnLimpiarCampos.Text = "_intl_B_Limpiar_"
        '
        'btnCancelarBusqueda
        '
        Me.btnCancelarBusqueda.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancelarBusqueda.ColorBorde = System.Drawing.Color.Black
        Me.btnCancelarBusqueda.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCancelarBusqueda.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCancelarBusqueda.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCancelarBusqueda.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCancelarBusqueda.ColorInicial = System.Drawing.Color.Peru
        Me.btnCancelarBusqueda.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCancelarBusqueda.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCancelarBusqueda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelarBusqueda.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelarBusqueda.Enabled = False
        Me.btnCancelarBusqueda.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarBusqueda.IconoBoton = CType(resources.GetObject("btnCancelarBusqueda.IconoBoton"), System.Drawing.Image)
        Me.btnCancelarBusqueda.Location = New System.Drawing.Point(450, 5)
        Me.btnCancelarBusqueda.Name = "btnCancelarBusqueda"
        Me.btnCancelarBusqueda.Size = New System.Drawing.Size(111, 33)
        Me.btnCancelarBusqueda.TabIndex = 3
        Me.btnCancelarBusqueda.Text = "_intl_B_Detener_"
        '
        'btnBuscar
        '
        Me.btnBuscar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBuscar.ColorBorde = System.Drawing.Color.Black
        Me.btnBuscar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnBuscar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnBuscar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnBuscar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnBuscar.ColorInicial = System.Drawing.Color.Peru
        Me.btnBuscar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnBuscar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnBuscar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBuscar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.ForeColor = System.Drawing.Color.Black
        Me.btnBuscar.Location = New System.Drawing.Point(156, 5)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(288, 33)
        Me.btnBuscar.TabIndex = 2
        Me.btnBuscar.Text = "_intl_B_Buscar_"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xml"
        Me.SaveFileDialog1.Filter = "Archivos dorriNor|*.crioC|Todos los archivos|*.*"
        Me.SaveFileDialog1.InitialDirectory = "c:\"
        Me.SaveFileDialog1.Title = "Guardar caballos en archivo..."
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.XPanderList1)
        Me.Panel2.Location = New System.Drawing.Point(606, 189)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(211, 360)
        Me.Panel2.TabIndex = 9
        '
        'XPanderList1
        '
        Me.XPanderList1.AutoScroll = True
        Me.XPanderList1.BackColor = System.Drawing.Color.Transparent
        Me.XPanderList1.BackColorDark = System.Drawing.Color.Transparent
        Me.XPanderList1.BackColorLight = System.Drawing.Color.Transparent
        Me.XPanderList1.Controls.Add(Me.XPCerrar)
        Me.XPanderList1.Controls.Add(Me.XPOtros)
        Me.XPanderList1.Controls.Add(Me.XPImpresiones)
        Me.XPanderList1.Controls.Add(Me.XPGrupos)
        Me.XPanderList1.Controls.Add(Me.XPPrincipal)
        Me.XPanderList1.ForeColor = System.Drawing.Color.Transparent
        Me.XPanderList1.Location = New System.Drawing.Point(0, 0)
        Me.XPanderList1.Name = "XPanderList1"
        Me.XPanderList1.Size = New System.Drawing.Size(209, 1100)
        Me.XPanderList1.TabIndex = 0
        '
        'XPCerrar
        '
        Me.XPCerrar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XPCerrar.BackColor = System.Drawing.Color.Transparent
        Me.XPCerrar.BorderStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.XPCerrar.CanToggle = False
        Me.XPCerrar.CaptionCurveRadius = 0
        Me.XPCerrar.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPCerrar.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.[Default]
        Me.XPCerrar.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPCerrar.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPCerrar.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.FadeInDark
        Me.XPCerrar.CaptionText = "_intl_B_CerrarBuscador_"
        Me.XPCerrar.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.Center
        Me.XPCerrar.CaptionTextColor = System.Drawing.Color.Black
        Me.XPCerrar.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPCerrar.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.Bottom
        Me.XPCerrar.CollapsedHighlightImage = CType(resources.GetObject("XPCerrar.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPCerrar.CollapsedImage = CType(resources.GetObject("XPCerrar.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPCerrar.DockPadding.Top = 25
        Me.XPCerrar.ExpandedHighlightImage = CType(resources.GetObject("XPCerrar.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPCerrar.ExpandedImage = CType(resources.GetObject("XPCerrar.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPCerrar.ForeColor = System.Drawing.Color.Black
        Me.XPCerrar.ImageOffset = 0
        Me.XPCerrar.Location = New System.Drawing.Point(0, 1025)
        Me.XPCerrar.Name = "XPCerrar"
        Me.XPCerrar.PaneBottomRightColor = System.Drawing.Color.Silver
        Me.XPCerrar.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPCerrar.Size = New System.Drawing.Size(209, 30)
        Me.XPCerrar.TabIndex = 4
        Me.XPCerrar.Tag = 0
        Me.XPCerrar.TooltipText = Nothing
        '
        'XPOtros
        '
        Me.XPOtros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XPOtros.BackColor = System.Drawing.Color.Transparent
        Me.XPOtros.BorderStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.XPOtros.CaptionCurveRadius = 0
        Me.XPOtros.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPOtros.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.[Default]
        Me.XPOtros.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPOtros.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPOtros.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.FadeInDark
        Me.XPOtros.CaptionText = "_intl_B_Otros_"
        Me.XPOtros.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.Center
        Me.XPOtros.CaptionTextColor = System.Drawing.Color.Black
        Me.XPOtros.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPOtros.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.LeftRight
        Me.XPOtros.CollapsedHighlightImage = CType(resources.GetObject("XPOtros.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPOtros.CollapsedImage = CType(resources.GetObject("XPOtros.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPOtros.Controls.Add(Me.btnAdjuntos)
        Me.XPOtros.Controls.Add(Me.btnCompetencias)
        Me.XPOtros.Controls.Add(Me.btnAntecedentesSanit)
        Me.XPOtros.DockPadding.Top = 25
        Me.XPOtros.ExpandedHighlightImage = CType(resources.GetObject("XPOtros.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPOtros.ExpandedImage = CType(resources.GetObject("XPOtros.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPOtros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPOtros.ForeColor = System.Drawing.Color.Black
        Me.XPOtros.Location = New System.Drawing.Point(0, 770)
        Me.XPOtros.Name = "XPOtros"
        Me.XPOtros.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPOtros.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPOtros.PaneTopLeftColor = System.Drawing.Color.Linen
        Me.XPOtros.Size = New System.Drawing.Size(209, 255)
        Me.XPOtros.TabIndex = 3
        Me.XPOtros.Tag = 1
        Me.XPOtros.TooltipText = Nothing
        '
        'btnAdjuntos
        '
        Me.btnAdjuntos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAdjuntos.ColorBorde = System.Drawing.Color.Black
        Me.btnAdjuntos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAdjuntos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAdjuntos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAdjuntos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAdjuntos.ColorInicial = System.Drawing.Color.Peru
        Me.btnAdjuntos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAdjuntos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAdjuntos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdjuntos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAdjuntos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdjuntos.Location = New System.Drawing.Point(17, 116)
        Me.btnAdjuntos.Name = "btnAdjuntos"
        Me.btnAdjuntos.Size = New System.Drawing.Size(174, 31)
        Me.btnAdjuntos.TabIndex = 3
        Me.btnAdjuntos.Text = "_intl_B_Adjuntos_"
        '
        'btnCompetencias
        '
        Me.btnCompetencias.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCompetencias.ColorBorde = System.Drawing.Color.Black
        Me.btnCompetencias.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCompetencias.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCompetencias.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCompetencias.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCompetencias.ColorInicial = System.Drawing.Color.Peru
        Me.btnCompetencias.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCompetencias.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCompetencias.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCompetencias.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCompetencias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompetencias.Location = New System.Drawing.Point(17, 80)
        Me.btnCompetencias.Name = "btnCompetencias"
        Me.btnCompetencias.Size = New System.Drawing.Size(174, 31)
        Me.btnCompetencias.TabIndex = 2
        Me.btnCompetencias.Text = "_intl_B_Competencias_"
        '
        'btnAntecedentesSanit
        '
        Me.btnAntecedentesSanit.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAntecedentesSanit.ColorBorde = System.Drawing.Color.Black
        Me.btnAntecedentesSanit.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAntecedentesSanit.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAntecedentesSanit.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAntecedentesSanit.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAntecedentesSanit.ColorInicial = System.Drawing.Color.Peru
        Me.btnAntecedentesSanit.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAntecedentesSanit.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAntecedentesSanit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAntecedentesSanit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAntecedentesSanit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAntecedentesSanit.Location = New System.Drawing.Point(17, 44)
        Me.btnAntecedentesSanit.Name = "btnAntecedentesSanit"
        Me.btnAntecedentesSanit.Size = New System.Drawing.Size(174, 31)
        Me.btnAntecedentesSanit.TabIndex = 1
        Me.btnAntecedentesSanit.Text = "_intl_B_AntecedentesSanitarios_"
        '
        'XPImpresiones
        '
        Me.XPImpresiones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XPImpresiones.BackColor = System.Drawing.Color.Transparent
        Me.XPImpresiones.BorderStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.XPImpresiones.CaptionCurveRadius = 0
        Me.XPImpresiones.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPImpresiones.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.[Default]
        Me.XPImpresiones.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPImpresiones.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPImpresiones.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.FadeInDark
        Me.XPImpresiones.CaptionText = "_intl_B_Impresiones_"
        Me.XPImpresiones.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.Center
        Me.XPImpresiones.CaptionTextColor = System.Drawing.Color.Black
        Me.XPImpresiones.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPImpresiones.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.LeftRight
        Me.XPImpresiones.CollapsedHighlightImage = CType(resources.GetObject("XPImpresiones.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPImpresiones.CollapsedImage = CType(resources.GetObject("XPImpresiones.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPImpresiones.Controls.Add(Me.btnImprimirCatalogos)
        Me.XPImpresiones.Controls.Add(Me.btnListadoMasPadres)
        Me.XPImpresiones.Controls.Add(Me.btnListado)
        Me.XPImpresiones.DockPadding.Top = 25
        Me.XPImpresiones.ExpandedHighlightImage = CType(resources.GetObject("XPImpresiones.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPImpresiones.ExpandedImage = CType(resources.GetObject("XPImpresiones.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPImpresiones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPImpresiones.ForeColor = System.Drawing.Color.Black
        Me.XPImpresiones.Location = New System.Drawing.Point(0, 515)
        Me.XPImpresiones.Name = "XPImpresiones"
        Me.XPImpresiones.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPImpresiones.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPImpresiones.PaneTopLeftColor = System.Drawing.Color.Linen
        Me.XPImpresiones.Size = New System.Drawing.Size(209, 255)
        Me.XPImpresiones.TabIndex = 2
        Me.XPImpresiones.TabStop = False
        Me.XPImpresiones.Tag = 2
        Me.XPImpresiones.TooltipText = Nothing
        '
        'btnImprimirCatalogos
        '
        Me.btnImprimirCatalogos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImprimirCatalogos.ColorBorde = System.Drawing.Color.Black
        Me.btnImprimirCatalogos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnImprimirCatalogos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnImprimirCatalogos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnImprimirCatalogos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnImprimirCatalogos.ColorInicial = System.Drawing.Color.Peru
        Me.btnImprimirCatalogos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnImprimirCatalogos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnImprimirCatalogos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirCatalogos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnImprimirCatalogos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirCatalogos.Location = New System.Drawing.Point(25, 127)
        Me.btnImprimirCatalogos.Name = "btnImprimirCatalogos"
        Me.btnImprimirCatalogos.Size = New System.Drawing.Size(158, 32)
        Me.btnImprimirCatalogos.TabIndex = 2
        Me.btnImprimirCatalogos.Text = "_intl_B_Catalogos_"
        '
        'btnListadoMasPadres
        '
        Me.btnListadoMasPadres.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnListadoMasPadres.ColorBorde = System.Drawing.Color.Black
        Me.btnListadoMasPadres.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnListadoMasPadres.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnListadoMasPadres.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnListadoMasPadres.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnListadoMasPadres.ColorInicial = System.Drawing.Color.Peru
        Me.btnListadoMasPadres.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnListadoMasPadres.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnListadoMasPadres.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnListadoMasPadres.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnListadoMasPadres.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListadoMasPadres.Location = New System.Drawing.Point(25, 82)
        Me.btnListadoMasPadres.Name = "btnListadoMasPadres"
        Me.btnListadoMasPadres.Size = New System.Drawing.Size(158, 32)
        Me.btnListadoMasPadres.TabIndex = 1
        Me.btnListadoMasPadres.Text = "_intl_B_Listado+padres_"
        '
        'btnListado
        '
        Me.btnListado.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnListado.ColorBorde = System.Drawing.Color.Black
        Me.btnListado.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnListado.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnListado.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnListado.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnListado.ColorInicial = System.Drawing.Color.Peru
        Me.btnListado.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnListado.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnListado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnListado.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnListado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListado.Location = New System.Drawing.Point(25, 37)
        Me.btnListado.Name = "btnListado"
        Me.btnListado.Size = New System.Drawing.Size(158, 32)
        Me.btnListado.TabIndex = 0
        Me.btnListado.Text = "_intl_B_Listado_"
        '
        'XPGrupos
        '
        Me.XPGrupos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XPGrupos.BackColor = System.Drawing.Color.Transparent
        Me.XPGrupos.BorderStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.XPGrupos.CaptionCurveRadius = 0
        Me.XPGrupos.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPGrupos.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.[Default]
        Me.XPGrupos.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPGrupos.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPGrupos.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.FadeInDark
        Me.XPGrupos.CaptionText = "_intl_B_AccionesGrupales_"
        Me.XPGrupos.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.Center
        Me.XPGrupos.CaptionTextColor = System.Drawing.Color.Black
        Me.XPGrupos.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPGrupos.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.LeftRight
        Me.XPGrupos.CollapsedHighlightImage = CType(resources.GetObject("XPGrupos.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPGrupos.CollapsedImage = CType(resources.GetObject("XPGrupos.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPGrupos.Controls.Add(Me.btnRegistrosMultiples)
        Me.XPGrupos.Controls.Add(Me.btnExportarImagenes)
        Me.XPGrupos.Controls.Add(Me.CheckAgregar)
        Me.XPGrupos.Controls.Add(Me.btnExportarAArchivo)
        Me.XPGrupos.Controls.Add(Me.btnQuitarDeLista)
        Me.XPGrupos.Controls.Add(Me.btnTareas)
        Me.XPGrupos.DockPadding.Top = 25
        Me.XPGrupos.ExpandedHighlightImage = CType(resources.GetObject("XPGrupos.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPGrupos.ExpandedImage = CType(resources.GetObject("XPGrupos.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPGrupos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPGrupos.ForeColor = System.Drawing.Color.Black
        Me.XPGrupos.Location = New System.Drawing.Point(0, 260)
        Me.XPGrupos.Name = "XPGrupos"
        Me.XPGrupos.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPGrupos.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPGrupos.PaneTopLeftColor = System.Drawing.Color.Linen
        Me.XPGrupos.Size = New System.Drawing.Size(209, 255)
        Me.XPGrupos.TabIndex = 1
        Me.XPGrupos.TabStop = False
        Me.XPGrupos.Tag = 3
        Me.XPGrupos.TooltipText = Nothing
        '
        'btnRegistrosMultiples
        '
        Me.btnRegistrosMultiples.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnRegistrosMultiples.ColorBorde = System.Drawing.Color.Black
        Me.btnRegistrosMultiples.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnRegistrosMultiples.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnRegistrosMultiples.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnRegistrosMultiples.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnRegistrosMultiples.ColorInicial = System.Drawing.Color.Peru
        Me.btnRegistrosMultiples.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnRegistrosMultiples.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnRegistrosMultiples.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegistrosMultiples.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRegistrosMultiples.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistrosMultiples.Location = New System.Drawing.Point(25, 164)
        Me.btnRegistrosMultiples.Name = "btnRegistrosMultiples"
        Me.btnRegistrosMultiples.Size = New System.Drawing.Size(158, 29)
        Me.btnRegistrosMultiples.TabIndex = 4
        Me.btnRegistrosMultiples.Text = "_intl_B_RegistrosMultiples_"
        '
        'btnExportarImagenes
        '
        Me.btnExportarImagenes.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnExportarImagenes.ColorBorde = System.Drawing.Color.Black
        Me.btnExportarImagenes.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnExportarImagenes.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnExportarImagenes.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnExportarImagenes.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnExportarImagenes.ColorInicial = System.Drawing.Color.Peru
        Me.btnExportarImagenes.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnExportarImagenes.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnExportarImagenes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExportarImagenes.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnExportarImagenes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarImagenes.Location = New System.Drawing.Point(25, 130)
        Me.btnExportarImagenes.Name = "btnExportarImagenes"
        Me.btnExportarImagenes.Size = New System.Drawing.Size(158, 29)
        Me.btnExportarImagenes.TabIndex = 3
        Me.btnExportarImagenes.Text = "_intl_B_EXPORTARcomoImagen_"
        '
        'CheckAgregar
        '
        Me.CheckAgregar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAgregar.Location = New System.Drawing.Point(11, 201)
        Me.CheckAgregar.Name = "CheckAgregar"
        Me.CheckAgregar.Size = New System.Drawing.Size(186, 48)
        Me.CheckAgregar.TabIndex = 5
        Me.CheckAgregar.Text = "_intl_B_MantenerCaballosSeleccionados_"
        Me.CheckAgregar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExportarAArchivo
        '
        Me.btnExportarAArchivo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnExportarAArchivo.ColorBorde = System.Drawing.Color.Black
        Me.btnExportarAArchivo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnExportarAArchivo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnExportarAArchivo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnExportarAArchivo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnExportarAArchivo.ColorInicial = System.Drawing.Color.Peru
        Me.btnExportarAArchivo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnExportarAArchivo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnExportarAArchivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExportarAArchivo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnExportarAArchivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarAArchivo.Location = New System.Drawing.Point(25, 97)
        Me.btnExportarAArchivo.Name = "btnExportarAArchivo"
        Me.btnExportarAArchivo.Size = New System.Drawing.Size(158, 29)
        Me.btnExportarAArchivo.TabIndex = 2
        Me.btnExportarAArchivo.Text = "_intl_B_EXPORTARaunarchivo_"
        '
        'btnQuitarDeLista
        '
        Me.btnQuitarDeLista.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnQuitarDeLista.ColorBorde = System.Drawing.Color.Black
        Me.btnQuitarDeLista.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnQuitarDeLista.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnQuitarDeLista.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnQuitarDeLista.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnQuitarDeLista.ColorInicial = System.Drawing.Color.Peru
        Me.btnQuitarDeLista.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnQuitarDeLista.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnQuitarDeLista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuitarDeLista.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnQuitarDeLista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarDeLista.Location = New System.Drawing.Point(25, 64)
        Me.btnQuitarDeLista.Name = "btnQuitarDeLista"
        Me.btnQuitarDeLista.Size = New System.Drawing.Size(158, 29)
        Me.btnQuitarDeLista.TabIndex = 1
        Me.btnQuitarDeLista.Text = "_intl_B_QuitarDeLaLista_"
        '
        'XPPrincipal
        '
        Me.XPPrincipal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XPPrincipal.BackColor = System.Drawing.Color.Transparent
        Me.XPPrincipal.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.XPPrincipal.CanToggle = False
        Me.XPPrincipal.CaptionCurveRadius = 15
        Me.XPPrincipal.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPPrincipal.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.[Default]
        Me.XPPrincipal.CaptionHeight = 30
        Me.XPPrincipal.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPPrincipal.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPPrincipal.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.FadeInDark
        Me.XPPrincipal.CaptionText = "_intl_B_Principal_"
        Me.XPPrincipal.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.Center
        Me.XPPrincipal.CaptionTextColor = System.Drawing.Color.Black
        Me.XPPrincipal.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPPrincipal.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.LeftRight
        Me.XPPrincipal.CollapsedHighlightImage = CType(resources.GetObject("XPPrincipal.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPPrincipal.CollapsedImage = CType(resources.GetObject("XPPrincipal.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPPrincipal.Controls.Add(Me.btnDatosCompletos)
        Me.XPPrincipal.Controls.Add(Me.btnArbolGenealogico)
        Me.XPPrincipal.Controls.Add(Me.btnHijos)
        Me.XPPrincipal.Controls.Add(Me.btnReproduccion)
        Me.XPPrincipal.Controls.Add(Me.btnModificar)
        Me.XPPrincipal.Controls.Add(Me.btnEliminar)
        Me.XPPrincipal.DockPadding.Top = 30
        Me.XPPrincipal.ExpandedHighlightImage = CType(resources.GetObject("XPPrincipal.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPPrincipal.ExpandedImage = CType(resources.GetObject("XPPrincipal.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPPrincipal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPPrincipal.ForeColor = System.Drawing.Color.Black
        Me.XPPrincipal.ImageOffset = 0
        Me.XPPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.XPPrincipal.Name = "XPPrincipal"
        Me.XPPrincipal.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPPrincipal.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPPrincipal.PaneTopLeftColor = System.Drawing.Color.Linen
        Me.XPPrincipal.Size = New System.Drawing.Size(209, 260)
        Me.XPPrincipal.TabIndex = 0
        Me.XPPrincipal.TabStop = False
        Me.XPPrincipal.Tag = 4
        Me.XPPrincipal.TooltipText = Nothing
        '
        'MenuEx1
        '
        Me.MenuEx1.ImageList = Me.ImgListMenu
        Me.MenuEx1.MenuPainter = Me.SkinMenuPainter1
        '
        'ImgListMenu
        '
        Me.ImgListMenu.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImgListMenu.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImgListMenu.ImageStream = CType(resources.GetObject("ImgListMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgListMenu.TransparentColor = System.Drawing.Color.Transparent
        '
        'SkinMenuPainter1
        '
        Me.SkinMenuPainter1.Skin = ControlVault.MenuSuite.Skin.XP
        '
        'toolbarEstado
        '
        Me.toolbarEstado.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.toolbarEstado.ColorBorde = System.Drawing.Color.Transparent
        Me.toolbarEstado.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.toolbarEstado.ColorFinal = System.Drawing.Color.Transparent
        Me.toolbarEstado.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.toolbarEstado.ColorFinalOver = System.Drawing.Color.Transparent
        Me.toolbarEstado.ColorInicial = System.Drawing.Color.Transparent
        Me.toolbarEstado.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.toolbarEstado.ColorInicialOver = System.Drawing.Color.Transparent
        Me.toolbarEstado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toolbarEstado.DialogResult = System.Windows.Forms.DialogResult.None
        Me.toolbarEstado.Location = New System.Drawing.Point(152, 2)
        Me.toolbarEstado.MargenIcono = 0
        Me.toolbarEstado.Name = "toolbarEstado"
        Me.toolbarEstado.Size = New System.Drawing.Size(27, 27)
        Me.toolbarEstado.TabIndex = 6
        Me.toolbarEstado.TabStop = False
        Me.toolbarEstado.Text = "1"
        '
        'toolbarAlimentacion
        '
        Me.toolbarAlimentacion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.toolbarAlimentacion.ColorBorde = System.Drawing.Color.Transparent
        Me.toolbarAlimentacion.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.toolbarAlimentacion.ColorFinal = System.Drawing.Color.Transparent
        Me.toolbarAlimentacion.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.toolbarAlimentacion.ColorFinalOver = System.Drawing.Color.Transparent
        Me.toolbarAlimentacion.ColorInicial = System.Drawing.Color.Transparent
        Me.toolbarAlimentacion.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.toolbarAlimentacion.ColorInicialOver = System.Drawing.Color.Transparent
        Me.toolbarAlimentacion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toolbarAlimentacion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.toolbarAlimentacion.Location = New System.Drawing.Point(122, 2)
        Me.toolbarAlimentacion.MargenIcono = 0
        Me.toolbarAlimentacion.Name = "toolbarAlimentacion"
        Me.toolbarAlimentacion.Size = New System.Drawing.Size(27, 27)
        Me.toolbarAlimentacion.TabIndex = 5
        Me.toolbarAlimentacion.TabStop = False
        Me.toolbarAlimentacion.Text = "1"
        '
        'toolbarSanidad
        '
        Me.toolbarSanidad.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.toolbarSanidad.ColorBorde = System.Drawing.Color.Transparent
        Me.toolbarSanidad.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.toolbarSanidad.ColorFinal = System.Drawing.Color.Transparent
        Me.toolbarSanidad.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.toolbarSanidad.ColorFinalOver = System.Drawing.Color.Transparent
        Me.toolbarSanidad.ColorInicial = System.Drawing.Color.Transparent
        Me.toolbarSanidad.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.toolbarSanidad.ColorInicialOver = System.Drawing.Color.Transparent
        Me.toolbarSanidad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toolbarSanidad.DialogResult = System.Windows.Forms.DialogResult.None
        Me.toolbarSanidad.Location = New System.Drawing.Point(92, 2)
        Me.toolbarSanidad.MargenIcono = 0
        Me.toolbarSanidad.Name = "toolbarSanidad"
        Me.toolbarSanidad.Size = New System.Drawing.Size(27, 27)
        Me.toolbarSanidad.TabIndex = 4
        Me.toolbarSanidad.TabStop = False
        Me.toolbarSanidad.Text = "1"
        '
        'toolbarCuenta
        '
        Me.toolbarCuenta.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.toolbarCuenta.ColorBorde = System.Drawing.Color.Transparent
        Me.toolbarCuenta.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.toolbarCuenta.ColorFinal = System.Drawing.Color.Transparent
        Me.toolbarCuenta.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.toolbarCuenta.ColorFinalOver = System.Drawing.Color.Transparent
        Me.toolbarCuenta.ColorInicial = System.Drawing.Color.Transparent
        Me.toolbarCuenta.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.toolbarCuenta.ColorInicialOver = System.Drawing.Color.Transparent
        Me.toolbarCuenta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toolbarCuenta.DialogResult = System.Windows.Forms.DialogResult.None
        Me.toolbarCuenta.Location = New System.Drawing.Point(62, 2)
        Me.toolbarCuenta.MargenIcono = 0
        Me.toolbarCuenta.Name = "toolbarCuenta"
        Me.toolbarCuenta.Size = New System.Drawing.Size(27, 27)
        Me.toolbarCuenta.TabIndex = 3
        Me.toolbarCuenta.TabStop = False
        Me.toolbarCuenta.Text = "1"
        '
        'toolbarCompetencias
        '
        Me.toolbarCompetencias.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.toolbarCompetencias.ColorBorde = System.Drawing.Color.Transparent
        Me.toolbarCompetencias.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.toolbarCompetencias.ColorFinal = System.Drawing.Color.Transparent
        Me.toolbarCompetencias.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.toolbarCompetencias.ColorFinalOver = System.Drawing.Color.Transparent
        Me.toolbarCompetencias.ColorInicial = System.Drawing.Color.Transparent
        Me.toolbarCompetencias.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.toolbarCompetencias.ColorInicialOver = System.Drawing.Color.Transparent
        Me.toolbarCompetencias.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toolbarCompetencias.DialogResult = System.Windows.Forms.DialogResult.None
        Me.toolbarCompetencias.Location = New System.Drawing.Point(32, 2)
        Me.toolbarCompetencias.MargenIcono = 0
        Me.toolbarCompetencias.Name = "toolbarCompetencias"
        Me.toolbarCompetencias.Size = New System.Drawing.Size(27, 27)
        Me.toolbarCompetencias.TabIndex = 2
        Me.toolbarCompetencias.TabStop = False
        Me.toolbarCompetencias.Text = "1"
        '
        'toolbarImagenes
        '
        Me.toolbarImagenes.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.toolbarImagenes.ColorBorde = System.Drawing.Color.Transparent
        Me.toolbarImagenes.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.toolbarImagenes.ColorFinal = System.Drawing.Color.Transparent
        Me.toolbarImagenes.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.toolbarImagenes.ColorFinalOver = System.Drawing.Color.Transparent
        Me.toolbarImagenes.ColorInicial = System.Drawing.Color.Transparent
        Me.toolbarImagenes.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.toolbarImagenes.ColorInicialOver = System.Drawing.Color.Transparent
        Me.toolbarImagenes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toolbarImagenes.DialogResult = System.Windows.Forms.DialogResult.None
        Me.toolbarImagenes.Location = New System.Drawing.Point(2, 2)
        Me.toolbarImagenes.MargenIcono = 0
        Me.toolbarImagenes.Name = "toolbarImagenes"
        Me.toolbarImagenes.Size = New System.Drawing.Size(27, 27)
        Me.toolbarImagenes.TabIndex = 1
        Me.toolbarImagenes.TabStop = False
        Me.toolbarImagenes.Text = "1"
        '
        'MgPicture1
        '
        Me.MgPicture1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgPicture1.BackColor = System.Drawing.Color.Brown
        Me.MgPicture1.Imagen = Nothing
        Me.MgPicture1.Location = New System.Drawing.Point(603, 6)
        Me.MgPicture1.Name = "MgPicture1"
        Me.MgPicture1.Size = New System.Drawing.Size(214, 171)
        Me.MgPicture1.TabIndex = 17
        '
        'PanelContenedor
        '
        Me.PanelContenedor.BackColor = System.Drawing.Color.Transparent
        Me.PanelContenedor.Controls.Add(Me.panelGrilla)
        Me.PanelContenedor.Controls.Add(Me.panelBotonesBusqueda)
        Me.PanelContenedor.Controls.Add(Me.panelOpcionesBusqueda)
        Me.PanelContenedor.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelContenedor.DockPadding.Left = 5
        Me.PanelContenedor.DockPadding.Right = 5
        Me.PanelContenedor.DockPadding.Top = 5
        Me.PanelContenedor.Location = New System.Drawing.Point(0, 0)
        Me.PanelContenedor.Name = "PanelContenedor"
        Me.PanelContenedor.Size = New System.Drawing.Size(595, 552)
        Me.PanelContenedor.TabIndex = 0
        '
        'panelGrilla
        '
        Me.panelGrilla.Controls.Add(Me.PictureBuscando)
        Me.panelGrilla.Controls.Add(Me.ListaCaballos)
        Me.panelGrilla.Controls.Add(Me.panelFooter)
        Me.panelGrilla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGrilla.Location = New System.Drawing.Point(5, 251)
        Me.panelGrilla.Name = "panelGrilla"
        Me.panelGrilla.Size = New System.Drawing.Size(585, 301)
        Me.panelGrilla.TabIndex = 3
        '
        'panelFooter
        '
        Me.panelFooter.BackColor = System.Drawing.Color.Transparent
        Me.panelFooter.Controls.Add(Me.MgSeparador1)
        Me.panelFooter.Controls.Add(Me.lblDescToolbar)
        Me.panelFooter.Controls.Add(Me.pnlSelección)
        Me.panelFooter.Controls.Add(Me.MgRoundPanel1)
        Me.panelFooter.Controls.Add(Me.toolbarAdjuntos)
        Me.panelFooter.Controls.Add(Me.toolbarHerrajes)
        Me.panelFooter.Controls.Add(Me.toolbarReproduccion)
        Me.panelFooter.Controls.Add(Me.toolbarMedidas)
        Me.panelFooter.Controls.Add(Me.toolbarSanidad)
        Me.panelFooter.Controls.Add(Me.toolbarCuenta)
        Me.panelFooter.Controls.Add(Me.toolbarCompetencias)
        Me.panelFooter.Controls.Add(Me.toolbarImagenes)
        Me.panelFooter.Controls.Add(Me.toolbarAlimentacion)
        Me.panelFooter.Controls.Add(Me.toolbarEstado)
        Me.panelFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelFooter.DockPadding.Bottom = 1
        Me.panelFooter.DockPadding.Left = 1
        Me.panelFooter.DockPadding.Right = 1
        Me.panelFooter.Location = New System.Drawing.Point(0, 252)
        Me.panelFooter.Name = "panelFooter"
        Me.panelFooter.Size = New System.Drawing.Size(585, 49)
        Me.panelFooter.TabIndex = 1
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(-3, 30)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(351, 3)
        Me.MgSeparador1.TabIndex = 16
        '
        'lblDescToolbar
        '
        Me.lblDescToolbar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDescToolbar.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescToolbar.Location = New System.Drawing.Point(1, 34)
        Me.lblDescToolbar.Name = "lblDescToolbar"
        Me.lblDescToolbar.Size = New System.Drawing.Size(375, 14)
        Me.lblDescToolbar.TabIndex = 15
        Me.lblDescToolbar.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pnlSelección
        '
        Me.pnlSelección.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSelección.BackColor = System.Drawing.Color.White
        Me.pnlSelección.BorderRadius = 15
        Me.pnlSelección.Controls.Add(Me.btnINVERT)
        Me.pnlSelección.Controls.Add(Me.btnSelectNONE)
        Me.pnlSelección.Controls.Add(Me.btnSelectALL)
        Me.pnlSelección.Location = New System.Drawing.Point(377, 2)
        Me.pnlSelección.Name = "pnlSelección"
        Me.pnlSelección.Size = New System.Drawing.Size(119, 31)
        Me.pnlSelección.TabIndex = 14
        '
        'btnINVERT
        '
        Me.btnINVERT.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnINVERT.ColorBorde = System.Drawing.Color.Black
        Me.btnINVERT.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnINVERT.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnINVERT.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnINVERT.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnINVERT.ColorInicial = System.Drawing.Color.Peru
        Me.btnINVERT.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnINVERT.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnINVERT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnINVERT.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnINVERT.IconoBoton = CType(resources.GetObject("btnINVERT.IconoBoton"), System.Drawing.Image)
        Me.btnINVERT.Location = New System.Drawing.Point(47, 4)
        Me.btnINVERT.MargenIcono = 3
        Me.btnINVERT.Name = "btnINVERT"
        Me.btnINVERT.Size = New System.Drawing.Size(24, 24)
        Me.btnINVERT.TabIndex = 40
        Me.btnINVERT.Text = Nothing
        '
        'btnSelectNONE
        '
        Me.btnSelectNONE.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSelectNONE.ColorBorde = System.Drawing.Color.Black
        Me.btnSelectNONE.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSelectNONE.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSelectNONE.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSelectNONE.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSelectNONE.ColorInicial = System.Drawing.Color.Peru
        Me.btnSelectNONE.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSelectNONE.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSelectNONE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectNONE.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSelectNONE.IconoBoton = CType(resources.GetObject("btnSelectNONE.IconoBoton"), System.Drawing.Image)
        Me.btnSelectNONE.Location = New System.Drawing.Point(80, 4)
        Me.btnSelectNONE.MargenIcono = 3
        Me.btnSelectNONE.Name = "btnSelectNONE"
        Me.btnSelectNONE.Size = New System.Drawing.Size(24, 24)
        Me.btnSelectNONE.TabIndex = 39
        Me.btnSelectNONE.Text = Nothing
        '
        'btnSelectALL
        '
        Me.btnSelectALL.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSelectALL.ColorBorde = System.Drawing.Color.Black
        Me.btnSelectALL.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSelectALL.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSelectALL.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSelectALL.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSelectALL.ColorInicial = System.Drawing.Color.Peru
        Me.btnSelectALL.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSelectALL.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSelectALL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectALL.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSelectALL.IconoBoton = CType(resources.GetObject("btnSelectALL.IconoBoton"), System.Drawing.Image)
        Me.btnSelectALL.Location = New System.Drawing.Point(14, 4)
        Me.btnSelectALL.MargenIcono = 3
        Me.btnSelectALL.Name = "btnSelectALL"
        Me.btnSelectALL.Size = New System.Drawing.Size(24, 24)
        Me.btnSelectALL.TabIndex = 38
        Me.btnSelectALL.Text = Nothing
        '
        'MgRoundPanel1
        '
        Me.MgRoundPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgRoundPanel1.BackColor = System.Drawing.Color.White
        Me.MgRoundPanel1.BorderRadius = 15
        Me.MgRoundPanel1.Controls.Add(Me.Label7)
        Me.MgRoundPanel1.Controls.Add(Me.Label5)
        Me.MgRoundPanel1.Location = New System.Drawing.Point(503, 2)
        Me.MgRoundPanel1.Name = "MgRoundPanel1"
        Me.MgRoundPanel1.Size = New System.Drawing.Size(80, 31)
        Me.MgRoundPanel1.TabIndex = 13
        '
        'toolbarAdjuntos
        '
        Me.toolbarAdjuntos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.toolbarAdjuntos.ColorBorde = System.Drawing.Color.Transparent
        Me.toolbarAdjuntos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.toolbarAdjuntos.ColorFinal = System.Drawing.Color.Transparent
        Me.toolbarAdjuntos.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.toolbarAdjuntos.ColorFinalOver = System.Drawing.Color.Transparent
        Me.toolbarAdjuntos.ColorInicial = System.Drawing.Color.Transparent
        Me.toolbarAdjuntos.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.toolbarAdjuntos.ColorInicialOver = System.Drawing.Color.Transparent
        Me.toolbarAdjuntos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toolbarAdjuntos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.toolbarAdjuntos.Location = New System.Drawing.Point(272, 2)
        Me.toolbarAdjuntos.MargenIcono = 0
        Me.toolbarAdjuntos.Name = "toolbarAdjuntos"
        Me.toolbarAdjuntos.Size = New System.Drawing.Size(27, 27)
        Me.toolbarAdjuntos.TabIndex = 12
        Me.toolbarAdjuntos.TabStop = False
        Me.toolbarAdjuntos.Text = "1"
        '
        'toolbarHerrajes
        '
        Me.toolbarHerrajes.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.toolbarHerrajes.ColorBorde = System.Drawing.Color.Transparent
        Me.toolbarHerrajes.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.toolbarHerrajes.ColorFinal = System.Drawing.Color.Transparent
        Me.toolbarHerrajes.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.toolbarHerrajes.ColorFinalOver = System.Drawing.Color.Transparent
        Me.toolbarHerrajes.ColorInicial = System.Drawing.Color.Transparent
        Me.toolbarHerrajes.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.toolbarHerrajes.ColorInicialOver = System.Drawing.Color.Transparent
        Me.toolbarHerrajes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toolbarHerrajes.DialogResult = System.Windows.Forms.DialogResult.None
        Me.toolbarHerrajes.Location = New System.Drawing.Point(242, 2)
        Me.toolbarHerrajes.MargenIcono = 0
        Me.toolbarHerrajes.Name = "toolbarHerrajes"
        Me.toolbarHerrajes.Size = New System.Drawing.Size(27, 27)
        Me.toolbarHerrajes.TabIndex = 11
        Me.toolbarHerrajes.TabStop = False
        Me.toolbarHerrajes.Text = "1"
        '
        'toolbarReproduccion
        '
        Me.toolbarReproduccion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.toolbarReproduccion.ColorBorde = System.Drawing.Color.Transparent
        Me.toolbarReproduccion.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.toolbarReproduccion.ColorFinal = System.Drawing.Color.Transparent
        Me.toolbarReproduccion.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.toolbarReproduccion.ColorFinalOver = System.Drawing.Color.Transparent
        Me.toolbarReproduccion.ColorInicial = System.Drawing.Color.Transparent
        Me.toolbarReproduccion.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.toolbarReproduccion.ColorInicialOver = System.Drawing.Color.Transparent
        Me.toolbarReproduccion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toolbarReproduccion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.toolbarReproduccion.Location = New System.Drawing.Point(212, 2)
        Me.toolbarReproduccion.MargenIcono = 0
        Me.toolbarReproduccion.Name = "toolbarReproduccion"
        Me.toolbarReproduccion.Size = New System.Drawing.Size(27, 27)
        Me.toolbarReproduccion.TabIndex = 10
        Me.toolbarReproduccion.TabStop = False
        Me.toolbarReproduccion.Text = "1"
        '
        'toolbarMedidas
        '
        Me.toolbarMedidas.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.toolbarMedidas.ColorBorde = System.Drawing.Color.Transparent
        Me.toolbarMedidas.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.toolbarMedidas.ColorFinal = System.Drawing.Color.Transparent
        Me.toolbarMedidas.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.toolbarMedidas.ColorFinalOver = System.Drawing.Color.Transparent
        Me.toolbarMedidas.ColorInicial = System.Drawing.Color.Transparent
        Me.toolbarMedidas.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.toolbarMedidas.ColorInicialOver = System.Drawing.Color.Transparent
        Me.toolbarMedidas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.toolbarMedidas.DialogResult = System.Windows.Forms.DialogResult.None
        Me.toolbarMedidas.Location = New System.Drawing.Point(182, 2)
        Me.toolbarMedidas.MargenIcono = 0
        Me.toolbarMedidas.Name = "toolbarMedidas"
        Me.toolbarMedidas.Size = New System.Drawing.Size(27, 27)
        Me.toolbarMedidas.TabIndex = 9
        Me.toolbarMedidas.TabStop = False
        Me.toolbarMedidas.Text = "1"
        '
        'panelBotonesBusqueda
        '
        Me.panelBotonesBusqueda.BackColor = System.Drawing.Color.Transparent
        Me.panelBotonesBusqueda.Controls.Add(Me.btnSwitch)
        Me.panelBotonesBusqueda.Controls.Add(Me.btnLimpiarCampos)
        Me.panelBotonesBusqueda.Controls.Add(Me.btnCancelarBusqueda)
        Me.panelBotonesBusqueda.Controls.Add(Me.btnBuscar)
        Me.panelBotonesBusqueda.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelBotonesBusqueda.Location = New System.Drawing.Point(5, 208)
        Me.panelBotonesBusqueda.Name = "panelBotonesBusqueda"
        Me.panelBotonesBusqueda.Size = New System.Drawing.Size(585, 43)
        Me.panelBotonesBusqueda.TabIndex = 2
        '
        'btnSwitch
        '
        Me.btnSwitch.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSwitch.ColorBorde = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorFinal = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSwitch.ColorInicial = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSwitch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSwitch.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSwitch.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSwitch.ForeColor = System.Drawing.Color.Black
        Me.btnSwitch.Location = New System.Drawing.Point(15, 5)
        Me.btnSwitch.MargenIcono = 0
        Me.btnSwitch.Name = "btnSwitch"
        Me.btnSwitch.Size = New System.Drawing.Size(40, 33)
        Me.btnSwitch.TabIndex = 0
        Me.btnSwitch.Tag = "OverrideDefaults"
        Me.btnSwitch.Text = Nothing
        '
        'panelOpcionesBusqueda
        '
        Me.panelOpcionesBusqueda.BackColor = System.Drawing.Color.Transparent
        Me.panelOpcionesBusqueda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelOpcionesBusqueda.Controls.Add(Me.MgOpcionesBusqueda1)
        Me.panelOpcionesBusqueda.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelOpcionesBusqueda.Location = New System.Drawing.Point(5, 5)
        Me.panelOpcionesBusqueda.Name = "panelOpcionesBusqueda"
        Me.panelOpcionesBusqueda.Size = New System.Drawing.Size(585, 203)
        Me.panelOpcionesBusqueda.TabIndex = 1
        '
        'MgOpcionesBusqueda1
        '
        Me.MgOpcionesBusqueda1.BackColor = System.Drawing.Color.Transparent
        Me.MgOpcionesBusqueda1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MgOpcionesBusqueda1.DockPadding.All = 5
        Me.MgOpcionesBusqueda1.Location = New System.Drawing.Point(0, 0)
        Me.MgOpcionesBusqueda1.Name = "MgOpcionesBusqueda1"
        Me.MgOpcionesBusqueda1.Size = New System.Drawing.Size(583, 201)
        Me.MgOpcionesBusqueda1.TabIndex = 0
        '
        'frmBuscador
        '
        Me.AcceptButton = Me.btnBuscar
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(825, 552)
        Me.Controls.Add(Me.PanelContenedor)
        Me.Controls.Add(Me.MgPicture1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmBuscador"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_B_Titulo_"
        Me.Panel2.ResumeLayout(False)
        Me.XPanderList1.ResumeLayout(False)
        Me.XPOtros.ResumeLayout(False)
        Me.XPImpresiones.ResumeLayout(False)
        Me.XPGrupos.ResumeLayout(False)
        Me.XPPrincipal.ResumeLayout(False)
        Me.PanelContenedor.ResumeLayout(False)
        Me.panelGrilla.ResumeLayout(False)
        Me.panelFooter.ResumeLayout(False)
        Me.pnlSelección.ResumeLayout(False)
        Me.MgRoundPanel1.ResumeLayout(False)
        Me.panelBotonesBusqueda.ResumeLayout(False)
        Me.panelOpcionesBusqueda.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
