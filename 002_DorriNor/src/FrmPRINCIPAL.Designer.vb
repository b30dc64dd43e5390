Partial Class FrmPRINCIPAL
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer. 
    ' Do not modify it using the code editor.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents XPanderList1 As XPanderControl.XPanderList
    Friend WithEvents XPander1 As XPanderControl.XPander
    Friend WithEvents XPander2 As XPanderControl.XPander
    Friend WithEvents XPander3 As XPanderControl.XPander
    Friend WithEvents XPander4 As XPanderControl.XPander
    Friend WithEvents PanelTareas As System.Windows.Forms.Panel
    Friend WithEvents PanelTareasHOY As System.Windows.Forms.Panel
    Friend WithEvents PanelTareasAtrasadas As System.Windows.Forms.Panel
    Friend WithEvents PanelTareasPendientes As System.Windows.Forms.Panel
    Friend WithEvents btnCentroDeEntrenamiento As CommonUI.MGButton
    Friend WithEvents btnIngServicios As CommonUI.MGButton
    Friend WithEvents btnAgregar As CommonUI.MGButton
    Friend WithEvents btnBuscador As CommonUI.MGButton
    Friend WithEvents btnExportar As CommonUI.MGButton
    Friend WithEvents btnTareas As CommonUI.MGButton
    Friend WithEvents btnQuickIng As CommonUI.MGButton
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents MenuEx1 As ControlVault.MenuSuite.MenuEx
    Friend WithEvents SkinMenuPainter1 As ControlVault.MenuSuite.SkinMenuPainter
    Friend WithEvents MnuSalir As System.Windows.Forms.MenuItem
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents btnGastosYEntradas As CommonUI.MGButton
    Friend WithEvents MgPicture1 As CommonUI.MGPicture
    Friend WithEvents mnuArchivoTop As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHerramientasTop As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIngresoMasivo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExtensiones As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEstablos As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpTop As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConfigRazas As System.Windows.Forms.MenuItem
    Friend WithEvents MnuConfigGeneral As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConfiguracion As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCriadores As System.Windows.Forms.MenuItem
    Friend WithEvents btnEstablos As CommonUI.MGButton
    Friend WithEvents mnuConfigRubros As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConfigGrupos As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAlimentaciones As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPelajes As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSeñas As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents mnuTipoCompetencia As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAsociaciones As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItemLimpiarBD As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCategorias As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItemVerDatos As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItemImportar As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuExtensionesRaiz As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmPRINCIPAL))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuArchivoTop = New System.Windows.Forms.MenuItem
        Me.MnuSalir = New System.Windows.Forms.MenuItem
        Me.mnuHerramientasTop = New System.Windows.Forms.MenuItem
        Me.mnuCriadores = New System.Windows.Forms.MenuItem
        Me.mnuIngresoMasivo = New System.Windows.Forms.MenuItem
        Me.mnuItemVerDatos = New System.Windows.Forms.MenuItem
        Me.mnuItemImportar = New System.Windows.Forms.MenuItem
        Me.mnuConfiguracion = New System.Windows.Forms.MenuItem
        Me.MnuConfigGeneral = New System.Windows.Forms.MenuItem
        Me.mnuEstablos = New System.Windows.Forms.MenuItem
        Me.mnuConfigRazas = New System.Windows.Forms.MenuItem
        Me.mnuConfigRubros = New System.Windows.Forms.MenuItem
        Me.mnuConfigGrupos = New System.Windows.Forms.MenuItem
        Me.mnuAlimentaciones = New System.Windows.Forms.MenuItem
        Me.mnuPelajes = New System.Windows.Forms.MenuItem
        Me.mnuSeñas = New System.Windows.Forms.MenuItem
        Me.mnuTipoCompetencia = New System.Windows.Forms.MenuItem
        Me.mnuAsociaciones = New System.Windows.Forms.MenuItem
        Me.mnuCategorias = New System.Windows.Forms.MenuItem
        Me.mnuExtensionesRaiz = New System.Windows.Forms.MenuItem
        Me.mnuExtensiones = New System.Windows.Forms.MenuItem
        Me.mnuHelpTop = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuItemLimpiarBD = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.PanelTareas = New System.Windows.Forms.Panel
        Me.XPanderList1 = New XPanderControl.XPanderList
        Me.XPander4 = New XPanderControl.XPander
        Me.XPander3 = New XPanderControl.XPander
        Me.PanelTareasAtrasadas = New System.Windows.Forms.Panel
        Me.XPander2 = New XPanderControl.XPander
        Me.PanelTareasPendientes = New System.Windows.Forms.Panel
        Me.XPander1 = New XPanderControl.XPander
        Me.PanelTareasHOY = New System.Windows.Forms.Panel
        Me.btnSalir = New CommonUI.MGButton
        Me.btnCentroDeEntrenamiento = New CommonUI.MGButton
        Me.btnIngServicios = New CommonUI.MGButton
        Me.btnAgregar = New CommonUI.MGButton
        Me.btnBuscador = New CommonUI.MGButton
        Me.btnExportar = New CommonUI.MGButton
        Me.btnTareas = New CommonUI.MGButton
        Me.btnQuickIng = New CommonUI.MGButton
        Me.MenuEx1 = New ControlVault.MenuSuite.MenuEx(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SkinMenuPainter1 = New ControlVault.MenuSuite.SkinMenuPainter(Me.components)
        Me.lblVersion = New System.Windows.Forms.Label
        Me.btnGastosYEntradas = New CommonUI.MGButton
        Me.btnEstablos = New CommonUI.MGButton
        Me.MgPicture1 = New CommonUI.MGPicture
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PanelTareas.SuspendLayout()
        Me.XPanderList1.SuspendLayout()
        Me.XPander3.SuspendLayout()
        Me.XPander2.SuspendLayout()
        Me.XPander1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuArchivoTop, Me.mnuHerramientasTop, Me.mnuConfiguracion, Me.mnuExtensionesRaiz, Me.mnuHelpTop, Me.MenuItem4})
        '
        'mnuArchivoTop
        '
        Me.MenuEx1.SetImageIndex(Me.mnuArchivoTop, -1)
        Me.mnuArchivoTop.Index = 0
        Me.mnuArchivoTop.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuSalir})
        Me.mnuArchivoTop.OwnerDraw = True
        Me.mnuArchivoTop.Text = "Archivo"
        '
        'MnuSalir
        '
        Me.MenuEx1.SetImageIndex(Me.MnuSalir, 3)
        Me.MnuSalir.Index = 0
        Me.MnuSalir.OwnerDraw = True
        Me.MnuSalir.Text = ""
        '
        'mnuHerramientasTop
        '
        Me.MenuEx1.SetImageIndex(Me.mnuHerramientasTop, -1)
        Me.mnuHerramientasTop.Index = 1
        Me.mnuHerramientasTop.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCriadores, Me.mnuIngresoMasivo, Me.mnuItemVerDatos, Me.mnuItemImportar})
        Me.mnuHerramientasTop.OwnerDraw = True
        Me.mnuHerramientasTop.Text = "Herramientas"
        '
        'mnuCriadores
        '
        Me.MenuEx1.SetImageIndex(Me.mnuCriadores, 0)
        Me.mnuCriadores.Index = 0
        Me.mnuCriadores.OwnerDraw = True
        Me.mnuCriadores.Text = ""
        '
        'mnuIngresoMasivo
        '
        Me.MenuEx1.SetImageIndex(Me.mnuIngresoMasivo, 0)
        Me.mnuIngresoMasivo.Index = 1
        Me.mnuIngresoMasivo.OwnerDraw = True
        Me.mnuIngresoMasivo.Text = "Cargar desde RRGG (UY)"
        '
        'mnuItemVerDatos
        '
        Me.MenuEx1.SetImageIndex(Me.mnuItemVerDatos, 0)
        Me.mnuItemVerDatos.Index = 2
        Me.mnuItemVerDatos.OwnerDraw = True
        Me.mnuItemVerDatos.Text = ""
        '
        'mnuItemImportar
        '
        Me.MenuEx1.SetImageIndex(Me.mnuItemImportar, 0)
        Me.mnuItemImportar.Index = 3
        Me.mnuItemImportar.OwnerDraw = True
        Me.mnuItemImportar.Text = "Importar desde .crioc"
        '
        'mnuConfiguracion
        '
        Me.MenuEx1.SetImageIndex(Me.mnuConfiguracion, -1)
        Me.mnuConfiguracion.Index = 2
        Me.mnuConfiguracion.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuConfigGeneral, Me.mnuEstablos, Me.mnuConfigRazas, Me.mnuConfigRubros, Me.mnuConfigGrupos, Me.mnuAlimentaciones, Me.mnuPelajes, Me.mnuSeñas, Me.mnuTipoCompetencia, Me.mnuAsociaciones, Me.mnuCategorias})
        Me.mnuConfiguracion.OwnerDraw = True
        Me.mnuConfiguracion.Text = "Configuración"
        '
        'MnuConfigGeneral
        '
        Me.MenuEx1.SetImageIndex(Me.MnuConfigGeneral, 0)
        Me.MnuConfigGeneral.Index = 0
        Me.MnuConfigGeneral.OwnerDraw = True
        Me.MnuConfigGeneral.Text = ""
        '
        'mnuEstablos
        '
        Me.MenuEx1.SetImageIndex(Me.mnuEstablos, 0)
        Me.mnuEstablos.Index = 1
        Me.mnuEstablos.OwnerDraw = True
        Me.mnuEstablos.Text = ""
        '
        'mnuConfigRazas
        '
        Me.MenuEx1.SetImageIndex(Me.mnuConfigRazas, 0)
        Me.mnuConfigRazas.Index = 2
        Me.mnuConfigRazas.OwnerDraw = True
        Me.mnuConfigRazas.Text = ""
        '
        'mnuConfigRubros
        '
        Me.MenuEx1.SetImageIndex(Me.mnuConfigRubros, 0)
        Me.mnuConfigRubros.Index = 3
        Me.mnuConfigRubros.OwnerDraw = True
        Me.mnuConfigRubros.Text = ""
        '
        'mnuConfigGrupos
        '
        Me.MenuEx1.SetImageIndex(Me.mnuConfigGrupos, 0)
        Me.mnuConfigGrupos.Index = 4
        Me.mnuConfigGrupos.OwnerDraw = True
        Me.mnuConfigGrupos.Text = ""
        '
        'mnuAlimentaciones
        '
        Me.MenuEx1.SetImageIndex(Me.mnuAlimentaciones, 0)
        Me.mnuAlimentaciones.Index = 5
        Me.mnuAlimentaciones.OwnerDraw = True
        Me.mnuAlimentaciones.Text = ""
        '
        'mnuPelajes
        '
        Me.MenuEx1.SetImageIndex(Me.mnuPelajes, 0)
        Me.mnuPelajes.Index = 6
        Me.mnuPelajes.OwnerDraw = True
        Me.mnuPelajes.Text = ""
        '
        'mnuSeñas
        '
        Me.MenuEx1.SetImageIndex(Me.mnuSeñas, 0)
        Me.mnuSeñas.Index = 7
        Me.mnuSeñas.OwnerDraw = True
        Me.mnuSeñas.Text = ""
        '
        'mnuTipoCompetencia
        '
        Me.MenuEx1.SetImageIndex(Me.mnuTipoCompetencia, 0)
        Me.mnuTipoCompetencia.Index = 8
        Me.mnuTipoCompetencia.OwnerDraw = True
        Me.mnuTipoCompetencia.Text = ""
        '
        'mnuAsociaciones
        '
        Me.MenuEx1.SetImageIndex(Me.mnuAsociaciones, 0)
        Me.mnuAsociaciones.Index = 9
        Me.mnuAsociaciones.OwnerDraw = True
        Me.mnuAsociaciones.Text = ""
        '
        'mnuCategorias
        '
        Me.MenuEx1.SetImageIndex(Me.mnuCategorias, 0)
        Me.mnuCategorias.Index = 10
        Me.mnuCategorias.OwnerDraw = True
        Me.mnuCategorias.Text = ""
        '
        'mnuExtensionesRaiz
        '
        Me.MenuEx1.SetImageIndex(Me.mnuExtensionesRaiz, -1)
        Me.mnuExtensionesRaiz.Index = 3
        Me.mnuExtensionesRaiz.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExtensiones})
        Me.mnuExtensionesRaiz.OwnerDraw = True
        Me.mnuExtensionesRaiz.Text = "Extensiones"
        '
        'mnuExtensiones
        '
        Me.MenuEx1.SetImageIndex(Me.mnuExtensiones, 0)
        Me.mnuExtensiones.Index = 0
        Me.mnuExtensiones.OwnerDraw = True
        Me.mnuExtensiones.Text = ""
        '
        'mnuHelpTop
        '
        Me.MenuEx1.SetImageIndex(Me.mnuHelpTop, -1)
        Me.mnuHelpTop.Index = 4
        Me.mnuHelpTop.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAbout, Me.mnuHelp, Me.mnuItemLimpiarBD})
        Me.mnuHelpTop.OwnerDraw = True
        Me.mnuHelpTop.Text = "Ayuda"
        '
        'mnuAbout
        '
        Me.MenuEx1.SetImageIndex(Me.mnuAbout, -1)
        Me.mnuAbout.Index = 0
        Me.mnuAbout.OwnerDraw = True
        Me.mnuAbout.Text = ""
        '
        'mnuHelp
        '
        Me.MenuEx1.SetImageIndex(Me.mnuHelp, -1)
        Me.mnuHelp.Index = 1
        Me.mnuHelp.OwnerDraw = True
        Me.mnuHelp.Text = ""
        '
        'mnuItemLimpiarBD
        '
        Me.MenuEx1.SetImageIndex(Me.mnuItemLimpiarBD, -1)
        Me.mnuItemLimpiarBD.Index = 2
        Me.mnuItemLimpiarBD.OwnerDraw = True
        Me.mnuItemLimpiarBD.Text = ""
        '
        'MenuItem4
        '
        Me.MenuEx1.SetImageIndex(Me.MenuItem4, -1)
        Me.MenuItem4.Index = 5
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7})
        Me.MenuItem4.OwnerDraw = True
        Me.MenuItem4.Text = "Nueva Versión"
        '
        'MenuItem7
        '
        Me.MenuEx1.SetImageIndex(Me.MenuItem7, -1)
        Me.MenuItem7.Index = 0
        Me.MenuItem7.OwnerDraw = True
        Me.MenuItem7.Text = "Pantalla de pruebas"
        '
        'PanelTareas
        '
        Me.PanelTareas.AutoScroll = True
        Me.PanelTareas.BackColor = System.Drawing.Color.Transparent
        Me.PanelTareas.Controls.Add(Me.XPanderList1)
        Me.PanelTareas.Location = New System.Drawing.Point(17, 196)
        Me.PanelTareas.Name = "PanelTareas"
        Me.PanelTareas.Size = New System.Drawing.Size(250, 337)
        Me.PanelTareas.TabIndex = 56
        '
        'XPanderList1
        '
        Me.XPanderList1.AutoScroll = True
        Me.XPanderList1.BackColor = System.Drawing.Color.Transparent
        Me.XPanderList1.BackColorDark = System.Drawing.Color.Transparent
        Me.XPanderList1.BackColorLight = System.Drawing.Color.Transparent
        Me.XPanderList1.Controls.Add(Me.XPander4)
        Me.XPanderList1.Controls.Add(Me.XPander3)
        Me.XPanderList1.Controls.Add(Me.XPander2)
        Me.XPanderList1.Controls.Add(Me.XPander1)
        Me.XPanderList1.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPanderList1.Location = New System.Drawing.Point(0, 0)
        Me.XPanderList1.Name = "XPanderList1"
        Me.XPanderList1.Size = New System.Drawing.Size(233, 500)
        Me.XPanderList1.TabIndex = 0
        '
        'XPander4
        '
        Me.XPander4.BackColor = System.Drawing.Color.Transparent
        Me.XPander4.BorderStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.XPander4.CaptionCurveRadius = 0
        Me.XPander4.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPander4.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.None
        Me.XPander4.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPander4.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPander4.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.Normal
        Me.XPander4.CaptionText = "27 de Noviembre de 2005"
        Me.XPander4.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.Center
        Me.XPander4.CaptionTextColor = System.Drawing.Color.Black
        Me.XPander4.CaptionTextHighlightColor = System.Drawing.Color.Black
        Me.XPander4.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.None
        Me.XPander4.CollapsedHighlightImage = CType(resources.GetObject("XPander4.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPander4.CollapsedImage = CType(resources.GetObject("XPander4.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPander4.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPander4.DockPadding.Top = 25
        Me.XPander4.ExpandedHighlightImage = CType(resources.GetObject("XPander4.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPander4.ExpandedImage = CType(resources.GetObject("XPander4.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPander4.ImageOffset = 0
        Me.XPander4.Location = New System.Drawing.Point(0, 408)
        Me.XPander4.Name = "XPander4"
        Me.XPander4.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPander4.Size = New System.Drawing.Size(216, 136)
        Me.XPander4.TabIndex = 3
        Me.XPander4.Tag = 0
        Me.XPander4.TooltipText = Nothing
        '
        'XPander3
        '
        Me.XPander3.BackColor = System.Drawing.Color.Transparent
        Me.XPander3.BorderStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.XPander3.CaptionCurveRadius = 0
        Me.XPander3.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPander3.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.None
        Me.XPander3.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPander3.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPander3.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.Normal
        Me.XPander3.CaptionText = "_intl_Atrasadas_"
        Me.XPander3.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.Center
        Me.XPander3.CaptionTextColor = System.Drawing.Color.Black
        Me.XPander3.CaptionTextHighlightColor = System.Drawing.Color.Gray
        Me.XPander3.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.Hyphen
        Me.XPander3.CollapsedHighlightImage = CType(resources.GetObject("XPander3.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPander3.CollapsedImage = CType(resources.GetObject("XPander3.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPander3.Controls.Add(Me.PanelTareasAtrasadas)
        Me.XPander3.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPander3.DockPadding.Top = 25
        Me.XPander3.ExpandedHighlightImage = CType(resources.GetObject("XPander3.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPander3.ExpandedImage = CType(resources.GetObject("XPander3.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPander3.Location = New System.Drawing.Point(0, 272)
        Me.XPander3.Name = "XPander3"
        Me.XPander3.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPander3.Size = New System.Drawing.Size(216, 136)
        Me.XPander3.TabIndex = 2
        Me.XPander3.Tag = 1
        Me.XPander3.TooltipText = Nothing
        '
        'PanelTareasAtrasadas
        '
        Me.PanelTareasAtrasadas.AutoScroll = True
        Me.PanelTareasAtrasadas.BackColor = System.Drawing.Color.Linen
        Me.PanelTareasAtrasadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTareasAtrasadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTareasAtrasadas.Location = New System.Drawing.Point(0, 25)
        Me.PanelTareasAtrasadas.Name = "PanelTareasAtrasadas"
        Me.PanelTareasAtrasadas.Size = New System.Drawing.Size(216, 111)
        Me.PanelTareasAtrasadas.TabIndex = 3
        '
        'XPander2
        '
        Me.XPander2.BackColor = System.Drawing.Color.Transparent
        Me.XPander2.BorderStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.XPander2.CaptionCurveRadius = 0
        Me.XPander2.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPander2.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.None
        Me.XPander2.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPander2.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPander2.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.Normal
        Me.XPander2.CaptionText = "_intl_Proximas_"
        Me.XPander2.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.Center
        Me.XPander2.CaptionTextColor = System.Drawing.Color.Black
        Me.XPander2.CaptionTextHighlightColor = System.Drawing.Color.Gray
        Me.XPander2.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.Hyphen
        Me.XPander2.CollapsedHighlightImage = CType(resources.GetObject("XPander2.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPander2.CollapsedImage = CType(resources.GetObject("XPander2.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPander2.Controls.Add(Me.PanelTareasPendientes)
        Me.XPander2.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPander2.DockPadding.Top = 25
        Me.XPander2.ExpandedHighlightImage = CType(resources.GetObject("XPander2.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPander2.ExpandedImage = CType(resources.GetObject("XPander2.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPander2.Location = New System.Drawing.Point(0, 136)
        Me.XPander2.Name = "XPander2"
        Me.XPander2.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPander2.Size = New System.Drawing.Size(216, 136)
        Me.XPander2.TabIndex = 1
        Me.XPander2.Tag = 2
        Me.XPander2.TooltipText = Nothing
        '
        'PanelTareasPendientes
        '
        Me.PanelTareasPendientes.AutoScroll = True
        Me.PanelTareasPendientes.BackColor = System.Drawing.Color.Linen
        Me.PanelTareasPendientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTareasPendientes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTareasPendientes.Location = New System.Drawing.Point(0, 25)
        Me.PanelTareasPendientes.Name = "PanelTareasPendientes"
        Me.PanelTareasPendientes.Size = New System.Drawing.Size(216, 111)
        Me.PanelTareasPendientes.TabIndex = 2
        '
        'XPander1
        '
        Me.XPander1.BackColor = System.Drawing.Color.Transparent
        Me.XPander1.BorderStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.XPander1.CaptionCurveRadius = 15
        Me.XPander1.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPander1.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.NoWrap
        Me.XPander1.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPander1.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPander1.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.Normal
        Me.XPander1.CaptionText = "_intl_TareasParaHOY_"
        Me.XPander1.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.Center
        Me.XPander1.CaptionTextColor = System.Drawing.Color.Black
        Me.XPander1.CaptionTextHighlightColor = System.Drawing.Color.Gray
        Me.XPander1.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.Hyphen
        Me.XPander1.CollapsedHighlightImage = CType(resources.GetObject("XPander1.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPander1.CollapsedImage = CType(resources.GetObject("XPander1.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPander1.Controls.Add(Me.PanelTareasHOY)
        Me.XPander1.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPander1.DockPadding.Top = 25
        Me.XPander1.ExpandedHighlightImage = CType(resources.GetObject("XPander1.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPander1.ExpandedImage = CType(resources.GetObject("XPander1.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPander1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPander1.Location = New System.Drawing.Point(0, 0)
        Me.XPander1.Name = "XPander1"
        Me.XPander1.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPander1.Size = New System.Drawing.Size(216, 136)
        Me.XPander1.TabIndex = 0
        Me.XPander1.Tag = 3
        Me.XPander1.TooltipText = Nothing
        '
        'PanelTareasHOY
        '
        Me.PanelTareasHOY.AutoScroll = True
        Me.PanelTareasHOY.BackColor = System.Drawing.Color.Linen
        Me.PanelTareasHOY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTareasHOY.Location = New System.Drawing.Point(0, 25)
        Me.PanelTareasHOY.Name = "PanelTareasHOY"
        Me.PanelTareasHOY.Size = New System.Drawing.Size(216, 111)
        Me.PanelTareasHOY.TabIndex = 1
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSalir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSalir.ColorInicial = System.Drawing.Color.Peru
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(605, 474)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(172, 36)
        Me.btnSalir.TabIndex = 70
        Me.btnSalir.Text = "_intl_MAIN_Salir_"
        '
        'btnCentroDeEntrenamiento
        '
        Me.btnCentroDeEntrenamiento.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCentroDeEntrenamiento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCentroDeEntrenamiento.ColorBorde = System.Drawing.Color.Black
        Me.btnCentroDeEntrenamiento.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCentroDeEntrenamiento.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCentroDeEntrenamiento.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCentroDeEntrenamiento.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCentroDeEntrenamiento.ColorInicial = System.Drawing.Color.Peru
        Me.btnCentroDeEntrenamiento.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCentroDeEntrenamiento.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCentroDeEntrenamiento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCentroDeEntrenamiento.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCentroDeEntrenamiento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCentroDeEntrenamiento.Location = New System.Drawing.Point(605, 350)
        Me.btnCentroDeEntrenamiento.Name = "btnCentroDeEntrenamiento"
        Me.btnCentroDeEntrenamiento.Size = New System.Drawing.Size(172, 36)
        Me.btnCentroDeEntrenamiento.TabIndex = 74
        Me.btnCentroDeEntrenamiento.Text = "_intl_MAIN_CentroDeEntrenamiento_"
        '
        'btnIngServicios
        '
        Me.btnIngServicios.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnIngServicios.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIngServicios.ColorBorde = System.Drawing.Color.Black
        Me.btnIngServicios.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnIngServicios.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnIngServicios.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnIngServicios.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnIngServicios.ColorInicial = System.Drawing.Color.Peru
        Me.btnIngServicios.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnIngServicios.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnIngServicios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIngServicios.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnIngServicios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIngServicios.Location = New System.Drawing.Point(605, 170)
        Me.btnIngServicios.Name = "btnIngServicios"
        Me.btnIngServicios.Size = New System.Drawing.Size(172, 36)
        Me.btnIngServicios.TabIndex = 66
        Me.btnIngServicios.Text = "_intl_MAIN_Servicios_"
        '
        'btnAgregar
        '
        Me.btnAgregar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAgregar.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregar.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar.Location = New System.Drawing.Point(605, 80)
        Me.btnAgregar.MargenIcono = 3
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(172, 36)
        Me.btnAgregar.TabIndex = 65
        Me.btnAgregar.TabStop = False
        Me.btnAgregar.Text = "_intl_MAIN_IngresarCaballos_"
        '
        'btnBuscador
        '
        Me.btnBuscador.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBuscador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuscador.ColorBorde = System.Drawing.Color.Black
        Me.btnBuscador.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnBuscador.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnBuscador.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnBuscador.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnBuscador.ColorInicial = System.Drawing.Color.Peru
        Me.btnBuscador.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnBuscador.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnBuscador.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBuscador.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnBuscador.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscador.Location = New System.Drawing.Point(605, 35)
        Me.btnBuscador.Name = "btnBuscador"
        Me.btnBuscador.Size = New System.Drawing.Size(172, 36)
        Me.btnBuscador.TabIndex = 72
        Me.btnBuscador.Text = "_intl_MAIN_Buscador_"
        '
        'btnExportar
        '
        Me.btnExportar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnExportar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExportar.ColorBorde = System.Drawing.Color.Black
        Me.btnExportar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnExportar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnExportar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnExportar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnExportar.ColorInicial = System.Drawing.Color.Peru
        Me.btnExportar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnExportar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnExportar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExportar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnExportar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportar.Location = New System.Drawing.Point(605, 305)
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(172, 36)
        Me.btnExportar.TabIndex = 71
        Me.btnExportar.Text = "_intl_MAIN_ExportarCaballosAArchivo_"
        '
        'btnTareas
        '
        Me.btnTareas.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTareas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnTareas.Location = New System.Drawing.Point(605, 260)
        Me.btnTareas.MargenIcono = 3
        Me.btnTareas.Name = "btnTareas"
        Me.btnTareas.Size = New System.Drawing.Size(172, 36)
        Me.btnTareas.TabIndex = 69
        Me.btnTareas.Text = "_intl_MAIN_AgendaTareas_"
        '
        'btnQuickIng
        '
        Me.btnQuickIng.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnQuickIng.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuickIng.ColorBorde = System.Drawing.Color.Black
        Me.btnQuickIng.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnQuickIng.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnQuickIng.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnQuickIng.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnQuickIng.ColorInicial = System.Drawing.Color.Peru
        Me.btnQuickIng.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnQuickIng.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnQuickIng.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuickIng.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnQuickIng.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuickIng.Location = New System.Drawing.Point(605, 125)
        Me.btnQuickIng.Name = "btnQuickIng"
        Me.btnQuickIng.Size = New System.Drawing.Size(172, 36)
        Me.btnQuickIng.TabIndex = 67
        Me.btnQuickIng.Text = "_intl_MAIN_IngresoRapido_"
        '
        'MenuEx1
        '
        Me.MenuEx1.ImageList = Me.ImageList1
        Me.MenuEx1.MenuPainter = CType(Me.SkinMenuPainter1, ControlVault.MenuSuite.IMenuPainter)
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'SkinMenuPainter1
        '
        Me.SkinMenuPainter1.Skin = ControlVault.MenuSuite.Skin.Office2003
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblVersion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(0, 491)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(749, 23)
        Me.lblVersion.TabIndex = 75
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnGastosYEntradas
        '
        Me.btnGastosYEntradas.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGastosYEntradas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGastosYEntradas.ColorBorde = System.Drawing.Color.Black
        Me.btnGastosYEntradas.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGastosYEntradas.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGastosYEntradas.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGastosYEntradas.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGastosYEntradas.ColorInicial = System.Drawing.Color.Peru
        Me.btnGastosYEntradas.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGastosYEntradas.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGastosYEntradas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGastosYEntradas.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGastosYEntradas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGastosYEntradas.Location = New System.Drawing.Point(605, 395)
        Me.btnGastosYEntradas.Name = "btnGastosYEntradas"
        Me.btnGastosYEntradas.Size = New System.Drawing.Size(172, 36)
        Me.btnGastosYEntradas.TabIndex = 76
        Me.btnGastosYEntradas.Text = "_intl_MAIN_EntradasYSalidas_"
        '
        'btnEstablos
        '
        Me.btnEstablos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEstablos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEstablos.ColorBorde = System.Drawing.Color.Black
        Me.btnEstablos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEstablos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnEstablos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnEstablos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnEstablos.ColorInicial = System.Drawing.Color.Peru
        Me.btnEstablos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEstablos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnEstablos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEstablos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEstablos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEstablos.Location = New System.Drawing.Point(605, 215)
        Me.btnEstablos.Name = "btnEstablos"
        Me.btnEstablos.Size = New System.Drawing.Size(172, 36)
        Me.btnEstablos.TabIndex = 77
        Me.btnEstablos.Text = "_intl_MAIN_Establos_"
        '
        'MgPicture1
        '
        Me.MgPicture1.BackColor = System.Drawing.Color.Brown
        Me.MgPicture1.Imagen = Nothing
        Me.MgPicture1.Location = New System.Drawing.Point(18, 2)
        Me.MgPicture1.Name = "MgPicture1"
        Me.MgPicture1.Size = New System.Drawing.Size(247, 184)
        Me.MgPicture1.TabIndex = 78
        '
        'FrmPRINCIPAL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(789, 514)
        Me.Controls.Add(Me.MgPicture1)
        Me.Controls.Add(Me.btnEstablos)
        Me.Controls.Add(Me.btnGastosYEntradas)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.btnExportar)
        Me.Controls.Add(Me.btnTareas)
        Me.Controls.Add(Me.btnQuickIng)
        Me.Controls.Add(Me.btnCentroDeEntrenamiento)
        Me.Controls.Add(Me.btnIngServicios)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.btnBuscador)
        Me.Controls.Add(Me.PanelTareas)
        Me.DockPadding.Right = 40
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmPRINCIPAL"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelTareas.ResumeLayout(False)
        Me.XPanderList1.ResumeLayout(False)
        Me.XPander3.ResumeLayout(False)
        Me.XPander2.ResumeLayout(False)
        Me.XPander1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
