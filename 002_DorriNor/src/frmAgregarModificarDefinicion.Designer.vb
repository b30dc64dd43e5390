Partial Class frmAgregarModificarDefinicion
    Inherits DorriNor.VentanaBaseTraining

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BalloonToolTip1 As CustomTooltip.BalloonToolTip
    Friend WithEvents txtNombreEntrenamiento As System.Windows.Forms.TextBox
    Friend WithEvents tvEjercicios As System.Windows.Forms.TreeView
    Friend WithEvents pnlNuevoEjercicio As CommonUI.MGRoundPanel
    Friend WithEvents txtEjercicioDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents cbEjercicioPadre As System.Windows.Forms.ComboBox
    Friend WithEvents txtEjercicioNombre As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents btnGuardar As CommonUI.MGButton
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
    Friend WithEvents txtDescripcionEntrenamiento As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador4 As CommonUI.MGSeparador
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnAgregar As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents MgRoundPanel1 As CommonUI.MGRoundPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblDescDefinicionDeEntrenamiento As System.Windows.Forms.Label
    Friend WithEvents pbIcono As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAgregarModificarDefinicion))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNombreEntrenamiento = New System.Windows.Forms.TextBox
        Me.tvEjercicios = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlNuevoEjercicio = New CommonUI.MGRoundPanel
        Me.txtEjercicioDescripcion = New System.Windows.Forms.TextBox
        Me.cbEjercicioPadre = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtEjercicioNombre = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnCancelar = New CommonUI.MGButton
        Me.btnGuardar = New CommonUI.MGButton
        Me.BalloonToolTip1 = New CustomTooltip.BalloonToolTip
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.MgSeparador3 = New CommonUI.MGSeparador
        Me.txtDescripcionEntrenamiento = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.MgSeparador4 = New CommonUI.MGSeparador
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnAgregar = New CommonUI.MGButton
        Me.btnEliminar = New CommonUI.MGButton
        Me.MgRoundPanel1 = New CommonUI.MGRoundPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblDescDefinicionDeEntrenamiento = New System.Windows.Forms.Label
        Me.pbIcono = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlNuevoEjercicio.SuspendLayout()
        Me.MgRoundPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Label1, Nothing)
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(251, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "_intl_CE_NombreDelEntrenamiento:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNombreEntrenamiento
        '
        Me.BalloonToolTip1.SetBalloonText(Me.txtNombreEntrenamiento, Nothing)
        Me.txtNombreEntrenamiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNombreEntrenamiento.Location = New System.Drawing.Point(23, 31)
        Me.txtNombreEntrenamiento.MaxLength = 50
        Me.txtNombreEntrenamiento.Name = "txtNombreEntrenamiento"
        Me.txtNombreEntrenamiento.Size = New System.Drawing.Size(233, 21)
        Me.txtNombreEntrenamiento.TabIndex = 0
        Me.txtNombreEntrenamiento.Text = ""
        '
        'tvEjercicios
        '
        Me.BalloonToolTip1.SetBalloonText(Me.tvEjercicios, Nothing)
        Me.tvEjercicios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvEjercicios.FullRowSelect = True
        Me.tvEjercicios.HideSelection = False
        Me.tvEjercicios.ImageList = Me.ImageList1
        Me.tvEjercicios.Indent = 20
        Me.tvEjercicios.ItemHeight = 20
        Me.tvEjercicios.LabelEdit = True
        Me.tvEjercicios.Location = New System.Drawing.Point(21, 175)
        Me.tvEjercicios.Name = "tvEjercicios"
        Me.tvEjercicios.Size = New System.Drawing.Size(187, 236)
        Me.tvEjercicios.TabIndex = 2
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'pnlNuevoEjercicio
        '
        Me.pnlNuevoEjercicio.BackColor = System.Drawing.Color.SlateGray
        Me.BalloonToolTip1.SetBalloonText(Me.pnlNuevoEjercicio, Nothing)
        Me.pnlNuevoEjercicio.BorderRadius = 15
        Me.pnlNuevoEjercicio.Controls.Add(Me.txtEjercicioDescripcion)
        Me.pnlNuevoEjercicio.Controls.Add(Me.cbEjercicioPadre)
        Me.pnlNuevoEjercicio.Controls.Add(Me.Label7)
        Me.pnlNuevoEjercicio.Controls.Add(Me.Label6)
        Me.pnlNuevoEjercicio.Controls.Add(Me.txtEjercicioNombre)
        Me.pnlNuevoEjercicio.Controls.Add(Me.Label5)
        Me.pnlNuevoEjercicio.Controls.Add(Me.Label3)
        Me.pnlNuevoEjercicio.Controls.Add(Me.Label2)
        Me.pnlNuevoEjercicio.Location = New System.Drawing.Point(273, 173)
        Me.pnlNuevoEjercicio.Name = "pnlNuevoEjercicio"
        Me.pnlNuevoEjercicio.Size = New System.Drawing.Size(219, 237)
        Me.pnlNuevoEjercicio.TabIndex = 3
        '
        'txtEjercicioDescripcion
        '
        Me.BalloonToolTip1.SetBalloonText(Me.txtEjercicioDescripcion, Nothing)
        Me.txtEjercicioDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEjercicioDescripcion.Location = New System.Drawing.Point(13, 165)
        Me.txtEjercicioDescripcion.MaxLength = 50
        Me.txtEjercicioDescripcion.Multiline = True
        Me.txtEjercicioDescripcion.Name = "txtEjercicioDescripcion"
        Me.txtEjercicioDescripcion.Size = New System.Drawing.Size(192, 57)
        Me.txtEjercicioDescripcion.TabIndex = 2
        Me.txtEjercicioDescripcion.Text = ""
        '
        'cbEjercicioPadre
        '
        Me.BalloonToolTip1.SetBalloonText(Me.cbEjercicioPadre, Nothing)
        Me.cbEjercicioPadre.Location = New System.Drawing.Point(13, 102)
        Me.cbEjercicioPadre.Name = "cbEjercicioPadre"
        Me.cbEjercicioPadre.Size = New System.Drawing.Size(192, 21)
        Me.cbEjercicioPadre.TabIndex = 1
        '
        'Label7
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label7, Nothing)
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(13, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(148, 17)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Para agrupar ejercicios."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label6, Nothing)
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(13, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(171, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "_intl_CE_EjercicioPadre:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEjercicioNombre
        '
        Me.BalloonToolTip1.SetBalloonText(Me.txtEjercicioNombre, Nothing)
        Me.txtEjercicioNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEjercicioNombre.Location = New System.Drawing.Point(13, 31)
        Me.txtEjercicioNombre.MaxLength = 50
        Me.txtEjercicioNombre.Name = "txtEjercicioNombre"
        Me.txtEjercicioNombre.Size = New System.Drawing.Size(192, 21)
        Me.txtEjercicioNombre.TabIndex = 0
        Me.txtEjercicioNombre.Text = ""
        '
        'Label5
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label5, Nothing)
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(13, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(188, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "_intl_CE_Descripcion:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label3, Nothing)
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(13, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Por ej: ""Trote"" o ""Paso"""
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label2, Nothing)
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "_intl_CE_NuevoEjercicio:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Label4, Nothing)
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(166, 17)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "_intl_CE_Ejercicios:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancelar
        '
        Me.btnCancelar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnCancelar, Nothing)
        Me.btnCancelar.ColorBorde = System.Drawing.Color.Black
        Me.btnCancelar.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnCancelar.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnCancelar.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnCancelar.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnCancelar.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnCancelar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCancelar.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(361, 437)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(132, 32)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "_intl_tr_Btn_Cancelar_"
        '
        'btnGuardar
        '
        Me.btnGuardar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnGuardar, Nothing)
        Me.btnGuardar.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardar.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnGuardar.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnGuardar.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnGuardar.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnGuardar.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnGuardar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardar.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnGuardar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Location = New System.Drawing.Point(225, 437)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(132, 32)
        Me.btnGuardar.TabIndex = 3
        Me.btnGuardar.Text = "_intl_CE_Guardar_"
        '
        'BalloonToolTip1
        '
        Me.BalloonToolTip1.BackColor = System.Drawing.SystemColors.Info
        Me.BalloonToolTip1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.BalloonToolTip1.Icon = CustomTooltip.BalloonToolTip.BalloonIcons.Info
        Me.BalloonToolTip1.Initial = 1000
        Me.BalloonToolTip1.Title = "Definición de Entrenamiento"
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.MgSeparador2, Nothing)
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador2.Location = New System.Drawing.Point(56, 420)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(459, 8)
        Me.MgSeparador2.TabIndex = 6
        '
        'MgSeparador3
        '
        Me.MgSeparador3.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.MgSeparador3, Nothing)
        Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador3.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador3.Location = New System.Drawing.Point(49, 420)
        Me.MgSeparador3.Name = "MgSeparador3"
        Me.MgSeparador3.Size = New System.Drawing.Size(386, 8)
        Me.MgSeparador3.TabIndex = 6
        '
        'txtDescripcionEntrenamiento
        '
        Me.BalloonToolTip1.SetBalloonText(Me.txtDescripcionEntrenamiento, Nothing)
        Me.txtDescripcionEntrenamiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescripcionEntrenamiento.Location = New System.Drawing.Point(23, 72)
        Me.txtDescripcionEntrenamiento.MaxLength = 100
        Me.txtDescripcionEntrenamiento.Multiline = True
        Me.txtDescripcionEntrenamiento.Name = "txtDescripcionEntrenamiento"
        Me.txtDescripcionEntrenamiento.Size = New System.Drawing.Size(233, 51)
        Me.txtDescripcionEntrenamiento.TabIndex = 1
        Me.txtDescripcionEntrenamiento.Text = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Label8, Nothing)
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(23, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(229, 17)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "_intl_CE_Descripcion:_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador4
        '
        Me.MgSeparador4.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador4.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.MgSeparador4, Nothing)
        Me.MgSeparador4.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador4.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador4.Location = New System.Drawing.Point(255, 135)
        Me.MgSeparador4.Name = "MgSeparador4"
        Me.MgSeparador4.Size = New System.Drawing.Size(260, 8)
        Me.MgSeparador4.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Label9, Nothing)
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 131)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(241, 17)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "_intl_CE_ComposicionDelEntrenamiento:_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAgregar
        '
        Me.btnAgregar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregar.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.btnAgregar, Nothing)
        Me.btnAgregar.ColorBorde = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinal = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorInicial = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnAgregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar.Location = New System.Drawing.Point(221, 182)
        Me.btnAgregar.MargenIcono = 1
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(40, 40)
        Me.btnAgregar.TabIndex = 15
        Me.btnAgregar.Tag = "OverrideDefaults"
        Me.btnAgregar.Text = "+"
        '
        'btnEliminar
        '
        Me.btnEliminar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminar.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.btnEliminar, Nothing)
        Me.btnEliminar.ColorBorde = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(221, 244)
        Me.btnEliminar.MargenIcono = 1
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(40, 40)
        Me.btnEliminar.TabIndex = 16
        Me.btnEliminar.Tag = "OverrideDefaults"
        Me.btnEliminar.Text = "-"
        '
        'MgRoundPanel1
        '
        Me.MgRoundPanel1.BackColor = System.Drawing.Color.LemonChiffon
        Me.BalloonToolTip1.SetBalloonText(Me.MgRoundPanel1, Nothing)
        Me.MgRoundPanel1.BorderRadius = 15
        Me.MgRoundPanel1.Controls.Add(Me.PictureBox1)
        Me.MgRoundPanel1.Controls.Add(Me.lblDescDefinicionDeEntrenamiento)
        Me.MgRoundPanel1.Location = New System.Drawing.Point(303, 11)
        Me.MgRoundPanel1.Name = "MgRoundPanel1"
        Me.MgRoundPanel1.Size = New System.Drawing.Size(200, 101)
        Me.MgRoundPanel1.TabIndex = 17
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.PictureBox1, Nothing)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'lblDescDefinicionDeEntrenamiento
        '
        Me.BalloonToolTip1.SetBalloonText(Me.lblDescDefinicionDeEntrenamiento, Nothing)
        Me.lblDescDefinicionDeEntrenamiento.Location = New System.Drawing.Point(39, 12)
        Me.lblDescDefinicionDeEntrenamiento.Name = "lblDescDefinicionDeEntrenamiento"
        Me.lblDescDefinicionDeEntrenamiento.Size = New System.Drawing.Size(151, 77)
        Me.lblDescDefinicionDeEntrenamiento.TabIndex = 0
        Me.lblDescDefinicionDeEntrenamiento.Text = "_intl_EST_DescDefinicionEntrenamiento_"
        '
        'pbIcono
        '
        Me.pbIcono.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.pbIcono, Nothing)
        Me.pbIcono.Location = New System.Drawing.Point(6, 418)
        Me.pbIcono.Name = "pbIcono"
        Me.pbIcono.Size = New System.Drawing.Size(48, 48)
        Me.pbIcono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbIcono.TabIndex = 18
        Me.pbIcono.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'frmAgregarModificarDefinicion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(510, 474)
        Me.Controls.Add(Me.pbIcono)
        Me.Controls.Add(Me.MgRoundPanel1)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.MgSeparador4)
        Me.Controls.Add(Me.txtDescripcionEntrenamiento)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pnlNuevoEjercicio)
        Me.Controls.Add(Me.tvEjercicios)
        Me.Controls.Add(Me.txtNombreEntrenamiento)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.MgSeparador3)
        Me.Name = "frmAgregarModificarDefinicion"
        Me.Text = "_intl_CE_TituloDefinicionEntrenamiento_"
        Me.pnlNuevoEjercicio.ResumeLayout(False)
        Me.MgRoundPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
