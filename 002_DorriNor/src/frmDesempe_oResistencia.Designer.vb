Partial Class frmDesempeñoResistencia
    Inherits VentanaBaseTraining

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MgButton1 As CommonUI.MGButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents XPanderList1 As XPanderControl.XPanderList
    Friend WithEvents lblEdad As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblRP As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFechaInicio As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCantSesiones As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCompetencia As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ContenedorBitacora As System.Windows.Forms.Panel
    Friend WithEvents XPPulsaciones As XPanderControl.XPander
    Friend WithEvents XPVelocidades As XPanderControl.XPander
    Friend WithEvents XPBitacora As XPanderControl.XPander
    Friend WithEvents XPDistancias As XPanderControl.XPander
    Friend WithEvents PanelContenidos As System.Windows.Forms.Panel
    Friend WithEvents XPGeneral As XPanderControl.XPander
    Friend WithEvents rbPulsacionesAlto As System.Windows.Forms.RadioButton
    Friend WithEvents rbPulsacionesMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbPulsacionesTodas As System.Windows.Forms.RadioButton
    Friend WithEvents rbVelPromedio As System.Windows.Forms.RadioButton
    Friend WithEvents zgcDesempeño As ZedGraph.ZedGraphControl
    Friend WithEvents rbPulsacionesBajo As System.Windows.Forms.RadioButton
    Friend WithEvents rbPulsacionesGral As System.Windows.Forms.RadioButton
    Friend WithEvents rbVelocidadGral As System.Windows.Forms.RadioButton
    Friend WithEvents rbDistanciasGral As System.Windows.Forms.RadioButton
    Friend WithEvents rbDistancias As System.Windows.Forms.RadioButton
    Friend WithEvents rbVelocidadA As System.Windows.Forms.RadioButton
    Friend WithEvents rbVelocidadM As System.Windows.Forms.RadioButton
    Friend WithEvents rbVelocidadB As System.Windows.Forms.RadioButton
    Friend WithEvents rbDistanciaA As System.Windows.Forms.RadioButton
    Friend WithEvents rbDistanciaM As System.Windows.Forms.RadioButton
    Friend WithEvents rbDistanciaBaja As System.Windows.Forms.RadioButton
    Friend WithEvents MgPicture1 As CommonUI.MGPicture
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDesempeñoResistencia))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MgPicture1 = New CommonUI.MGPicture
        Me.lblFechaInicio = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblCantSesiones = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblCompetencia = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblEdad = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblRP = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.MgButton1 = New CommonUI.MGButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.XPanderList1 = New XPanderControl.XPanderList
        Me.XPBitacora = New XPanderControl.XPander
        Me.XPVelocidades = New XPanderControl.XPander
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.rbVelocidadA = New System.Windows.Forms.RadioButton
        Me.rbVelocidadM = New System.Windows.Forms.RadioButton
        Me.rbVelocidadB = New System.Windows.Forms.RadioButton
        Me.rbVelPromedio = New System.Windows.Forms.RadioButton
        Me.XPPulsaciones = New XPanderControl.XPander
        Me.rbPulsacionesAlto = New System.Windows.Forms.RadioButton
        Me.rbPulsacionesMedio = New System.Windows.Forms.RadioButton
        Me.rbPulsacionesBajo = New System.Windows.Forms.RadioButton
        Me.rbPulsacionesTodas = New System.Windows.Forms.RadioButton
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.XPDistancias = New XPanderControl.XPander
        Me.rbDistanciaA = New System.Windows.Forms.RadioButton
        Me.rbDistanciaM = New System.Windows.Forms.RadioButton
        Me.rbDistanciaBaja = New System.Windows.Forms.RadioButton
        Me.rbDistancias = New System.Windows.Forms.RadioButton
        Me.XPGeneral = New XPanderControl.XPander
        Me.rbDistanciasGral = New System.Windows.Forms.RadioButton
        Me.rbVelocidadGral = New System.Windows.Forms.RadioButton
        Me.rbPulsacionesGral = New System.Windows.Forms.RadioButton
        Me.PanelContenidos = New System.Windows.Forms.Panel
        Me.zgcDesempeño = New ZedGraph.ZedGraphControl
        Me.ContenedorBitacora = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.XPanderList1.SuspendLayout()
        Me.XPVelocidades.SuspendLayout()
        Me.XPPulsaciones.SuspendLayout()
        Me.XPDistancias.SuspendLayout()
        Me.XPGeneral.SuspendLayout()
        Me.PanelContenidos.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MidnightBlue
        Me.Panel1.Controls.Add(Me.MgPicture1)
        Me.Panel1.Controls.Add(Me.lblFechaInicio)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblCantSesiones)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lblCompetencia)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lblEdad)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblRP)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblNombre)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(794, 100)
        Me.Panel1.TabIndex = 0
        '
        'MgPicture1
        '
        Me.MgPicture1.BackColor = System.Drawing.Color.Brown
        Me.MgPicture1.Imagen = Nothing
        Me.MgPicture1.Location = New System.Drawing.Point(5, 4)
        Me.MgPicture1.Name = "MgPicture1"
        Me.MgPicture1.Size = New System.Drawing.Size(129, 92)
        Me.MgPicture1.TabIndex = 33
        '
        'lblFechaInicio
        '
        Me.lblFechaInicio.BackColor = System.Drawing.Color.Azure
        Me.lblFechaInicio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFechaInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaInicio.Location = New System.Drawing.Point(665, 56)
        Me.lblFechaInicio.Name = "lblFechaInicio"
        Me.lblFechaInicio.Size = New System.Drawing.Size(109, 23)
        Me.lblFechaInicio.TabIndex = 25
        Me.lblFechaInicio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(556, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 23)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "_intl_CE_Inicio_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCantSesiones
        '
        Me.lblCantSesiones.BackColor = System.Drawing.Color.Azure
        Me.lblCantSesiones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCantSesiones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantSesiones.Location = New System.Drawing.Point(505, 56)
        Me.lblCantSesiones.Name = "lblCantSesiones"
        Me.lblCantSesiones.Size = New System.Drawing.Size(51, 23)
        Me.lblCantSesiones.TabIndex = 23
        Me.lblCantSesiones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Location = New System.Drawing.Point(430, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 23)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "_intl_CE_Sesiones_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCompetencia
        '
        Me.lblCompetencia.BackColor = System.Drawing.Color.Azure
        Me.lblCompetencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCompetencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompetencia.Location = New System.Drawing.Point(252, 56)
        Me.lblCompetencia.Name = "lblCompetencia"
        Me.lblCompetencia.Size = New System.Drawing.Size(172, 23)
        Me.lblCompetencia.TabIndex = 21
        Me.lblCompetencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Location = New System.Drawing.Point(78, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(166, 23)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "_intl_CE_Competencia_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEdad
        '
        Me.lblEdad.BackColor = System.Drawing.Color.Azure
        Me.lblEdad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEdad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdad.Location = New System.Drawing.Point(704, 20)
        Me.lblEdad.Name = "lblEdad"
        Me.lblEdad.Size = New System.Drawing.Size(70, 23)
        Me.lblEdad.TabIndex = 19
        Me.lblEdad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Location = New System.Drawing.Point(649, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 23)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "_intl_CE_Edad_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRP
        '
        Me.lblRP.BackColor = System.Drawing.Color.Azure
        Me.lblRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP.Location = New System.Drawing.Point(575, 20)
        Me.lblRP.Name = "lblRP"
        Me.lblRP.Size = New System.Drawing.Size(70, 23)
        Me.lblRP.TabIndex = 17
        Me.lblRP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Location = New System.Drawing.Point(519, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 23)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "_intl_CE_RP_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Azure
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(252, 20)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(266, 23)
        Me.lblNombre.TabIndex = 13
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(101, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 23)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "_intl_CE_Nombre_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.MidnightBlue
        Me.Panel2.Controls.Add(Me.MgButton1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 498)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(794, 55)
        Me.Panel2.TabIndex = 1
        '
        'MgButton1
        '
        Me.MgButton1.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.MgButton1.ColorBorde = System.Drawing.Color.Black
        Me.MgButton1.ColorBordeFocus = System.Drawing.Color.Black
        Me.MgButton1.ColorFinal = System.Drawing.Color.AliceBlue
        Me.MgButton1.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.MgButton1.ColorFinalOver = System.Drawing.Color.WhiteSmoke
        Me.MgButton1.ColorInicial = System.Drawing.Color.SteelBlue
        Me.MgButton1.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.MgButton1.ColorInicialOver = System.Drawing.Color.Navy
        Me.MgButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MgButton1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.MgButton1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgButton1.Location = New System.Drawing.Point(673, 9)
        Me.MgButton1.Name = "MgButton1"
        Me.MgButton1.Size = New System.Drawing.Size(111, 34)
        Me.MgButton1.TabIndex = 0
        Me.MgButton1.Text = "_intl_Salir_"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.XPanderList1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 100)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(250, 398)
        Me.Panel3.TabIndex = 28
        '
        'XPanderList1
        '
        Me.XPanderList1.AutoScroll = True
        Me.XPanderList1.BackColor = System.Drawing.Color.Transparent
        Me.XPanderList1.BackColorDark = System.Drawing.Color.Transparent
        Me.XPanderList1.BackColorLight = System.Drawing.Color.Transparent
        Me.XPanderList1.Controls.Add(Me.XPBitacora)
        Me.XPanderList1.Controls.Add(Me.XPVelocidades)
        Me.XPanderList1.Controls.Add(Me.XPPulsaciones)
        Me.XPanderList1.Controls.Add(Me.XPDistancias)
        Me.XPanderList1.Controls.Add(Me.XPGeneral)
        Me.XPanderList1.Location = New System.Drawing.Point(0, 0)
        Me.XPanderList1.Name = "XPanderList1"
        Me.XPanderList1.Size = New System.Drawing.Size(250, 1390)
        Me.XPanderList1.TabIndex = 0
        '
        'XPBitacora
        '
        Me.XPBitacora.BackColor = System.Drawing.Color.Transparent
        Me.XPBitacora.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.XPBitacora.CaptionCurveRadius = 0
        Me.XPBitacora.CaptionFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPBitacora.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.DT_VCENTER
        Me.XPBitacora.CaptionHeight = 30
        Me.XPBitacora.CaptionLeftColor = System.Drawing.Color.LightSteelBlue
        Me.XPBitacora.CaptionRightColor = System.Drawing.Color.MidnightBlue
        Me.XPBitacora.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.CaptionStyleGradientH
        Me.XPBitacora.CaptionText = "_intl_CE_Bitacora_"
        Me.XPBitacora.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.csaNear
        Me.XPBitacora.CaptionTextColor = System.Drawing.Color.Gainsboro
        Me.XPBitacora.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPBitacora.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.ChevronDouble
        Me.XPBitacora.CollapsedHighlightImage = CType(resources.GetObject("XPBitacora.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPBitacora.CollapsedImage = CType(resources.GetObject("XPBitacora.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPBitacora.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPBitacora.DockPadding.Top = 30
        Me.XPBitacora.ExpandedHighlightImage = CType(resources.GetObject("XPBitacora.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPBitacora.ExpandedImage = CType(resources.GetObject("XPBitacora.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPBitacora.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPBitacora.ImageOffset = 0
        Me.XPBitacora.Location = New System.Drawing.Point(0, 1112)
        Me.XPBitacora.Name = "XPBitacora"
        Me.XPBitacora.PaneBottomRightColor = System.Drawing.Color.SteelBlue
        Me.XPBitacora.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPBitacora.PaneTopLeftColor = System.Drawing.Color.GhostWhite
        Me.XPBitacora.Size = New System.Drawing.Size(250, 278)
        Me.XPBitacora.TabIndex = 4
        Me.XPBitacora.Tag = 0
        Me.XPBitacora.TooltipText = Nothing
        '
        'XPVelocidades
        '
        Me.XPVelocidades.BackColor = System.Drawing.Color.Transparent
        Me.XPVelocidades.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.XPVelocidades.CaptionCurveRadius = 0
        Me.XPVelocidades.CaptionFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPVelocidades.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.DT_VCENTER
        Me.XPVelocidades.CaptionHeight = 30
        Me.XPVelocidades.CaptionLeftColor = System.Drawing.Color.LightSteelBlue
        Me.XPVelocidades.CaptionRightColor = System.Drawing.Color.MidnightBlue
        Me.XPVelocidades.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.CaptionStyleGradientH
        Me.XPVelocidades.CaptionText = "_intl_CE_Velocidades_"
        Me.XPVelocidades.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.csaNear
        Me.XPVelocidades.CaptionTextColor = System.Drawing.Color.Gainsboro
        Me.XPVelocidades.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPVelocidades.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.ChevronDouble
        Me.XPVelocidades.CollapsedHighlightImage = CType(resources.GetObject("XPVelocidades.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPVelocidades.CollapsedImage = CType(resources.GetObject("XPVelocidades.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPVelocidades.Controls.Add(Me.PictureBox2)
        Me.XPVelocidades.Controls.Add(Me.rbVelocidadA)
        Me.XPVelocidades.Controls.Add(Me.rbVelocidadM)
        Me.XPVelocidades.Controls.Add(Me.rbVelocidadB)
        Me.XPVelocidades.Controls.Add(Me.rbVelPromedio)
        Me.XPVelocidades.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPVelocidades.DockPadding.Top = 30
        Me.XPVelocidades.ExpandedHighlightImage = CType(resources.GetObject("XPVelocidades.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPVelocidades.ExpandedImage = CType(resources.GetObject("XPVelocidades.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPVelocidades.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPVelocidades.Location = New System.Drawing.Point(0, 834)
        Me.XPVelocidades.Name = "XPVelocidades"
        Me.XPVelocidades.PaneBottomRightColor = System.Drawing.Color.SteelBlue
        Me.XPVelocidades.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPVelocidades.PaneTopLeftColor = System.Drawing.Color.GhostWhite
        Me.XPVelocidades.Size = New System.Drawing.Size(250, 278)
        Me.XPVelocidades.TabIndex = 3
        Me.XPVelocidades.Tag = 1
        Me.XPVelocidades.TooltipText = Nothing
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(6, 33)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 75
        Me.PictureBox2.TabStop = False
        '
        'rbVelocidadA
        '
        Me.rbVelocidadA.Location = New System.Drawing.Point(35, 186)
        Me.rbVelocidadA.Name = "rbVelocidadA"
        Me.rbVelocidadA.Size = New System.Drawing.Size(227, 24)
        Me.rbVelocidadA.TabIndex = 7
        Me.rbVelocidadA.Text = "_intl_CE_VelocidadExAlta_"
        '
        'rbVelocidadM
        '
        Me.rbVelocidadM.Location = New System.Drawing.Point(35, 147)
        Me.rbVelocidadM.Name = "rbVelocidadM"
        Me.rbVelocidadM.Size = New System.Drawing.Size(227, 24)
        Me.rbVelocidadM.TabIndex = 6
        Me.rbVelocidadM.Text = "_intl_CE_VelocidadExMedia_"
        '
        'rbVelocidadB
        '
        Me.rbVelocidadB.Location = New System.Drawing.Point(35, 108)
        Me.rbVelocidadB.Name = "rbVelocidadB"
        Me.rbVelocidadB.Size = New System.Drawing.Size(227, 24)
        Me.rbVelocidadB.TabIndex = 5
        Me.rbVelocidadB.Text = "_intl_CE_VelocidadExBaja_"
        '
        'rbVelPromedio
        '
        Me.rbVelPromedio.Location = New System.Drawing.Point(35, 69)
        Me.rbVelPromedio.Name = "rbVelPromedio"
        Me.rbVelPromedio.Size = New System.Drawing.Size(227, 24)
        Me.rbVelPromedio.TabIndex = 4
        Me.rbVelPromedio.Text = "_intl_CE_VelocidadPromedio_"
        '
        'XPPulsaciones
        '
        Me.XPPulsaciones.BackColor = System.Drawing.Color.Transparent
        Me.XPPulsaciones.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.XPPulsaciones.CaptionCurveRadius = 0
        Me.XPPulsaciones.CaptionFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPPulsaciones.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.DT_VCENTER
        Me.XPPulsaciones.CaptionHeight = 30
        Me.XPPulsaciones.CaptionLeftColor = System.Drawing.Color.LightSteelBlue
        Me.XPPulsaciones.CaptionRightColor = System.Drawing.Color.MidnightBlue
        Me.XPPulsaciones.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.CaptionStyleGradientH
        Me.XPPulsaciones.CaptionText = "_intl_CE_FrecCardiaca_"
        Me.XPPulsaciones.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.csaNear
        Me.XPPulsaciones.CaptionTextColor = System.Drawing.Color.Gainsboro
        Me.XPPulsaciones.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPPulsaciones.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.ChevronDouble
        Me.XPPulsaciones.CollapsedHighlightImage = CType(resources.GetObject("XPPulsaciones.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPPulsaciones.CollapsedImage = CType(resources.GetObject("XPPulsaciones.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPPulsaciones.Controls.Add(Me.rbPulsacionesAlto)
        Me.XPPulsaciones.Controls.Add(Me.rbPulsacionesMedio)
        Me.XPPulsaciones.Controls.Add(Me.rbPulsacionesBajo)
        Me.XPPulsaciones.Controls.Add(Me.rbPulsacionesTodas)
        Me.XPPulsaciones.Controls.Add(Me.PictureBox4)
        Me.XPPulsaciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPPulsaciones.DockPadding.Top = 30
        Me.XPPulsaciones.ExpandedHighlightImage = CType(resources.GetObject("XPPulsaciones.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPPulsaciones.ExpandedImage = CType(resources.GetObject("XPPulsaciones.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPPulsaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPPulsaciones.Location = New System.Drawing.Point(0, 556)
        Me.XPPulsaciones.Name = "XPPulsaciones"
        Me.XPPulsaciones.PaneBottomRightColor = System.Drawing.Color.SteelBlue
        Me.XPPulsaciones.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPPulsaciones.PaneTopLeftColor = System.Drawing.Color.GhostWhite
        Me.XPPulsaciones.Size = New System.Drawing.Size(250, 278)
        Me.XPPulsaciones.TabIndex = 2
        Me.XPPulsaciones.Tag = 2
        Me.XPPulsaciones.TooltipText = Nothing
        '
        'rbPulsacionesAlto
        '
        Me.rbPulsacionesAlto.Location = New System.Drawing.Point(35, 186)
        Me.rbPulsacionesAlto.Name = "rbPulsacionesAlto"
        Me.rbPulsacionesAlto.Size = New System.Drawing.Size(204, 24)
        Me.rbPulsacionesAlto.TabIndex = 7
        Me.rbPulsacionesAlto.Text = "_intl_CE_FrecCardiacaAlta_"
        '
        'rbPulsacionesMedio
        '
        Me.rbPulsacionesMedio.Location = New System.Drawing.Point(35, 147)
        Me.rbPulsacionesMedio.Name = "rbPulsacionesMedio"
        Me.rbPulsacionesMedio.Size = New System.Drawing.Size(211, 24)
        Me.rbPulsacionesMedio.TabIndex = 6
        Me.rbPulsacionesMedio.Text = "_intl_CE_FrecCardiacaMedia_"
        '
        'rbPulsacionesBajo
        '
        Me.rbPulsacionesBajo.Location = New System.Drawing.Point(35, 108)
        Me.rbPulsacionesBajo.Name = "rbPulsacionesBajo"
        Me.rbPulsacionesBajo.Size = New System.Drawing.Size(204, 24)
        Me.rbPulsacionesBajo.TabIndex = 5
        Me.rbPulsacionesBajo.Text = "_intl_CE_FrecCardiacaBaja_"
        '
        'rbPulsacionesTodas
        '
        Me.rbPulsacionesTodas.Location = New System.Drawing.Point(35, 69)
        Me.rbPulsacionesTodas.Name = "rbPulsacionesTodas"
        Me.rbPulsacionesTodas.Size = New System.Drawing.Size(204, 24)
        Me.rbPulsacionesTodas.TabIndex = 4
        Me.rbPulsacionesTodas.Text = "_intl_CE_FrecCardiaca_"
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(6, 35)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 77
        Me.PictureBox4.TabStop = False
        '
        'XPDistancias
        '
        Me.XPDistancias.BackColor = System.Drawing.Color.Transparent
        Me.XPDistancias.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.XPDistancias.CaptionCurveRadius = 0
        Me.XPDistancias.CaptionFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPDistancias.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.DT_VCENTER
        Me.XPDistancias.CaptionHeight = 30
        Me.XPDistancias.CaptionLeftColor = System.Drawing.Color.LightSteelBlue
        Me.XPDistancias.CaptionRightColor = System.Drawing.Color.MidnightBlue
        Me.XPDistancias.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.CaptionStyleGradientH
        Me.XPDistancias.CaptionText = "_intl_CE_Distancias_"
        Me.XPDistancias.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.csaNear
        Me.XPDistancias.CaptionTextColor = System.Drawing.Color.Gainsboro
        Me.XPDistancias.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPDistancias.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.ChevronDouble
        Me.XPDistancias.CollapsedHighlightImage = CType(resources.GetObject("XPDistancias.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPDistancias.CollapsedImage = CType(resources.GetObject("XPDistancias.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPDistancias.Controls.Add(Me.rbDistanciaA)
        Me.XPDistancias.Controls.Add(Me.rbDistanciaM)
        Me.XPDistancias.Controls.Add(Me.rbDistanciaBaja)
        Me.XPDistancias.Controls.Add(Me.rbDistancias)
        Me.XPDistancias.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPDistancias.DockPadding.Top = 30
        Me.XPDistancias.ExpandedHighlightImage = CType(resources.GetObject("XPDistancias.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPDistancias.ExpandedImage = CType(resources.GetObject("XPDistancias.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPDistancias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPDistancias.Location = New System.Drawing.Point(0, 278)
        Me.XPDistancias.Name = "XPDistancias"
        Me.XPDistancias.PaneBottomRightColor = System.Drawing.Color.SteelBlue
        Me.XPDistancias.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPDistancias.PaneTopLeftColor = System.Drawing.Color.GhostWhite
        Me.XPDistancias.Size = New System.Drawing.Size(250, 278)
        Me.XPDistancias.TabIndex = 1
        Me.XPDistancias.Tag = 3
        Me.XPDistancias.TooltipText = Nothing
        '
        'rbDistanciaA
        '
        Me.rbDistanciaA.Location = New System.Drawing.Point(35, 186)
        Me.rbDistanciaA.Name = "rbDistanciaA"
        Me.rbDistanciaA.Size = New System.Drawing.Size(188, 24)
        Me.rbDistanciaA.TabIndex = 11
        Me.rbDistanciaA.Text = "_intl_CE_DistanciasAlto_"
        '
        'rbDistanciaM
        '
        Me.rbDistanciaM.Location = New System.Drawing.Point(35, 147)
        Me.rbDistanciaM.Name = "rbDistanciaM"
        Me.rbDistanciaM.Size = New System.Drawing.Size(188, 24)
        Me.rbDistanciaM.TabIndex = 10
        Me.rbDistanciaM.Text = "_intl_CE_DistanciasMedio_"
        '
        'rbDistanciaBaja
        '
        Me.rbDistanciaBaja.Location = New System.Drawing.Point(35, 108)
        Me.rbDistanciaBaja.Name = "rbDistanciaBaja"
        Me.rbDistanciaBaja.Size = New System.Drawing.Size(188, 24)
        Me.rbDistanciaBaja.TabIndex = 9
        Me.rbDistanciaBaja.Text = "_intl_CE_DistanciasBajo_"
        '
        'rbDistancias
        '
        Me.rbDistancias.Location = New System.Drawing.Point(35, 69)
        Me.rbDistancias.Name = "rbDistancias"
        Me.rbDistancias.Size = New System.Drawing.Size(188, 24)
        Me.rbDistancias.TabIndex = 8
        Me.rbDistancias.Text = "_intl_CE_Distancias_"
        '
        'XPGeneral
        '
        Me.XPGeneral.BackColor = System.Drawing.Color.Transparent
        Me.XPGeneral.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.XPGeneral.CaptionCurveRadius = 0
        Me.XPGeneral.CaptionFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPGeneral.CaptionFormatFlag = XPanderControl.XPander.FormatFlag.DT_VCENTER
        Me.XPGeneral.CaptionHeight = 30
        Me.XPGeneral.CaptionLeftColor = System.Drawing.Color.LightSteelBlue
        Me.XPGeneral.CaptionRightColor = System.Drawing.Color.MidnightBlue
        Me.XPGeneral.CaptionStyle = XPanderControl.XPander.CaptionStyleEnum.CaptionStyleGradientH
        Me.XPGeneral.CaptionText = "_intl_CE_General_"
        Me.XPGeneral.CaptionTextAlign = XPanderControl.XPander.CaptionTextAlignment.csaNear
        Me.XPGeneral.CaptionTextColor = System.Drawing.Color.Gainsboro
        Me.XPGeneral.CaptionTextHighlightColor = System.Drawing.Color.White
        Me.XPGeneral.ChevronStyle = XPanderControl.XPander.ChevronStyleEnum.ChevronDouble
        Me.XPGeneral.CollapsedHighlightImage = CType(resources.GetObject("XPGeneral.CollapsedHighlightImage"), System.Drawing.Bitmap)
        Me.XPGeneral.CollapsedImage = CType(resources.GetObject("XPGeneral.CollapsedImage"), System.Drawing.Bitmap)
        Me.XPGeneral.Controls.Add(Me.rbDistanciasGral)
        Me.XPGeneral.Controls.Add(Me.rbVelocidadGral)
        Me.XPGeneral.Controls.Add(Me.rbPulsacionesGral)
        Me.XPGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.XPGeneral.DockPadding.Top = 30
        Me.XPGeneral.ExpandedHighlightImage = CType(resources.GetObject("XPGeneral.ExpandedHighlightImage"), System.Drawing.Bitmap)
        Me.XPGeneral.ExpandedImage = CType(resources.GetObject("XPGeneral.ExpandedImage"), System.Drawing.Bitmap)
        Me.XPGeneral.Location = New System.Drawing.Point(0, 0)
        Me.XPGeneral.Name = "XPGeneral"
        Me.XPGeneral.PaneBottomRightColor = System.Drawing.Color.SteelBlue
        Me.XPGeneral.PaneOutlineColor = System.Drawing.Color.Black
        Me.XPGeneral.PaneTopLeftColor = System.Drawing.Color.GhostWhite
        Me.XPGeneral.Size = New System.Drawing.Size(250, 278)
        Me.XPGeneral.TabIndex = 0
        Me.XPGeneral.Tag = 4
        Me.XPGeneral.TooltipText = Nothing
        '
        'rbDistanciasGral
        '
        Me.rbDistanciasGral.Location = New System.Drawing.Point(29, 166)
        Me.rbDistanciasGral.Name = "rbDistanciasGral"
        Me.rbDistanciasGral.Size = New System.Drawing.Size(209, 24)
        Me.rbDistanciasGral.TabIndex = 11
        Me.rbDistanciasGral.Text = "_intl_CE_DistanciasGeneral_"
        '
        'rbVelocidadGral
        '
        Me.rbVelocidadGral.Location = New System.Drawing.Point(29, 127)
        Me.rbVelocidadGral.Name = "rbVelocidadGral"
        Me.rbVelocidadGral.Size = New System.Drawing.Size(209, 24)
        Me.rbVelocidadGral.TabIndex = 10
        Me.rbVelocidadGral.Text = "_intl_CE_VelPromGeneral_"
        '
        'rbPulsacionesGral
        '
        Me.rbPulsacionesGral.Location = New System.Drawing.Point(29, 88)
        Me.rbPulsacionesGral.Name = "rbPulsacionesGral"
        Me.rbPulsacionesGral.Size = New System.Drawing.Size(209, 24)
        Me.rbPulsacionesGral.TabIndex = 9
        Me.rbPulsacionesGral.Text = "_intl_CE_PulsacionesGeneral_"
        '
        'PanelContenidos
        '
        Me.PanelContenidos.BackColor = System.Drawing.Color.AliceBlue
        Me.PanelContenidos.Controls.Add(Me.zgcDesempeño)
        Me.PanelContenidos.Controls.Add(Me.ContenedorBitacora)
        Me.PanelContenidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContenidos.Location = New System.Drawing.Point(250, 100)
        Me.PanelContenidos.Name = "PanelContenidos"
        Me.PanelContenidos.Size = New System.Drawing.Size(544, 398)
        Me.PanelContenidos.TabIndex = 29
        '
        'zgcDesempeño
        '
        Me.zgcDesempeño.Location = New System.Drawing.Point(7, 6)
        Me.zgcDesempeño.Name = "zgcDesempeño"
        Me.zgcDesempeño.ScrollGrace = 0
        Me.zgcDesempeño.ScrollMaxX = 0
        Me.zgcDesempeño.ScrollMaxY = 0
        Me.zgcDesempeño.ScrollMaxY2 = 0
        Me.zgcDesempeño.ScrollMinX = 0
        Me.zgcDesempeño.ScrollMinY = 0
        Me.zgcDesempeño.ScrollMinY2 = 0
        Me.zgcDesempeño.Size = New System.Drawing.Size(265, 203)
        Me.zgcDesempeño.TabIndex = 2
        '
        'ContenedorBitacora
        '
        Me.ContenedorBitacora.AutoScroll = True
        Me.ContenedorBitacora.Location = New System.Drawing.Point(282, 19)
        Me.ContenedorBitacora.Name = "ContenedorBitacora"
        Me.ContenedorBitacora.Size = New System.Drawing.Size(217, 185)
        Me.ContenedorBitacora.TabIndex = 1
        '
        'frmDesempeñoResistencia
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(794, 553)
        Me.Controls.Add(Me.PanelContenidos)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmDesempeñoResistencia"
        Me.Text = "_intl_CE_TituloDesempeñoResistencia_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.XPanderList1.ResumeLayout(False)
        Me.XPVelocidades.ResumeLayout(False)
        Me.XPPulsaciones.ResumeLayout(False)
        Me.XPDistancias.ResumeLayout(False)
        Me.XPGeneral.ResumeLayout(False)
        Me.PanelContenidos.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
