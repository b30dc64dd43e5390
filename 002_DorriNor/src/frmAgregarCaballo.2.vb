Imports System.ComponentModel
Imports CommonUI
Imports CustomMediaData
Imports GalriRel
Imports XPanderControl
Partial Public Class frmAgregarCaballo
    Inherits VentanaBase

    'Requerido por el Diseñador de Windows Forms
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAgregarCaballo))
        Me.btnAgregarPadres = New CommonUI.MGButton
        Me.btnAgregarImgs = New CommonUI.MGButton
        Me.btnAgregarComp = New CommonUI.MGButton
        Me.btnEstadoActual = New CommonUI.MGButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.TBDescripcion = New System.Windows.Forms.TextBox
        Me.btnAgregarPropietario = New CommonUI.MGButton
        Me.ComboPropietario = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TBLocalidad = New System.Windows.Forms.TextBox
        Me.TBCabaña = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboCriador = New System.Windows.Forms.ComboBox
        Me.btnAgregarCriador = New CommonUI.MGButton
        Me.ComboPelos = New System.Windows.Forms.ComboBox
        Me.TBBU = New System.Windows.Forms.TextBox
        Me.lblCategoria = New System.Windows.Forms.Label
        Me.ComboCategoria = New System.Windows.Forms.ImageCombo
        Me.ImageListCategorias = New System.Windows.Forms.ImageList(Me.components)
        Me.ComboBoxSexo = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.DateNacim = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TBRP = New System.Windows.Forms.TextBox
        Me.LabelBU = New System.Windows.Forms.Label
        Me.CheckInscripto = New System.Windows.Forms.CheckBox
        Me.TBNombre = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.BotonVOLVER = New CommonUI.MGButton
        Me.BotonNuevoCaballo = New CommonUI.MGButton
        Me.BotonAgregarCaballo = New CommonUI.MGButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.XPanderList1 = New XPanderControl.XPanderList
        Me.XPInformacion = New XPanderControl.XPander
        Me.XPSeñasParticulares = New XPanderControl.XPander
        Me.btnAddSeñasPatas = New CommonUI.MGButton
        Me.btnAddSeñasCabeza = New CommonUI.MGButton
        Me.btnAddSeñasCuerpo = New CommonUI.MGButton
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.comboSeñasPatas = New System.Windows.Forms.ComboBox
        Me.comboSeñasCabeza = New System.Windows.Forms.ComboBox
        Me.comboSeñasCuerpo = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.XPDatosBasicos = New XPanderControl.XPander
        Me.btnCheckNames = New CommonUI.MGButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMicrochip = New System.Windows.Forms.TextBox
        Me.CheckFecha = New System.Windows.Forms.CheckBox
        Me.btnAddCategoria = New CommonUI.MGButton
        Me.btnAddPelo = New CommonUI.MGButton
        Me.btnAddRaza = New CommonUI.MGButton
        Me.btnAddAsociacion = New CommonUI.MGButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.ComboAsociacion = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TBADN = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboRazas = New System.Windows.Forms.ComboBox
        Me.CheckSinBU = New System.Windows.Forms.CheckBox
        Me.pbAdd = New System.Windows.Forms.PictureBox
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.BalloonToolTip1 = New CustomTooltip.BalloonToolTip
        Me.Panel1.SuspendLayout()
        Me.XPanderList1.SuspendLayout()
        Me.XPInformacion.SuspendLayout()
        Me.XPSeñasParticulares.SuspendLayout()
        Me.XPDatosBasicos.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAgregarPadres
        '
        Me.btnAgregarPadres.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarPadres.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BalloonToolTip1.SetBalloonText(Me.btnAgregarPadres, Nothing)
        Me.btnAgregarPadres.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarPadres.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarPadres.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarPadres.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarPadres.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarPadres.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarPadres.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarPadres.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarPadres.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarPadres.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarPadres.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarPadres.ForeColor = System.Drawing.Color.Black
        Me.btnAgregarPadres.Location = New System.Drawing.Point(202, 329)
        Me.btnAgregarPadres.Name = "btnAgregarPadres"
        Me.btnAgregarPadres.Size = New System.Drawing.Size(143, 26)
        Me.btnAgregarPadres.TabIndex = 3
        Me.btnAgregarPadres.Text = "_intl_ADDH_Padres_"
        '
        'btnAgregarImgs
        '
        Me.btnAgregarImgs.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarImgs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BalloonToolTip1.SetBalloonText(Me.btnAgregarImgs, Nothing)
        Me.btnAgregarImgs.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarImgs.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarImgs.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarImgs.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarImgs.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarImgs.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarImgs.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarImgs.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarImgs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarImgs.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarImgs.Enabled = False
        Me.btnAgregarImgs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarImgs.ForeColor = System.Drawing.Color.Black
        Me.btnAgregarImgs.Location = New System.Drawing.Point(496, 329)
        Me.btnAgregarImgs.Name = "btnAgregarImgs"
        Me.btnAgregarImgs.Size = New System.Drawing.Size(143, 26)
        Me.btnAgregarImgs.TabIndex = 2
        Me.btnAgregarImgs.Text = "_intl_ADDH_Imagenes_"
        '
        'btnAgregarComp
        '
        Me.btnAgregarComp.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarComp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BalloonToolTip1.SetBalloonText(Me.btnAgregarComp, Nothing)
        Me.btnAgregarComp.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarComp.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarComp.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarComp.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarComp.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarComp.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarComp.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarComp.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarComp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarComp.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarComp.Enabled = False
        Me.btnAgregarComp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarComp.ForeColor = System.Drawing.Color.Black
        Me.btnAgregarComp.Location = New System.Drawing.Point(349, 329)
        Me.btnAgregarComp.Name = "btnAgregarComp"
        Me.btnAgregarComp.Size = New System.Drawing.Size(143, 26)
        Me.btnAgregarComp.TabIndex = 1
        Me.btnAgregarComp.Text = "_intl_ADDH_Competencias_"
        '
        'btnEstadoActual
        '
        Me.btnEstadoActual.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEstadoActual.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BalloonToolTip1.SetBalloonText(Me.btnEstadoActual, Nothing)
        Me.btnEstadoActual.ColorBorde = System.Drawing.Color.Black
        Me.btnEstadoActual.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEstadoActual.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnEstadoActual.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnEstadoActual.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnEstadoActual.ColorInicial = System.Drawing.Color.Peru
        Me.btnEstadoActual.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEstadoActual.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnEstadoActual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEstadoActual.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEstadoActual.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEstadoActual.ForeColor = System.Drawing.Color.Black
        Me.btnEstadoActual.Location = New System.Drawing.Point(55, 329)
        Me.btnEstadoActual.Name = "btnEstadoActual"
        Me.btnEstadoActual.Size = New System.Drawing.Size(143, 26)
        Me.btnEstadoActual.TabIndex = 0
        Me.btnEstadoActual.Text = "_intl_ADDH_EstadoActual_"
        '
        'Label9
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label9, Nothing)
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(-3, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 16)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "_intl_L_Comentarios_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBDescripcion
        '
        Me.BalloonToolTip1.SetBalloonText(Me.TBDescripcion, Nothing)
        Me.TBDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBDescripcion.ForeColor = System.Drawing.Color.Black
        Me.TBDescripcion.Location = New System.Drawing.Point(125, 129)
        Me.TBDescripcion.MaxLength = 500
        Me.TBDescripcion.Multiline = True
        Me.TBDescripcion.Name = "TBDescripcion"
        Me.TBDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TBDescripcion.Size = New System.Drawing.Size(468, 44)
        Me.TBDescripcion.TabIndex = 6
        Me.TBDescripcion.Text = ""
        '
        'btnAgregarPropietario
        '
        Me.btnAgregarPropietario.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnAgregarPropietario, Nothing)
        Me.btnAgregarPropietario.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarPropietario.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarPropietario.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarPropietario.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarPropietario.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarPropietario.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarPropietario.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarPropietario.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarPropietario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarPropietario.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarPropietario.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarPropietario.ForeColor = System.Drawing.Color.White
        Me.btnAgregarPropietario.Location = New System.Drawing.Point(304, 94)
        Me.btnAgregarPropietario.Name = "btnAgregarPropietario"
        Me.btnAgregarPropietario.Size = New System.Drawing.Size(22, 22)
        Me.btnAgregarPropietario.TabIndex = 4
        Me.btnAgregarPropietario.Text = "+"
        '
        'ComboPropietario
        '
        Me.BalloonToolTip1.SetBalloonText(Me.ComboPropietario, Nothing)
        Me.ComboPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPropietario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPropietario.ForeColor = System.Drawing.Color.Black
        Me.ComboPropietario.Location = New System.Drawing.Point(123, 95)
        Me.ComboPropietario.Name = "ComboPropietario"
        Me.ComboPropietario.Size = New System.Drawing.Size(178, 21)
        Me.ComboPropietario.Sorted = True
        Me.ComboPropietario.TabIndex = 3
        '
        'Label8
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label8, Nothing)
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(332, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 16)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "_intl_L_Localidad_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBLocalidad
        '
        Me.BalloonToolTip1.SetBalloonText(Me.TBLocalidad, Nothing)
        Me.TBLocalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBLocalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBLocalidad.ForeColor = System.Drawing.Color.Black
        Me.TBLocalidad.Location = New System.Drawing.Point(428, 95)
        Me.TBLocalidad.MaxLength = 50
        Me.TBLocalidad.Multiline = True
        Me.TBLocalidad.Name = "TBLocalidad"
        Me.TBLocalidad.Size = New System.Drawing.Size(166, 22)
        Me.TBLocalidad.TabIndex = 5
        Me.TBLocalidad.Text = ""
        Me.TBLocalidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBCabaña
        '
        Me.BalloonToolTip1.SetBalloonText(Me.TBCabaña, Nothing)
        Me.TBCabaña.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBCabaña.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBCabaña.ForeColor = System.Drawing.Color.Black
        Me.TBCabaña.Location = New System.Drawing.Point(428, 60)
        Me.TBCabaña.MaxLength = 50
        Me.TBCabaña.Multiline = True
        Me.TBCabaña.Name = "TBCabaña"
        Me.TBCabaña.Size = New System.Drawing.Size(166, 22)
        Me.TBCabaña.TabIndex = 2
        Me.TBCabaña.Text = ""
        Me.TBCabaña.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label15, Nothing)
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(334, 63)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 16)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "_intl_L_Cabaña_"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label14, Nothing)
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(0, 98)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(121, 16)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "_intl_L_Propietario_"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label2, Nothing)
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "_intl_L_Criador_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboCriador
        '
        Me.BalloonToolTip1.SetBalloonText(Me.ComboCriador, Nothing)
        Me.ComboCriador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboCriador.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboCriador.ForeColor = System.Drawing.Color.Black
        Me.ComboCriador.Location = New System.Drawing.Point(123, 60)
        Me.ComboCriador.Name = "ComboCriador"
        Me.ComboCriador.Size = New System.Drawing.Size(178, 21)
        Me.ComboCriador.Sorted = True
        Me.ComboCriador.TabIndex = 0
        '
        'btnAgregarCriador
        '
        Me.btnAgregarCriador.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnAgregarCriador, Nothing)
        Me.btnAgregarCriador.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarCriador.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarCriador.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarCriador.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarCriador.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarCriador.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarCriador.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarCriador.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarCriador.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarCriador.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarCriador.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarCriador.ForeColor = System.Drawing.Color.White
        Me.btnAgregarCriador.Location = New System.Drawing.Point(304, 59)
        Me.btnAgregarCriador.Name = "btnAgregarCriador"
        Me.btnAgregarCriador.Size = New System.Drawing.Size(22, 22)
        Me.btnAgregarCriador.TabIndex = 1
        Me.btnAgregarCriador.Text = "+"
        '
        'ComboPelos
        '
        Me.BalloonToolTip1.SetBalloonText(Me.ComboPelos, Nothing)
        Me.ComboPelos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPelos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPelos.ForeColor = System.Drawing.Color.Black
        Me.ComboPelos.Location = New System.Drawing.Point(414, 167)
        Me.ComboPelos.Name = "ComboPelos"
        Me.ComboPelos.Size = New System.Drawing.Size(167, 21)
        Me.ComboPelos.TabIndex = 16
        '
        'TBBU
        '
        Me.BalloonToolTip1.SetBalloonText(Me.TBBU, Nothing)
        Me.TBBU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBBU.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBBU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBBU.ForeColor = System.Drawing.Color.Black
        Me.TBBU.Location = New System.Drawing.Point(102, 66)
        Me.TBBU.MaxLength = 15
        Me.TBBU.Name = "TBBU"
        Me.TBBU.Size = New System.Drawing.Size(118, 21)
        Me.TBBU.TabIndex = 2
        Me.TBBU.Text = ""
        '
        'lblCategoria
        '
        Me.BalloonToolTip1.SetBalloonText(Me.lblCategoria, Nothing)
        Me.lblCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoria.ForeColor = System.Drawing.Color.Black
        Me.lblCategoria.Location = New System.Drawing.Point(-46, 172)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(141, 16)
        Me.lblCategoria.TabIndex = 35
        Me.lblCategoria.Text = "_intl_L_Categoria_"
        Me.lblCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboCategoria
        '
        Me.BalloonToolTip1.SetBalloonText(Me.ComboCategoria, Nothing)
        Me.ComboCategoria.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboCategoria.ForeColor = System.Drawing.Color.Black
        Me.ComboCategoria.ImageList = Me.ImageListCategorias
        Me.ComboCategoria.Location = New System.Drawing.Point(102, 170)
        Me.ComboCategoria.Name = "ComboCategoria"
        Me.ComboCategoria.Size = New System.Drawing.Size(157, 22)
        Me.ComboCategoria.TabIndex = 14
        '
        'ImageListCategorias
        '
        Me.ImageListCategorias.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListCategorias.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListCategorias.ImageStream = CType(resources.GetObject("ImageListCategorias.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListCategorias.TransparentColor = System.Drawing.Color.Transparent
        '
        'ComboBoxSexo
        '
        Me.BalloonToolTip1.SetBalloonText(Me.ComboBoxSexo, Nothing)
        Me.ComboBoxSexo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSexo.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxSexo.Location = New System.Drawing.Point(102, 92)
        Me.ComboBoxSexo.Name = "ComboBoxSexo"
        Me.ComboBoxSexo.Size = New System.Drawing.Size(118, 21)
        Me.ComboBoxSexo.TabIndex = 5
        '
        'Label7
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label7, Nothing)
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(-35, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 16)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "_intl_L_Sexo_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateNacim
        '
        Me.BalloonToolTip1.SetBalloonText(Me.DateNacim, Nothing)
        Me.DateNacim.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateNacim.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateNacim.Location = New System.Drawing.Point(414, 92)
        Me.DateNacim.MaxDate = New Date(2050, 6, 11, 0, 0, 0, 0)
        Me.DateNacim.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.DateNacim.Name = "DateNacim"
        Me.DateNacim.Size = New System.Drawing.Size(118, 21)
        Me.DateNacim.TabIndex = 6
        Me.DateNacim.Value = New Date(2003, 6, 11, 0, 0, 0, 0)
        '
        'Label6
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label6, Nothing)
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(252, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "_intl_L_FechaNacimiento_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label5, Nothing)
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(298, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 16)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "_intl_L_Pelo_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label4, Nothing)
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(313, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "_intl_L_RP_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBRP
        '
        Me.BalloonToolTip1.SetBalloonText(Me.TBRP, Nothing)
        Me.TBRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBRP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBRP.ForeColor = System.Drawing.Color.Black
        Me.TBRP.Location = New System.Drawing.Point(414, 65)
        Me.TBRP.MaxLength = 15
        Me.TBRP.Name = "TBRP"
        Me.TBRP.Size = New System.Drawing.Size(118, 21)
        Me.TBRP.TabIndex = 4
        Me.TBRP.Text = ""
        '
        'LabelBU
        '
        Me.BalloonToolTip1.SetBalloonText(Me.LabelBU, Nothing)
        Me.LabelBU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBU.ForeColor = System.Drawing.Color.Black
        Me.LabelBU.Location = New System.Drawing.Point(-8, 68)
        Me.LabelBU.Name = "LabelBU"
        Me.LabelBU.Size = New System.Drawing.Size(103, 16)
        Me.LabelBU.TabIndex = 6
        Me.LabelBU.Text = "_intl_L_BU_"
        Me.LabelBU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckInscripto
        '
        Me.BalloonToolTip1.SetBalloonText(Me.CheckInscripto, Nothing)
        Me.CheckInscripto.Checked = True
        Me.CheckInscripto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckInscripto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckInscripto.ForeColor = System.Drawing.Color.Black
        Me.CheckInscripto.Location = New System.Drawing.Point(483, 37)
        Me.CheckInscripto.Name = "CheckInscripto"
        Me.CheckInscripto.Size = New System.Drawing.Size(119, 24)
        Me.CheckInscripto.TabIndex = 1
        Me.CheckInscripto.Text = "_intl_ADDH_Inscripto_"
        '
        'TBNombre
        '
        Me.BalloonToolTip1.SetBalloonText(Me.TBNombre, Nothing)
        Me.TBNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBNombre.ForeColor = System.Drawing.Color.Black
        Me.TBNombre.Location = New System.Drawing.Point(102, 38)
        Me.TBNombre.MaxLength = 50
        Me.TBNombre.Name = "TBNombre"
        Me.TBNombre.Size = New System.Drawing.Size(347, 21)
        Me.TBNombre.TabIndex = 0
        Me.TBNombre.Text = ""
        Me.TBNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label1, Nothing)
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(-29, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_L_Nombre_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BotonVOLVER
        '
        Me.BotonVOLVER.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BotonVOLVER.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BalloonToolTip1.SetBalloonText(Me.BotonVOLVER, Nothing)
        Me.BotonVOLVER.ColorBorde = System.Drawing.Color.Black
        Me.BotonVOLVER.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.BotonVOLVER.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.BotonVOLVER.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.BotonVOLVER.ColorFinalOver = System.Drawing.Color.Sienna
        Me.BotonVOLVER.ColorInicial = System.Drawing.Color.Peru
        Me.BotonVOLVER.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.BotonVOLVER.ColorInicialOver = System.Drawing.Color.Sienna
        Me.BotonVOLVER.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonVOLVER.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BotonVOLVER.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonVOLVER.Location = New System.Drawing.Point(480, 378)
        Me.BotonVOLVER.Name = "BotonVOLVER"
        Me.BotonVOLVER.Size = New System.Drawing.Size(159, 34)
        Me.BotonVOLVER.TabIndex = 5
        Me.BotonVOLVER.Text = "_intl_ADDH_VOLVER_"
        '
        'BotonNuevoCaballo
        '
        Me.BotonNuevoCaballo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BotonNuevoCaballo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BalloonToolTip1.SetBalloonText(Me.BotonNuevoCaballo, Nothing)
        Me.BotonNuevoCaballo.ColorBorde = System.Drawing.Color.Black
        Me.BotonNuevoCaballo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.BotonNuevoCaballo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.BotonNuevoCaballo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.BotonNuevoCaballo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.BotonNuevoCaballo.ColorInicial = System.Drawing.Color.Peru
        Me.BotonNuevoCaballo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.BotonNuevoCaballo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.BotonNuevoCaballo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonNuevoCaballo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BotonNuevoCaballo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonNuevoCaballo.ForeColor = System.Drawing.Color.Black
        Me.BotonNuevoCaballo.Location = New System.Drawing.Point(55, 379)
        Me.BotonNuevoCaballo.Name = "BotonNuevoCaballo"
        Me.BotonNuevoCaballo.Size = New System.Drawing.Size(103, 31)
        Me.BotonNuevoCaballo.TabIndex = 6
        Me.BotonNuevoCaballo.Text = "_intl_ADDH_NuevoCaballo_"
        '
        'BotonAgregarCaballo
        '
        Me.BotonAgregarCaballo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BotonAgregarCaballo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BalloonToolTip1.SetBalloonText(Me.BotonAgregarCaballo, Nothing)
        Me.BotonAgregarCaballo.ColorBorde = System.Drawing.Color.Black
        Me.BotonAgregarCaballo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.BotonAgregarCaballo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.BotonAgregarCaballo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.BotonAgregarCaballo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.BotonAgregarCaballo.ColorInicial = System.Drawing.Color.Peru
        Me.BotonAgregarCaballo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.BotonAgregarCaballo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.BotonAgregarCaballo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonAgregarCaballo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BotonAgregarCaballo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAgregarCaballo.ForeColor = System.Drawing.Color.Black
        Me.BotonAgregarCaballo.Location = New System.Drawing.Point(317, 378)
        Me.BotonAgregarCaballo.Name = "BotonAgregarCaballo"
        Me.BotonAgregarCaballo.Size = New System.Drawing.Size(159, 34)
        Me.BotonAgregarCaballo.TabIndex = 4
        Me.BotonAgregarCaballo.Text = "_intl_ADDH_GUARDARCaballo_"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Panel1, Nothing)
        Me.Panel1.Controls.Add(Me.XPanderList1)
        Me.Panel1.Location = New System.Drawing.Point(32, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(630, 287)
        Me.Panel1.TabIndex = 26
        '
        'XPanderList1
        '
        Me.XPanderList1.AutoScroll = True
        Me.XPanderList1.BackColor = System.Drawing.Color.Transparent
        Me.XPanderList1.BackColorDark = System.Drawing.Color.Transparent
        Me.XPanderList1.BackColorLight = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.XPanderList1, Nothing)
        Me.XPanderList1.Controls.Add(Me.XPInformacion)
        Me.XPanderList1.Controls.Add(Me.XPSeñasParticulares)
        Me.XPanderList1.Controls.Add(Me.XPDatosBasicos)
        Me.XPanderList1.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPanderList1.Location = New System.Drawing.Point(0, 0)
        Me.XPanderList1.Name = "XPanderList1"
        Me.XPanderList1.Size = New System.Drawing.Size(613, 800)
        Me.XPanderList1.TabIndex = 0
        '
        'XPInformacion
        '
        Me.XPInformacion.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.XPInformacion, Nothing)
        Me.XPInformacion.BorderStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.XPInformacion.CaptionCurveRadius = 0
        Me.XPInformacion.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPInformacion.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.All
        Me.XPInformacion.CaptionHeight = 27
        Me.XPInformacion.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPInformacion.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPInformacion.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.FullGradient
        Me.XPInformacion.CaptionText = "_intl_ADDH_OtraInformacion_"
        Me.XPInformacion.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.MiddleCenter
        Me.XPInformacion.CaptionTextColor = System.Drawing.Color.Black
        Me.XPInformacion.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPInformacion.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.StrechChevron
        Me.XPInformacion.CollapsedHighlightImage = CType(resources.GetObject("XPInformacion.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPInformacion.CollapsedImage = CType(resources.GetObject("XPInformacion.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPInformacion.Controls.Add(Me.btnAgregarPropietario)
        Me.XPInformacion.Controls.Add(Me.ComboPropietario)
        Me.XPInformacion.Controls.Add(Me.Label2)
        Me.XPInformacion.Controls.Add(Me.ComboCriador)
        Me.XPInformacion.Controls.Add(Me.btnAgregarCriador)
        Me.XPInformacion.Controls.Add(Me.Label8)
        Me.XPInformacion.Controls.Add(Me.TBLocalidad)
        Me.XPInformacion.Controls.Add(Me.TBCabaña)
        Me.XPInformacion.Controls.Add(Me.Label15)
        Me.XPInformacion.Controls.Add(Me.Label14)
        Me.XPInformacion.Controls.Add(Me.TBDescripcion)
        Me.XPInformacion.Controls.Add(Me.Label9)
        Me.XPInformacion.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPInformacion.DockPadding.Top = 27
        Me.XPInformacion.ExpandedHighlightImage = CType(resources.GetObject("XPInformacion.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPInformacion.ExpandedImage = CType(resources.GetObject("XPInformacion.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPInformacion.Location = New System.Drawing.Point(0, 460)
        Me.XPInformacion.Name = "XPInformacion"
        Me.XPInformacion.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPInformacion.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPInformacion.PaneTopLeftColor = System.Drawing.Color.Linen
        Me.XPInformacion.Size = New System.Drawing.Size(613, 230)
        Me.XPInformacion.TabIndex = 2
        Me.XPInformacion.Tag = 0
        Me.XPInformacion.TooltipText = Nothing
        '
        'XPSeñasParticulares
        '
        Me.XPSeñasParticulares.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.XPSeñasParticulares, Nothing)
        Me.XPSeñasParticulares.BorderStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.XPSeñasParticulares.CaptionCurveRadius = 0
        Me.XPSeñasParticulares.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPSeñasParticulares.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.All
        Me.XPSeñasParticulares.CaptionHeight = 27
        Me.XPSeñasParticulares.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPSeñasParticulares.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPSeñasParticulares.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.FullGradient
        Me.XPSeñasParticulares.CaptionText = "_intl_ADDH_SeñasParticulares_"
        Me.XPSeñasParticulares.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.MiddleCenter
        Me.XPSeñasParticulares.CaptionTextColor = System.Drawing.Color.Black
        Me.XPSeñasParticulares.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPSeñasParticulares.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.StrechChevron
        Me.XPSeñasParticulares.CollapsedHighlightImage = CType(resources.GetObject("XPSeñasParticulares.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPSeñasParticulares.CollapsedImage = CType(resources.GetObject("XPSeñasParticulares.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPSeñasParticulares.Controls.Add(Me.btnAddSeñasPatas)
        Me.XPSeñasParticulares.Controls.Add(Me.btnAddSeñasCabeza)
        Me.XPSeñasParticulares.Controls.Add(Me.btnAddSeñasCuerpo)
        Me.XPSeñasParticulares.Controls.Add(Me.PictureBox4)
        Me.XPSeñasParticulares.Controls.Add(Me.PictureBox3)
        Me.XPSeñasParticulares.Controls.Add(Me.comboSeñasPatas)
        Me.XPSeñasParticulares.Controls.Add(Me.comboSeñasCabeza)
        Me.XPSeñasParticulares.Controls.Add(Me.comboSeñasCuerpo)
        Me.XPSeñasParticulares.Controls.Add(Me.Label21)
        Me.XPSeñasParticulares.Controls.Add(Me.Label22)
        Me.XPSeñasParticulares.Controls.Add(Me.Label23)
        Me.XPSeñasParticulares.Controls.Add(Me.PictureBox2)
        Me.XPSeñasParticulares.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPSeñasParticulares.DockPadding.Top = 27
        Me.XPSeñasParticulares.ExpandedHighlightImage = CType(resources.GetObject("XPSeñasParticulares.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPSeñasParticulares.ExpandedImage = CType(resources.GetObject("XPSeñasParticulares.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPSeñasParticulares.Location = New System.Drawing.Point(0, 230)
        Me.XPSeñasParticulares.Name = "XPSeñasParticulares"
        Me.XPSeñasParticulares.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPSeñasParticulares.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPSeñasParticulares.PaneTopLeftColor = System.Drawing.Color.Linen
        Me.XPSeñasParticulares.Size = New System.Drawing.Size(613, 230)
        Me.XPSeñasParticulares.TabIndex = 1
        Me.XPSeñasParticulares.Tag = 1
        Me.XPSeñasParticulares.TooltipText = Nothing
        '
        'btnAddSeñasPatas
        '
        Me.btnAddSeñasPatas.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnAddSeñasPatas, Nothing)
        Me.btnAddSeñasPatas.ColorBorde = System.Drawing.Color.Black
        Me.btnAddSeñasPatas.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAddSeñasPatas.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAddSeñasPatas.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAddSeñasPatas.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAddSeñasPatas.ColorInicial = System.Drawing.Color.Peru
        Me.btnAddSeñasPatas.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAddSeñasPatas.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAddSeñasPatas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddSeñasPatas.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddSeñasPatas.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddSeñasPatas.ForeColor = System.Drawing.Color.White
        Me.btnAddSeñasPatas.Location = New System.Drawing.Point(570, 148)
        Me.btnAddSeñasPatas.Name = "btnAddSeñasPatas"
        Me.btnAddSeñasPatas.Size = New System.Drawing.Size(22, 22)
        Me.btnAddSeñasPatas.TabIndex = 32
        Me.btnAddSeñasPatas.Text = "+"
        '
        'btnAddSeñasCabeza
        '
        Me.btnAddSeñasCabeza.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnAddSeñasCabeza, Nothing)
        Me.btnAddSeñasCabeza.ColorBorde = System.Drawing.Color.Black
        Me.btnAddSeñasCabeza.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAddSeñasCabeza.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAddSeñasCabeza.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAddSeñasCabeza.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAddSeñasCabeza.ColorInicial = System.Drawing.Color.Peru
        Me.btnAddSeñasCabeza.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAddSeñasCabeza.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAddSeñasCabeza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddSeñasCabeza.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddSeñasCabeza.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddSeñasCabeza.ForeColor = System.Drawing.Color.White
        Me.btnAddSeñasCabeza.Location = New System.Drawing.Point(570, 103)
        Me.btnAddSeñasCabeza.Name = "btnAddSeñasCabeza"
        Me.btnAddSeñasCabeza.Size = New System.Drawing.Size(22, 22)
        Me.btnAddSeñasCabeza.TabIndex = 31
        Me.btnAddSeñasCabeza.Text = "+"
        '
        'btnAddSeñasCuerpo
        '
        Me.btnAddSeñasCuerpo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnAddSeñasCuerpo, Nothing)
        Me.btnAddSeñasCuerpo.ColorBorde = System.Drawing.Color.Black
        Me.btnAddSeñasCuerpo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAddSeñasCuerpo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAddSeñasCuerpo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAddSeñasCuerpo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAddSeñasCuerpo.ColorInicial = System.Drawing.Color.Peru
        Me.btnAddSeñasCuerpo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAddSeñasCuerpo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAddSeñasCuerpo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddSeñasCuerpo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddSeñasCuerpo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddSeñasCuerpo.ForeColor = System.Drawing.Color.White
        Me.btnAddSeñasCuerpo.Location = New System.Drawing.Point(570, 58)
        Me.btnAddSeñasCuerpo.Name = "btnAddSeñasCuerpo"
        Me.btnAddSeñasCuerpo.Size = New System.Drawing.Size(22, 22)
        Me.btnAddSeñasCuerpo.TabIndex = 30
        Me.btnAddSeñasCuerpo.Text = "+"
        '
        'PictureBox4
        '
        Me.BalloonToolTip1.SetBalloonText(Me.PictureBox4, Nothing)
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(498, 142)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(67, 42)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 29
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.BalloonToolTip1.SetBalloonText(Me.PictureBox3, Nothing)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(501, 92)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(54, 43)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 28
        Me.PictureBox3.TabStop = False
        '
        'comboSeñasPatas
        '
        Me.BalloonToolTip1.SetBalloonText(Me.comboSeñasPatas, Nothing)
        Me.comboSeñasPatas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboSeñasPatas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboSeñasPatas.ForeColor = System.Drawing.Color.Black
        Me.comboSeñasPatas.Items.AddRange(New Object() {"", "Alto, Alto, Alto, Alto", "Alto, Alto, Alto, Bajo", "Alto, Alto, Alto, Medio", "Alto, Alto, Bajo, Alto", "Alto, Alto, Bajo, Bajo", "Alto, Alto, Bajo, Medio", "Alto, Alto, Medio, Alto", "Alto, Alto, Medio, Bajo", "Alto, Alto, Medio, Medio", "Alto, Bajo, Alto, Alto", "Alto, Bajo, Alto, Bajo", "Alto, Bajo, Alto, Medio", "Alto, Bajo, Bajo, Alto", "Alto, Bajo, Bajo, Bajo", "Alto, Bajo, Bajo, Medio", "Alto, Bajo, Medio, Alto", "Alto, Bajo, Medio, Bajo", "Alto, Bajo, Medio, Medio", "Alto, Medio, Alto, Alto", "Alto, Medio, Alto, Bajo", "Alto, Medio, Alto, Medio", "Alto, Medio, Bajo, Alto", "Alto, Medio, Bajo, Bajo", "Alto, Medio, Bajo, Medio", "Alto, Medio, Medio, Alto", "Alto, Medio, Medio, Bajo", "Alto, Medio, Medio, Medio", "Bajo, Alto, Alto, Alto", "Bajo, Alto, Alto, Bajo", "Bajo, Alto, Alto, Medio", "Bajo, Alto, Bajo, Alto", "Bajo, Alto, Bajo, Bajo", "Bajo, Alto, Bajo, Medio", "Bajo, Alto, Medio, Alto", "Bajo, Alto, Medio, Bajo", "Bajo, Alto, Medio, Medio", "Bajo, Bajo, Alto, Alto", "Bajo, Bajo, Alto, Bajo", "Bajo, Bajo, Alto, Medio", "Bajo, Bajo, Bajo, Alto", "Bajo, Bajo, Bajo, Bajo", "Bajo, Bajo, Bajo, Medio", "Bajo, Bajo, Medio, Alto", "Bajo, Bajo, Medio, Bajo", "Bajo, Bajo, Medio, Medio", "Bajo, Medio, Alto, Alto", "Bajo, Medio, Alto, Bajo", "Bajo, Medio, Alto, Medio", "Bajo, Medio, Bajo, Alto", "Bajo, Medio, Bajo, Bajo", "Bajo, Medio, Bajo, Medio", "Bajo, Medio, Medio, Alto", "Bajo, Medio, Medio, Bajo", "Bajo, Medio, Medio, Medio", "Medio, Alto, Alto, Alto", "Medio, Alto, Alto, Bajo", "Medio, Alto, Alto, Medio", "Medio, Alto, Bajo, Alto", "Medio, Alto, Bajo, Bajo", "Medio, Alto, Bajo, Medio", "Medio, Alto, Medio, Alto", "Medio, Alto, Medio, Bajo", "Medio, Alto, Medio, Medio", "Medio, Bajo, Alto, Alto", "Medio, Bajo, Alto, Bajo", "Medio, Bajo, Alto, Medio", "Medio, Bajo, Bajo, Alto", "Medio, Bajo, Bajo, Bajo", "Medio, Bajo, Bajo, Medio", "Medio, Bajo, Medio, Alto", "Medio, Bajo, Medio, Bajo", "Medio, Bajo, Medio, Medio", "Medio, Medio, Alto, Alto", "Medio, Medio, Alto, Bajo", "Medio, Medio, Alto, Medio", "Medio, Medio, Bajo, Alto", "Medio, Medio, Bajo, Bajo", "Medio, Medio, Bajo, Medio", "Medio, Medio, Medio, Alto", "Medio, Medio, Medio, Bajo", "Medio, Medio, Medio, Medio"})
        Me.comboSeñasPatas.Location = New System.Drawing.Point(180, 149)
        Me.comboSeñasPatas.Name = "comboSeñasPatas"
        Me.comboSeñasPatas.Size = New System.Drawing.Size(305, 21)
        Me.comboSeñasPatas.TabIndex = 2
        '
        'comboSeñasCabeza
        '
        Me.BalloonToolTip1.SetBalloonText(Me.comboSeñasCabeza, Nothing)
        Me.comboSeñasCabeza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboSeñasCabeza.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboSeñasCabeza.ForeColor = System.Drawing.Color.Black
        Me.comboSeñasCabeza.Items.AddRange(New Object() {"", "Bebeblanco", "Careto", "Cordón", "Estrella", "Lucero"})
        Me.comboSeñasCabeza.Location = New System.Drawing.Point(180, 104)
        Me.comboSeñasCabeza.Name = "comboSeñasCabeza"
        Me.comboSeñasCabeza.Size = New System.Drawing.Size(305, 21)
        Me.comboSeñasCabeza.TabIndex = 1
        '
        'comboSeñasCuerpo
        '
        Me.BalloonToolTip1.SetBalloonText(Me.comboSeñasCuerpo, Nothing)
        Me.comboSeñasCuerpo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboSeñasCuerpo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboSeñasCuerpo.ForeColor = System.Drawing.Color.Black
        Me.comboSeñasCuerpo.Items.AddRange(New Object() {"", "-----", "-----", "Blanket", "Copos de Nieve", "Escarchado", "Few Spot Leopard", "Frost", "Leopard", "Leopardo", "Manta Blanca", "Manta Moteada", "Mármol", "Overo", "Poco Marcado", "Snowflake", "Solid", "Sólido", "Tobiano", "Tovero", "Varnish"})
        Me.comboSeñasCuerpo.Location = New System.Drawing.Point(180, 59)
        Me.comboSeñasCuerpo.Name = "comboSeñasCuerpo"
        Me.comboSeñasCuerpo.Size = New System.Drawing.Size(305, 21)
        Me.comboSeñasCuerpo.TabIndex = 0
        '
        'Label21
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label21, Nothing)
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(-14, 152)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(184, 14)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "_intl_ADDH_SeñasPatas_"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label22, Nothing)
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(-14, 107)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(184, 14)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "_intl_ADDH_SeñasCabeza_"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label23, Nothing)
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(-13, 62)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(183, 14)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "_intl_ADDH_SeñasCuerpo_"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.BalloonToolTip1.SetBalloonText(Me.PictureBox2, Nothing)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(492, 47)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(79, 51)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 27
        Me.PictureBox2.TabStop = False
        '
        'XPDatosBasicos
        '
        Me.XPDatosBasicos.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.XPDatosBasicos, Nothing)
        Me.XPDatosBasicos.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.XPDatosBasicos.CaptionCurveRadius = 15
        Me.XPDatosBasicos.CaptionFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPDatosBasicos.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.NoWrap
        Me.XPDatosBasicos.CaptionHeight = 27
        Me.XPDatosBasicos.CaptionLeftColor = System.Drawing.Color.Peru
        Me.XPDatosBasicos.CaptionRightColor = System.Drawing.Color.NavajoWhite
        Me.XPDatosBasicos.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.FullGradient
        Me.XPDatosBasicos.CaptionText = "_intl_ADDH_DatosCaballos_"
        Me.XPDatosBasicos.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.MiddleCenter
        Me.XPDatosBasicos.CaptionTextColor = System.Drawing.Color.Black
        Me.XPDatosBasicos.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPDatosBasicos.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.StrechChevron
        Me.XPDatosBasicos.CollapsedHighlightImage = CType(resources.GetObject("XPDatosBasicos.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPDatosBasicos.CollapsedImage = CType(resources.GetObject("XPDatosBasicos.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPDatosBasicos.Controls.Add(Me.btnCheckNames)
        Me.XPDatosBasicos.Controls.Add(Me.TBNombre)
        Me.XPDatosBasicos.Controls.Add(Me.Label10)
        Me.XPDatosBasicos.Controls.Add(Me.txtMicrochip)
        Me.XPDatosBasicos.Controls.Add(Me.CheckFecha)
        Me.XPDatosBasicos.Controls.Add(Me.btnAddCategoria)
        Me.XPDatosBasicos.Controls.Add(Me.btnAddPelo)
        Me.XPDatosBasicos.Controls.Add(Me.btnAddRaza)
        Me.XPDatosBasicos.Controls.Add(Me.btnAddAsociacion)
        Me.XPDatosBasicos.Controls.Add(Me.Label12)
        Me.XPDatosBasicos.Controls.Add(Me.ComboAsociacion)
        Me.XPDatosBasicos.Controls.Add(Me.Label11)
        Me.XPDatosBasicos.Controls.Add(Me.TBADN)
        Me.XPDatosBasicos.Controls.Add(Me.Label3)
        Me.XPDatosBasicos.Controls.Add(Me.ComboRazas)
        Me.XPDatosBasicos.Controls.Add(Me.CheckSinBU)
        Me.XPDatosBasicos.Controls.Add(Me.Label1)
        Me.XPDatosBasicos.Controls.Add(Me.Label7)
        Me.XPDatosBasicos.Controls.Add(Me.DateNacim)
        Me.XPDatosBasicos.Controls.Add(Me.Label6)
        Me.XPDatosBasicos.Controls.Add(Me.Label5)
        Me.XPDatosBasicos.Controls.Add(Me.Label4)
        Me.XPDatosBasicos.Controls.Add(Me.LabelBU)
        Me.XPDatosBasicos.Controls.Add(Me.CheckInscripto)
        Me.XPDatosBasicos.Controls.Add(Me.TBRP)
        Me.XPDatosBasicos.Controls.Add(Me.ComboPelos)
        Me.XPDatosBasicos.Controls.Add(Me.TBBU)
        Me.XPDatosBasicos.Controls.Add(Me.lblCategoria)
        Me.XPDatosBasicos.Controls.Add(Me.ComboCategoria)
        Me.XPDatosBasicos.Controls.Add(Me.ComboBoxSexo)
        Me.XPDatosBasicos.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPDatosBasicos.DockPadding.Top = 27
        Me.XPDatosBasicos.ExpandedHighlightImage = CType(resources.GetObject("XPDatosBasicos.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPDatosBasicos.ExpandedImage = CType(resources.GetObject("XPDatosBasicos.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPDatosBasicos.Location = New System.Drawing.Point(0, 0)
        Me.XPDatosBasicos.Name = "XPDatosBasicos"
        Me.XPDatosBasicos.PaneBottomRightColor = System.Drawing.Color.Moccasin
        Me.XPDatosBasicos.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPDatosBasicos.PaneTopLeftColor = System.Drawing.Color.Linen
        Me.XPDatosBasicos.Size = New System.Drawing.Size(613, 230)
        Me.XPDatosBasicos.TabIndex = 0
        Me.XPDatosBasicos.Tag = 2
        Me.XPDatosBasicos.TooltipText = Nothing
        '
        'btnCheckNames
        '
        Me.btnCheckNames.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnCheckNames, Nothing)
        Me.btnCheckNames.ColorBorde = System.Drawing.Color.Black
        Me.btnCheckNames.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCheckNames.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCheckNames.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCheckNames.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCheckNames.ColorInicial = System.Drawing.Color.Peru
        Me.btnCheckNames.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCheckNames.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCheckNames.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCheckNames.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCheckNames.Enabled = False
        Me.btnCheckNames.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckNames.ForeColor = System.Drawing.Color.White
        Me.btnCheckNames.Location = New System.Drawing.Point(452, 37)
        Me.btnCheckNames.MargenIcono = 2
        Me.btnCheckNames.Name = "btnCheckNames"
        Me.btnCheckNames.Size = New System.Drawing.Size(24, 24)
        Me.btnCheckNames.TabIndex = 47
        Me.btnCheckNames.Text = "@"
        '
        'Label10
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label10, Nothing)
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(288, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 16)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "_intl_L_Microchip_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMicrochip
        '
        Me.BalloonToolTip1.SetBalloonText(Me.txtMicrochip, Nothing)
        Me.txtMicrochip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMicrochip.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMicrochip.ForeColor = System.Drawing.Color.Black
        Me.txtMicrochip.Location = New System.Drawing.Point(414, 118)
        Me.txtMicrochip.MaxLength = 50
        Me.txtMicrochip.Name = "txtMicrochip"
        Me.txtMicrochip.Size = New System.Drawing.Size(191, 21)
        Me.txtMicrochip.TabIndex = 10
        Me.txtMicrochip.Text = ""
        '
        'CheckFecha
        '
        Me.BalloonToolTip1.SetBalloonText(Me.CheckFecha, Nothing)
        Me.CheckFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckFecha.ForeColor = System.Drawing.Color.Black
        Me.CheckFecha.Location = New System.Drawing.Point(536, 91)
        Me.CheckFecha.Name = "CheckFecha"
        Me.CheckFecha.Size = New System.Drawing.Size(100, 24)
        Me.CheckFecha.TabIndex = 7
        Me.CheckFecha.Text = "_intl_ADDH_SinFecha_"
        '
        'btnAddCategoria
        '
        Me.btnAddCategoria.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnAddCategoria, Nothing)
        Me.btnAddCategoria.ColorBorde = System.Drawing.Color.Black
        Me.btnAddCategoria.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAddCategoria.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAddCategoria.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAddCategoria.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAddCategoria.ColorInicial = System.Drawing.Color.Peru
        Me.btnAddCategoria.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAddCategoria.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAddCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddCategoria.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddCategoria.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCategoria.ForeColor = System.Drawing.Color.White
        Me.btnAddCategoria.Location = New System.Drawing.Point(261, 169)
        Me.btnAddCategoria.Name = "btnAddCategoria"
        Me.btnAddCategoria.Size = New System.Drawing.Size(22, 22)
        Me.btnAddCategoria.TabIndex = 15
        Me.btnAddCategoria.Text = "+"
        '
        'btnAddPelo
        '
        Me.btnAddPelo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnAddPelo, Nothing)
        Me.btnAddPelo.ColorBorde = System.Drawing.Color.Black
        Me.btnAddPelo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAddPelo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAddPelo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAddPelo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAddPelo.ColorInicial = System.Drawing.Color.Peru
        Me.btnAddPelo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAddPelo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAddPelo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddPelo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddPelo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddPelo.ForeColor = System.Drawing.Color.White
        Me.btnAddPelo.Location = New System.Drawing.Point(583, 166)
        Me.btnAddPelo.Name = "btnAddPelo"
        Me.btnAddPelo.Size = New System.Drawing.Size(22, 22)
        Me.btnAddPelo.TabIndex = 17
        Me.btnAddPelo.Text = "+"
        '
        'btnAddRaza
        '
        Me.btnAddRaza.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnAddRaza, Nothing)
        Me.btnAddRaza.ColorBorde = System.Drawing.Color.Black
        Me.btnAddRaza.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAddRaza.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAddRaza.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAddRaza.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAddRaza.ColorInicial = System.Drawing.Color.Peru
        Me.btnAddRaza.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAddRaza.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAddRaza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddRaza.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddRaza.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddRaza.ForeColor = System.Drawing.Color.White
        Me.btnAddRaza.Location = New System.Drawing.Point(261, 118)
        Me.btnAddRaza.Name = "btnAddRaza"
        Me.btnAddRaza.Size = New System.Drawing.Size(22, 22)
        Me.btnAddRaza.TabIndex = 9
        Me.btnAddRaza.Text = "+"
        '
        'btnAddAsociacion
        '
        Me.btnAddAsociacion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnAddAsociacion, Nothing)
        Me.btnAddAsociacion.ColorBorde = System.Drawing.Color.Black
        Me.btnAddAsociacion.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAddAsociacion.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAddAsociacion.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAddAsociacion.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAddAsociacion.ColorInicial = System.Drawing.Color.Peru
        Me.btnAddAsociacion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAddAsociacion.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAddAsociacion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddAsociacion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddAsociacion.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAsociacion.ForeColor = System.Drawing.Color.White
        Me.btnAddAsociacion.Location = New System.Drawing.Point(261, 144)
        Me.btnAddAsociacion.Name = "btnAddAsociacion"
        Me.btnAddAsociacion.Size = New System.Drawing.Size(22, 22)
        Me.btnAddAsociacion.TabIndex = 12
        Me.btnAddAsociacion.Text = "+"
        '
        'Label12
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label12, Nothing)
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(-49, 146)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(144, 16)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "_intl_L_Asociacion_"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboAsociacion
        '
        Me.BalloonToolTip1.SetBalloonText(Me.ComboAsociacion, Nothing)
        Me.ComboAsociacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAsociacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboAsociacion.ForeColor = System.Drawing.Color.Black
        Me.ComboAsociacion.Location = New System.Drawing.Point(102, 144)
        Me.ComboAsociacion.Name = "ComboAsociacion"
        Me.ComboAsociacion.Size = New System.Drawing.Size(157, 21)
        Me.ComboAsociacion.TabIndex = 11
        '
        'Label11
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label11, Nothing)
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(313, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(99, 16)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "_intl_L_ADN_"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBADN
        '
        Me.BalloonToolTip1.SetBalloonText(Me.TBADN, Nothing)
        Me.TBADN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBADN.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBADN.ForeColor = System.Drawing.Color.Black
        Me.TBADN.Location = New System.Drawing.Point(414, 142)
        Me.TBADN.MaxLength = 50
        Me.TBADN.Name = "TBADN"
        Me.TBADN.Size = New System.Drawing.Size(191, 21)
        Me.TBADN.TabIndex = 13
        Me.TBADN.Text = ""
        '
        'Label3
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label3, Nothing)
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(-46, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 16)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "_intl_L_Raza_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboRazas
        '
        Me.BalloonToolTip1.SetBalloonText(Me.ComboRazas, Nothing)
        Me.ComboRazas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboRazas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboRazas.ForeColor = System.Drawing.Color.Black
        Me.ComboRazas.Items.AddRange(New Object() {"", "Appaloosa", "Half Apaloosa", "Half Paint", "Paint Horse", "Quarter Horse", "----------------------", "", "Akhal-Teké", "Albino", "Alter Real", "Andaluz", "Appaloosa", "Ardenés", "Asturcón", "Aveliñes", "Azteca", "Bávaro", "Berberisco", "Bereber", "Boloñes", "Brabante", "Bretón", "Brumby", "Buckskin", "Budyonny", "Camargués", "Caspio", "Cleveland Bay", "Clydesdale", "Cob Galés", "Comtois", "Connemara", "Criollo", "Cruzado", "Cruzado Americano", "Cruzado Argentino", "Dales", "Dartmoor", "Dole", "Falabella", "Fell", "Fjord", "Fox Trotter Misouri", "Frederiksborg", "Freiberger", "Frison", "Gelderland", "Gotland", "Groningen", "Hackney", "Haflinger", "Half Quarter", "Hannoveriano", "Holandés sangre caliente", "Holstien", "Húngaro", "Hunter Irlandés", "Kabardin", "Karabakh", "Karabair", "Kladruber", "Lipizzano", "Lusitano", "Mallorquin", "Menorquina", "Mongol", "Morgan Horse", "Mustang", "Nonius", "Noriker", "Olndenburgo", "Paint Horse", "Palomino", "Paso fino", "Paso de Tennesee", "Percheron Francés", "Peruano de paso", "Pinto", "Poni Americano", "Poni cruzado", "Poni de los Fiordos", "Poni de silla Inglés", "Poni Galés", "Poni Montañas Rocosas", "Poni Pintado Inglés", "Poni Shetland", "Pura raza española", "Pura sangre anglo-árabe", "Pura sangre árabe", "Pura sangre inglés", "Quarab", "Quarter Horse", "Salernitano", "San Fratelano", "Shagya", "Shire", "Silla Americano", "Silla Francés", "Silla Italiano", "Sorraia", "Sueco del Norte", "Sueco sagre caliente", "Suizo sangre caliente", "Tarpán", "Tersk", "Tiro Danés", "Tiro Holandés", "Tiro Irlandés", "Tiro Pesado del Rin", "Tiro de Schleswig", "Toric", "Trakhner", "Trotón Francés", "Trotón de Orlov", "Viatka", "Vladimir", "Waler", "Waler Australiano", "Westfaliano", "Wielkopolski", "Otra raza"})
        Me.ComboRazas.Location = New System.Drawing.Point(102, 118)
        Me.ComboRazas.Name = "ComboRazas"
        Me.ComboRazas.Size = New System.Drawing.Size(157, 21)
        Me.ComboRazas.TabIndex = 8
        '
        'CheckSinBU
        '
        Me.BalloonToolTip1.SetBalloonText(Me.CheckSinBU, Nothing)
        Me.CheckSinBU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSinBU.ForeColor = System.Drawing.Color.Black
        Me.CheckSinBU.Location = New System.Drawing.Point(222, 64)
        Me.CheckSinBU.Name = "CheckSinBU"
        Me.CheckSinBU.Size = New System.Drawing.Size(100, 24)
        Me.CheckSinBU.TabIndex = 3
        Me.CheckSinBU.Text = "_intl_ADDH_SinBU_"
        '
        'pbAdd
        '
        Me.pbAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbAdd.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.pbAdd, Nothing)
        Me.pbAdd.Location = New System.Drawing.Point(4, 350)
        Me.pbAdd.Name = "pbAdd"
        Me.pbAdd.Size = New System.Drawing.Size(48, 48)
        Me.pbAdd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbAdd.TabIndex = 50
        Me.pbAdd.TabStop = False
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Vertical
        Me.MgSeparador2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.MgSeparador2, Nothing)
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(24, 360)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(671, 7)
        Me.MgSeparador2.TabIndex = 57
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.MgSeparador1, Nothing)
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(0, 315)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(681, 7)
        Me.MgSeparador1.TabIndex = 58
        '
        'BalloonToolTip1
        '
        Me.BalloonToolTip1.BackColor = System.Drawing.SystemColors.Info
        Me.BalloonToolTip1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.BalloonToolTip1.Icon = CustomTooltip.BalloonToolTip.BalloonIcons.Info
        Me.BalloonToolTip1.Title = "Nuevo Caballo"
        '
        'frmAgregarCaballo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(694, 418)
        Me.Controls.Add(Me.pbAdd)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BotonAgregarCaballo)
        Me.Controls.Add(Me.BotonNuevoCaballo)
        Me.Controls.Add(Me.BotonVOLVER)
        Me.Controls.Add(Me.btnAgregarImgs)
        Me.Controls.Add(Me.btnAgregarComp)
        Me.Controls.Add(Me.btnEstadoActual)
        Me.Controls.Add(Me.btnAgregarPadres)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAgregarCaballo"
        Me.Opacity = 1
        Me.Text = "_intl_ADDH_TituloNuevo_"
        Me.Panel1.ResumeLayout(False)
        Me.XPanderList1.ResumeLayout(False)
        Me.XPInformacion.ResumeLayout(False)
        Me.XPSeñasParticulares.ResumeLayout(False)
        Me.XPDatosBasicos.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
