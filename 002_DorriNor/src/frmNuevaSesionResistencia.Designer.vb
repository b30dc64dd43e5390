Partial Public Class frmNuevaSesionResistencia
    Inherits VentanaBaseTraining

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
    Friend WithEvents btnGuardarSesion As CommonUI.MGButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador4 As CommonUI.MGSeparador
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbVelPromedio As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador5 As CommonUI.MGSeparador
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblPulsacionesReglamentarias As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador6 As CommonUI.MGSeparador
    Friend WithEvents tbObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents nupHorasEmpleadas As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents nupMinEmpleados As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents nupSegEmpleados As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblTipoDePrueba As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cbGradoExigencia As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblEntrenador As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents nupMSEmpleados As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbDistancia As CommonUI.NumericTextControl
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents MgSeparador7 As CommonUI.MGSeparador
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents tbVelMaxima As CommonUI.NumericTextControl
    Friend WithEvents tbVelMinima As CommonUI.NumericTextControl
    Friend WithEvents tbPulsacionesReposo As CommonUI.NumericTextControl
    Friend WithEvents tbPulsaciones5min As CommonUI.NumericTextControl
    Friend WithEvents tbPulsaciones10min As CommonUI.NumericTextControl
    Friend WithEvents tbPulsaciones30min As CommonUI.NumericTextControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNuevaSesionResistencia))
        Me.btnSalir = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.MgSeparador3 = New CommonUI.MGSeparador
        Me.btnGuardarSesion = New CommonUI.MGButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.MgSeparador4 = New CommonUI.MGSeparador
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbVelPromedio = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.MgSeparador5 = New CommonUI.MGSeparador
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblPulsacionesReglamentarias = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.MgSeparador6 = New CommonUI.MGSeparador
        Me.tbObservaciones = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.nupHorasEmpleadas = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.nupMinEmpleados = New System.Windows.Forms.NumericUpDown
        Me.Label18 = New System.Windows.Forms.Label
        Me.nupSegEmpleados = New System.Windows.Forms.NumericUpDown
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblTipoDePrueba = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.cbGradoExigencia = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lblEntrenador = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.nupMSEmpleados = New System.Windows.Forms.NumericUpDown
        Me.tbDistancia = New CommonUI.NumericTextControl
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.MgSeparador7 = New CommonUI.MGSeparador
        Me.Label31 = New System.Windows.Forms.Label
        Me.tbVelMaxima = New CommonUI.NumericTextControl
        Me.tbVelMinima = New CommonUI.NumericTextControl
        Me.tbPulsacionesReposo = New CommonUI.NumericTextControl
        Me.tbPulsaciones5min = New CommonUI.NumericTextControl
        Me.tbPulsaciones10min = New CommonUI.NumericTextControl
        Me.tbPulsaciones30min = New CommonUI.NumericTextControl
        CType(Me.nupHorasEmpleadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupMinEmpleados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupSegEmpleados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupMSEmpleados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnSalir.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnSalir.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(578, 495)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(113, 35)
        Me.btnSalir.TabIndex = 17
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador1.Location = New System.Drawing.Point(-38, 68)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(739, 8)
        Me.MgSeparador1.TabIndex = 1
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador2.Location = New System.Drawing.Point(-38, 104)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(740, 8)
        Me.MgSeparador2.TabIndex = 2
        '
        'MgSeparador3
        '
        Me.MgSeparador3.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador3.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador3.Location = New System.Drawing.Point(-39, 482)
        Me.MgSeparador3.Name = "MgSeparador3"
        Me.MgSeparador3.Size = New System.Drawing.Size(741, 8)
        Me.MgSeparador3.TabIndex = 4
        '
        'btnGuardarSesion
        '
        Me.btnGuardarSesion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardarSesion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGuardarSesion.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardarSesion.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnGuardarSesion.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnGuardarSesion.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnGuardarSesion.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnGuardarSesion.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnGuardarSesion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardarSesion.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnGuardarSesion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardarSesion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGuardarSesion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarSesion.Location = New System.Drawing.Point(409, 495)
        Me.btnGuardarSesion.Name = "btnGuardarSesion"
        Me.btnGuardarSesion.Size = New System.Drawing.Size(163, 35)
        Me.btnGuardarSesion.TabIndex = 16
        Me.btnGuardarSesion.Text = "_intl_CE_GuardarDatosSesion_"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(95, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(217, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "_intl_CE_DistanciaRecorrida_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(125, 167)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(187, 23)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "_intl_CE_TiempoEmpleado_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(70, 222)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 23)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "_intl_CE_Velocidad_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador4
        '
        Me.MgSeparador4.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador4.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador4.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador4.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador4.Location = New System.Drawing.Point(166, 229)
        Me.MgSeparador4.Name = "MgSeparador4"
        Me.MgSeparador4.Size = New System.Drawing.Size(507, 8)
        Me.MgSeparador4.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(116, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 23)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "_intl_CE_Maxima_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(296, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 23)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "_intl_CE_Minima_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbVelPromedio
        '
        Me.tbVelPromedio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbVelPromedio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVelPromedio.Enabled = False
        Me.tbVelPromedio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVelPromedio.Location = New System.Drawing.Point(550, 249)
        Me.tbVelPromedio.Name = "tbVelPromedio"
        Me.tbVelPromedio.Size = New System.Drawing.Size(80, 21)
        Me.tbVelPromedio.TabIndex = 9
        Me.tbVelPromedio.Text = "0"
        Me.tbVelPromedio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(472, 248)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 23)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "_intl_CE_Promedio_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MgSeparador5
        '
        Me.MgSeparador5.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador5.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador5.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador5.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador5.Location = New System.Drawing.Point(277, 282)
        Me.MgSeparador5.Name = "MgSeparador5"
        Me.MgSeparador5.Size = New System.Drawing.Size(396, 8)
        Me.MgSeparador5.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(70, 277)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(208, 17)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "_intl_CE_FrecCardiacaAlLlegar_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(101, 294)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(259, 34)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "_intl_CE_MaximoReglamentario_"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPulsacionesReglamentarias
        '
        Me.lblPulsacionesReglamentarias.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPulsacionesReglamentarias.BackColor = System.Drawing.Color.Transparent
        Me.lblPulsacionesReglamentarias.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulsacionesReglamentarias.Location = New System.Drawing.Point(374, 299)
        Me.lblPulsacionesReglamentarias.Name = "lblPulsacionesReglamentarias"
        Me.lblPulsacionesReglamentarias.Size = New System.Drawing.Size(34, 23)
        Me.lblPulsacionesReglamentarias.TabIndex = 24
        Me.lblPulsacionesReglamentarias.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(412, 299)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(176, 23)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "_intl_CE_pulXmin_"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(70, 382)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(209, 23)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "_intl_CE_Observaciones_"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador6
        '
        Me.MgSeparador6.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador6.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador6.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador6.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador6.Location = New System.Drawing.Point(181, 390)
        Me.MgSeparador6.Name = "MgSeparador6"
        Me.MgSeparador6.Size = New System.Drawing.Size(492, 8)
        Me.MgSeparador6.TabIndex = 26
        '
        'tbObservaciones
        '
        Me.tbObservaciones.AcceptsReturn = True
        Me.tbObservaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbObservaciones.Location = New System.Drawing.Point(143, 406)
        Me.tbObservaciones.Multiline = True
        Me.tbObservaciones.Name = "tbObservaciones"
        Me.tbObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbObservaciones.Size = New System.Drawing.Size(481, 64)
        Me.tbObservaciones.TabIndex = 15
        Me.tbObservaciones.Text = ""
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(380, 137)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 23)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Kms."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nupHorasEmpleadas
        '
        Me.nupHorasEmpleadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nupHorasEmpleadas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nupHorasEmpleadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupHorasEmpleadas.Location = New System.Drawing.Point(318, 168)
        Me.nupHorasEmpleadas.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nupHorasEmpleadas.Name = "nupHorasEmpleadas"
        Me.nupHorasEmpleadas.Size = New System.Drawing.Size(52, 21)
        Me.nupHorasEmpleadas.TabIndex = 2
        Me.nupHorasEmpleadas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(372, 167)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 23)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Hrs."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(458, 167)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 23)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Min."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nupMinEmpleados
        '
        Me.nupMinEmpleados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nupMinEmpleados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nupMinEmpleados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupMinEmpleados.Location = New System.Drawing.Point(404, 168)
        Me.nupMinEmpleados.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nupMinEmpleados.Name = "nupMinEmpleados"
        Me.nupMinEmpleados.Size = New System.Drawing.Size(52, 21)
        Me.nupMinEmpleados.TabIndex = 3
        Me.nupMinEmpleados.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(544, 167)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 23)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "seg."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nupSegEmpleados
        '
        Me.nupSegEmpleados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nupSegEmpleados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nupSegEmpleados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupSegEmpleados.Location = New System.Drawing.Point(490, 168)
        Me.nupSegEmpleados.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nupSegEmpleados.Name = "nupSegEmpleados"
        Me.nupSegEmpleados.Size = New System.Drawing.Size(52, 21)
        Me.nupSegEmpleados.TabIndex = 4
        Me.nupSegEmpleados.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(321, 79)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(262, 21)
        Me.DateTimePicker1.TabIndex = 0
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Transparent
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.Color.DarkRed
        Me.lblNombre.Location = New System.Drawing.Point(309, 7)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(353, 16)
        Me.lblNombre.TabIndex = 44
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(147, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(149, 16)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "_intl_CE_Nombre_"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTipoDePrueba
        '
        Me.lblTipoDePrueba.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoDePrueba.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDePrueba.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTipoDePrueba.Location = New System.Drawing.Point(309, 27)
        Me.lblTipoDePrueba.Name = "lblTipoDePrueba"
        Me.lblTipoDePrueba.Size = New System.Drawing.Size(353, 13)
        Me.lblTipoDePrueba.TabIndex = 46
        Me.lblTipoDePrueba.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(147, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(149, 13)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "_intl_CE_Prueba:_"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(327, 19)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "_intl_CE_DatosDeSesionDeEntrenamientoDel_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(467, 358)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 23)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "_intl_CE_ALos30Min_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(288, 358)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 23)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = "_intl_CE_ALos10Min_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(112, 358)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 23)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "_intl_CE_ALos5Min_"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(30, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(66, 59)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 58
        Me.PictureBox1.TabStop = False
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(157, 323)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(203, 23)
        Me.Label20.TabIndex = 59
        Me.Label20.Text = "_intl_CE_PulsacionesEnReposo_"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(247, 248)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 23)
        Me.Label22.TabIndex = 61
        Me.Label22.Text = "Km/h"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(426, 248)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 23)
        Me.Label23.TabIndex = 62
        Me.Label23.Text = "Km/h"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(630, 248)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 23)
        Me.Label24.TabIndex = 63
        Me.Label24.Text = "Km/h"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(600, 358)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 23)
        Me.Label25.TabIndex = 64
        Me.Label25.Text = "_intl_CE_pulXmin_"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(420, 358)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 23)
        Me.Label26.TabIndex = 65
        Me.Label26.Text = "_intl_CE_pulXmin_"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(245, 358)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 23)
        Me.Label27.TabIndex = 66
        Me.Label27.Text = "_intl_CE_pulXmin_"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbGradoExigencia
        '
        Me.cbGradoExigencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbGradoExigencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGradoExigencia.Location = New System.Drawing.Point(318, 198)
        Me.cbGradoExigencia.Name = "cbGradoExigencia"
        Me.cbGradoExigencia.Size = New System.Drawing.Size(136, 21)
        Me.cbGradoExigencia.TabIndex = 6
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(85, 197)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(227, 23)
        Me.Label28.TabIndex = 68
        Me.Label28.Text = "_intl_CE_ExigenciaTrabajo_"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(128, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(168, 13)
        Me.Label29.TabIndex = 69
        Me.Label29.Text = "_intl_CE_Entrenador_"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEntrenador
        '
        Me.lblEntrenador.BackColor = System.Drawing.Color.Transparent
        Me.lblEntrenador.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntrenador.ForeColor = System.Drawing.Color.DarkRed
        Me.lblEntrenador.Location = New System.Drawing.Point(309, 44)
        Me.lblEntrenador.Name = "lblEntrenador"
        Me.lblEntrenador.Size = New System.Drawing.Size(353, 13)
        Me.lblEntrenador.TabIndex = 70
        Me.lblEntrenador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(632, 167)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(30, 23)
        Me.Label30.TabIndex = 72
        Me.Label30.Text = "ms."
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nupMSEmpleados
        '
        Me.nupMSEmpleados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nupMSEmpleados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nupMSEmpleados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupMSEmpleados.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nupMSEmpleados.Location = New System.Drawing.Point(574, 168)
        Me.nupMSEmpleados.Maximum = New Decimal(New Integer() {950, 0, 0, 0})
        Me.nupMSEmpleados.Name = "nupMSEmpleados"
        Me.nupMSEmpleados.Size = New System.Drawing.Size(57, 21)
        Me.nupMSEmpleados.TabIndex = 5
        Me.nupMSEmpleados.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbDistancia
        '
        Me.tbDistancia.AllowDecimal = True
        Me.tbDistancia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbDistancia.BackColor = System.Drawing.Color.White
        Me.tbDistancia.GotFoucsColor = System.Drawing.Color.Ivory
        Me.tbDistancia.Location = New System.Drawing.Point(318, 139)
        Me.tbDistancia.LostFoucsColor = System.Drawing.Color.Empty
        Me.tbDistancia.Max = 1000000000
        Me.tbDistancia.MaxLength = 10
        Me.tbDistancia.Min = 0
        Me.tbDistancia.Name = "tbDistancia"
        Me.tbDistancia.Size = New System.Drawing.Size(61, 20)
        Me.tbDistancia.TabIndex = 1
        Me.tbDistancia.Value = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(77, 244)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 74
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(82, 167)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 75
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(77, 320)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 76
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(77, 414)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 77
        Me.PictureBox5.TabStop = False
        '
        'MgSeparador7
        '
        Me.MgSeparador7.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador7.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador7.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador7.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador7.Location = New System.Drawing.Point(271, 120)
        Me.MgSeparador7.Name = "MgSeparador7"
        Me.MgSeparador7.Size = New System.Drawing.Size(402, 8)
        Me.MgSeparador7.TabIndex = 79
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(70, 116)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(187, 17)
        Me.Label31.TabIndex = 78
        Me.Label31.Text = "_intl_CE_TiempoYDistancia_"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbVelMaxima
        '
        Me.tbVelMaxima.AllowDecimal = True
        Me.tbVelMaxima.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbVelMaxima.BackColor = System.Drawing.Color.White
        Me.tbVelMaxima.GotFoucsColor = System.Drawing.Color.Ivory
        Me.tbVelMaxima.Location = New System.Drawing.Point(196, 249)
        Me.tbVelMaxima.LostFoucsColor = System.Drawing.Color.Empty
        Me.tbVelMaxima.Max = 1000000000
        Me.tbVelMaxima.MaxLength = 10
        Me.tbVelMaxima.Min = 0
        Me.tbVelMaxima.Name = "tbVelMaxima"
        Me.tbVelMaxima.Size = New System.Drawing.Size(52, 20)
        Me.tbVelMaxima.TabIndex = 7
        Me.tbVelMaxima.Value = 0
        '
        'tbVelMinima
        '
        Me.tbVelMinima.AllowDecimal = True
        Me.tbVelMinima.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbVelMinima.BackColor = System.Drawing.Color.White
        Me.tbVelMinima.GotFoucsColor = System.Drawing.Color.Ivory
        Me.tbVelMinima.Location = New System.Drawing.Point(375, 249)
        Me.tbVelMinima.LostFoucsColor = System.Drawing.Color.Empty
        Me.tbVelMinima.Max = 1000000000
        Me.tbVelMinima.MaxLength = 10
        Me.tbVelMinima.Min = 0
        Me.tbVelMinima.Name = "tbVelMinima"
        Me.tbVelMinima.Size = New System.Drawing.Size(52, 20)
        Me.tbVelMinima.TabIndex = 8
        Me.tbVelMinima.Value = 0
        '
        'tbPulsacionesReposo
        '
        Me.tbPulsacionesReposo.AllowDecimal = True
        Me.tbPulsacionesReposo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbPulsacionesReposo.BackColor = System.Drawing.Color.White
        Me.tbPulsacionesReposo.GotFoucsColor = System.Drawing.Color.Ivory
        Me.tbPulsacionesReposo.Location = New System.Drawing.Point(372, 324)
        Me.tbPulsacionesReposo.LostFoucsColor = System.Drawing.Color.Empty
        Me.tbPulsacionesReposo.Max = 1000000000
        Me.tbPulsacionesReposo.MaxLength = 10
        Me.tbPulsacionesReposo.Min = 0
        Me.tbPulsacionesReposo.Name = "tbPulsacionesReposo"
        Me.tbPulsacionesReposo.Size = New System.Drawing.Size(61, 20)
        Me.tbPulsacionesReposo.TabIndex = 11
        Me.tbPulsacionesReposo.Value = 0
        '
        'tbPulsaciones5min
        '
        Me.tbPulsaciones5min.AllowDecimal = True
        Me.tbPulsaciones5min.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbPulsaciones5min.BackColor = System.Drawing.Color.White
        Me.tbPulsaciones5min.GotFoucsColor = System.Drawing.Color.Ivory
        Me.tbPulsaciones5min.Location = New System.Drawing.Point(194, 359)
        Me.tbPulsaciones5min.LostFoucsColor = System.Drawing.Color.Empty
        Me.tbPulsaciones5min.Max = 1000000000
        Me.tbPulsaciones5min.MaxLength = 10
        Me.tbPulsaciones5min.Min = 0
        Me.tbPulsaciones5min.Name = "tbPulsaciones5min"
        Me.tbPulsaciones5min.Size = New System.Drawing.Size(51, 20)
        Me.tbPulsaciones5min.TabIndex = 12
        Me.tbPulsaciones5min.Value = 0
        '
        'tbPulsaciones10min
        '
        Me.tbPulsaciones10min.AllowDecimal = True
        Me.tbPulsaciones10min.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbPulsaciones10min.BackColor = System.Drawing.Color.White
        Me.tbPulsaciones10min.GotFoucsColor = System.Drawing.Color.Ivory
        Me.tbPulsaciones10min.Location = New System.Drawing.Point(372, 359)
        Me.tbPulsaciones10min.LostFoucsColor = System.Drawing.Color.Empty
        Me.tbPulsaciones10min.Max = 1000000000
        Me.tbPulsaciones10min.MaxLength = 10
        Me.tbPulsaciones10min.Min = 0
        Me.tbPulsaciones10min.Name = "tbPulsaciones10min"
        Me.tbPulsaciones10min.Size = New System.Drawing.Size(51, 20)
        Me.tbPulsaciones10min.TabIndex = 13
        Me.tbPulsaciones10min.Value = 0
        '
        'tbPulsaciones30min
        '
        Me.tbPulsaciones30min.AllowDecimal = True
        Me.tbPulsaciones30min.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbPulsaciones30min.BackColor = System.Drawing.Color.White
        Me.tbPulsaciones30min.GotFoucsColor = System.Drawing.Color.Ivory
        Me.tbPulsaciones30min.Location = New System.Drawing.Point(551, 359)
        Me.tbPulsaciones30min.LostFoucsColor = System.Drawing.Color.Empty
        Me.tbPulsaciones30min.Max = 1000000000
        Me.tbPulsaciones30min.MaxLength = 10
        Me.tbPulsaciones30min.Min = 0
        Me.tbPulsaciones30min.Name = "tbPulsaciones30min"
        Me.tbPulsaciones30min.Size = New System.Drawing.Size(51, 20)
        Me.tbPulsaciones30min.TabIndex = 14
        Me.tbPulsaciones30min.Value = 0
        '
        'frmNuevaSesionResistencia
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(701, 538)
        Me.Controls.Add(Me.tbPulsaciones30min)
        Me.Controls.Add(Me.tbPulsaciones10min)
        Me.Controls.Add(Me.tbPulsaciones5min)
        Me.Controls.Add(Me.tbPulsacionesReposo)
        Me.Controls.Add(Me.tbVelMinima)
        Me.Controls.Add(Me.tbVelMaxima)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.MgSeparador7)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.tbDistancia)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.nupMSEmpleados)
        Me.Controls.Add(Me.lblEntrenador)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.cbGradoExigencia)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.MgSeparador5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblTipoDePrueba)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.nupSegEmpleados)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.nupMinEmpleados)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.nupHorasEmpleadas)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.tbObservaciones)
        Me.Controls.Add(Me.MgSeparador6)
        Me.Controls.Add(Me.MgSeparador4)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblPulsacionesReglamentarias)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbVelPromedio)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnGuardarSesion)
        Me.Controls.Add(Me.MgSeparador3)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.btnSalir)
        Me.Name = "frmNuevaSesionResistencia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_CE_TituloNuevaSesionResistencia_"
        CType(Me.nupHorasEmpleadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupMinEmpleados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupSegEmpleados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupMSEmpleados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
