<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmABMEstablos
    Inherits CommonUI.VentanaBase

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents numCant1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numCant2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numCant3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numCant4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHilera1 As System.Windows.Forms.Label
    Friend WithEvents lblHilera2 As System.Windows.Forms.Label
    Friend WithEvents lblHilera3 As System.Windows.Forms.Label
    Friend WithEvents lblHilera4 As System.Windows.Forms.Label
    Friend WithEvents btnGuardar As CommonUI.MGButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlEjemplo As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents numCantHileras As System.Windows.Forms.NumericUpDown
    Friend WithEvents rb_1_1_1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_1_2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents pnlOrientacion As System.Windows.Forms.Panel
    Friend WithEvents pnlAlineacion As System.Windows.Forms.Panel
    Friend WithEvents rbVertical As System.Windows.Forms.RadioButton
    Friend WithEvents rbHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbEstablos As System.Windows.Forms.ComboBox
    Friend WithEvents txbNombre As System.Windows.Forms.TextBox
    Friend WithEvents btnNuevo As CommonUI.MGButton
    Friend WithEvents pnlConfiguracion As System.Windows.Forms.Panel
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents pbEstablo As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cbEstablos = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.txbNombre = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.rbVertical = New System.Windows.Forms.RadioButton
        Me.rbHorizontal = New System.Windows.Forms.RadioButton
        Me.pnlOrientacion = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblHilera1 = New System.Windows.Forms.Label
        Me.lblHilera2 = New System.Windows.Forms.Label
        Me.lblHilera3 = New System.Windows.Forms.Label
        Me.lblHilera4 = New System.Windows.Forms.Label
        Me.numCant1 = New System.Windows.Forms.NumericUpDown
        Me.numCant2 = New System.Windows.Forms.NumericUpDown
        Me.numCant3 = New System.Windows.Forms.NumericUpDown
        Me.numCant4 = New System.Windows.Forms.NumericUpDown
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.btnSalir = New CommonUI.MGButton
        Me.btnGuardar = New CommonUI.MGButton
        Me.pnlAlineacion = New System.Windows.Forms.Panel
        Me.rb_1_1_1_1 = New System.Windows.Forms.RadioButton
        Me.rb_2_2 = New System.Windows.Forms.RadioButton
        Me.rb_1_2_1 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnlConfiguracion = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.numCantHileras = New System.Windows.Forms.NumericUpDown
        Me.pnlEjemplo = New System.Windows.Forms.Panel
        Me.btnNuevo = New CommonUI.MGButton
        Me.btnEliminar = New CommonUI.MGButton
        Me.pbEstablo = New System.Windows.Forms.PictureBox
        Me.pnlOrientacion.SuspendLayout()
        CType(Me.numCant1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCant2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCant3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCant4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAlineacion.SuspendLayout()
        Me.pnlConfiguracion.SuspendLayout()
        CType(Me.numCantHileras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbEstablos
        '
        Me.cbEstablos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstablos.Location = New System.Drawing.Point(10, 23)
        Me.cbEstablos.Name = "cbEstablos"
        Me.cbEstablos.Size = New System.Drawing.Size(265, 21)
        Me.cbEstablos.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(213, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_BARN_Establos:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(-5, 52)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(521, 7)
        Me.MgSeparador1.TabIndex = 2
        '
        'txbNombre
        '
        Me.txbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbNombre.Location = New System.Drawing.Point(27, 26)
        Me.txbNombre.MaxLength = 50
        Me.txbNombre.Name = "txbNombre"
        Me.txbNombre.Size = New System.Drawing.Size(220, 21)
        Me.txbNombre.TabIndex = 0
        Me.txbNombre.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(213, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "_intl_BARN_NombreEstablo:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbVertical
        '
        Me.rbVertical.Location = New System.Drawing.Point(111, 8)
        Me.rbVertical.Name = "rbVertical"
        Me.rbVertical.Size = New System.Drawing.Size(85, 18)
        Me.rbVertical.TabIndex = 1
        Me.rbVertical.Text = "_intl_BARN_Vertical_"
        '
        'rbHorizontal
        '
        Me.rbHorizontal.Checked = True
        Me.rbHorizontal.Location = New System.Drawing.Point(10, 8)
        Me.rbHorizontal.Name = "rbHorizontal"
        Me.rbHorizontal.Size = New System.Drawing.Size(95, 18)
        Me.rbHorizontal.TabIndex = 0
        Me.rbHorizontal.TabStop = True
        Me.rbHorizontal.Text = "_intl_BARN_Horizontal_"
        '
        'pnlOrientacion
        '
        Me.pnlOrientacion.BackColor = System.Drawing.Color.Transparent
        Me.pnlOrientacion.Controls.Add(Me.rbVertical)
        Me.pnlOrientacion.Controls.Add(Me.rbHorizontal)
        Me.pnlOrientacion.Location = New System.Drawing.Point(28, 61)
        Me.pnlOrientacion.Name = "pnlOrientacion"
        Me.pnlOrientacion.Size = New System.Drawing.Size(218, 33)
        Me.pnlOrientacion.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(186, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "_intl_BARN_Boxes_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHilera1
        '
        Me.lblHilera1.BackColor = System.Drawing.Color.Transparent
        Me.lblHilera1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHilera1.Location = New System.Drawing.Point(99, 121)
        Me.lblHilera1.Name = "lblHilera1"
        Me.lblHilera1.Size = New System.Drawing.Size(86, 18)
        Me.lblHilera1.TabIndex = 17
        Me.lblHilera1.Text = "_intl_BARN_Hilera1:_"
        Me.lblHilera1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHilera2
        '
        Me.lblHilera2.BackColor = System.Drawing.Color.Transparent
        Me.lblHilera2.Enabled = False
        Me.lblHilera2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHilera2.Location = New System.Drawing.Point(99, 145)
        Me.lblHilera2.Name = "lblHilera2"
        Me.lblHilera2.Size = New System.Drawing.Size(86, 18)
        Me.lblHilera2.TabIndex = 18
        Me.lblHilera2.Text = "_intl_BARN_Hilera2:_"
        Me.lblHilera2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHilera3
        '
        Me.lblHilera3.BackColor = System.Drawing.Color.Transparent
        Me.lblHilera3.Enabled = False
        Me.lblHilera3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHilera3.Location = New System.Drawing.Point(99, 169)
        Me.lblHilera3.Name = "lblHilera3"
        Me.lblHilera3.Size = New System.Drawing.Size(86, 18)
        Me.lblHilera3.TabIndex = 19
        Me.lblHilera3.Text = "_intl_BARN_Hilera3:_"
        Me.lblHilera3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHilera4
        '
        Me.lblHilera4.BackColor = System.Drawing.Color.Transparent
        Me.lblHilera4.Enabled = False
        Me.lblHilera4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHilera4.Location = New System.Drawing.Point(99, 193)
        Me.lblHilera4.Name = "lblHilera4"
        Me.lblHilera4.Size = New System.Drawing.Size(86, 18)
        Me.lblHilera4.TabIndex = 20
        Me.lblHilera4.Text = "_intl_BARN_Hilera4:_"
        Me.lblHilera4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numCant1
        '
        Me.numCant1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numCant1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCant1.Location = New System.Drawing.Point(193, 120)
        Me.numCant1.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numCant1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCant1.Name = "numCant1"
        Me.numCant1.Size = New System.Drawing.Size(56, 22)
        Me.numCant1.TabIndex = 1
        Me.numCant1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numCant2
        '
        Me.numCant2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numCant2.Enabled = False
        Me.numCant2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCant2.Location = New System.Drawing.Point(193, 144)
        Me.numCant2.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numCant2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCant2.Name = "numCant2"
        Me.numCant2.Size = New System.Drawing.Size(56, 22)
        Me.numCant2.TabIndex = 2
        Me.numCant2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numCant3
        '
        Me.numCant3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numCant3.Enabled = False
        Me.numCant3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCant3.Location = New System.Drawing.Point(193, 168)
        Me.numCant3.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numCant3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCant3.Name = "numCant3"
        Me.numCant3.Size = New System.Drawing.Size(56, 22)
        Me.numCant3.TabIndex = 3
        Me.numCant3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numCant4
        '
        Me.numCant4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numCant4.Enabled = False
        Me.numCant4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCant4.Location = New System.Drawing.Point(193, 192)
        Me.numCant4.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numCant4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCant4.Name = "numCant4"
        Me.numCant4.Size = New System.Drawing.Size(56, 22)
        Me.numCant4.TabIndex = 4
        Me.numCant4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(102, 375)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(521, 7)
        Me.MgSeparador2.TabIndex = 30
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnSalir.Location = New System.Drawing.Point(505, 392)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(105, 34)
        Me.btnSalir.TabIndex = 7
        Me.btnSalir.Text = "_intl_BARN_Salir_"
        '
        'btnGuardar
        '
        Me.btnGuardar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardar.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGuardar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGuardar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGuardar.ColorInicial = System.Drawing.Color.Peru
        Me.btnGuardar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGuardar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Location = New System.Drawing.Point(85, 270)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(105, 31)
        Me.btnGuardar.TabIndex = 6
        Me.btnGuardar.Text = "_intl_BARN_Guardar_"
        '
        'pnlAlineacion
        '
        Me.pnlAlineacion.BackColor = System.Drawing.Color.Transparent
        Me.pnlAlineacion.Controls.Add(Me.rb_1_1_1_1)
        Me.pnlAlineacion.Controls.Add(Me.rb_2_2)
        Me.pnlAlineacion.Controls.Add(Me.rb_1_2_1)
        Me.pnlAlineacion.Location = New System.Drawing.Point(16, 237)
        Me.pnlAlineacion.Name = "pnlAlineacion"
        Me.pnlAlineacion.Size = New System.Drawing.Size(243, 33)
        Me.pnlAlineacion.TabIndex = 40
        '
        'rb_1_1_1_1
        '
        Me.rb_1_1_1_1.Checked = True
        Me.rb_1_1_1_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_1_1_1_1.ForeColor = System.Drawing.Color.Brown
        Me.rb_1_1_1_1.Location = New System.Drawing.Point(156, 7)
        Me.rb_1_1_1_1.Name = "rb_1_1_1_1"
        Me.rb_1_1_1_1.Size = New System.Drawing.Size(56, 18)
        Me.rb_1_1_1_1.TabIndex = 2
        Me.rb_1_1_1_1.TabStop = True
        Me.rb_1_1_1_1.Text = "I I I I"
        '
        'rb_2_2
        '
        Me.rb_2_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_2_2.ForeColor = System.Drawing.Color.Brown
        Me.rb_2_2.Location = New System.Drawing.Point(95, 7)
        Me.rb_2_2.Name = "rb_2_2"
        Me.rb_2_2.Size = New System.Drawing.Size(51, 18)
        Me.rb_2_2.TabIndex = 1
        Me.rb_2_2.Text = "II II"
        '
        'rb_1_2_1
        '
        Me.rb_1_2_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_1_2_1.ForeColor = System.Drawing.Color.Brown
        Me.rb_1_2_1.Location = New System.Drawing.Point(31, 7)
        Me.rb_1_2_1.Name = "rb_1_2_1"
        Me.rb_1_2_1.Size = New System.Drawing.Size(54, 18)
        Me.rb_1_2_1.TabIndex = 0
        Me.rb_1_2_1.Text = "I II I"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(83, 387)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(409, 42)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "_intl_BARN_DescripcionConfiguracion_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlConfiguracion
        '
        Me.pnlConfiguracion.BackColor = System.Drawing.Color.Transparent
        Me.pnlConfiguracion.Controls.Add(Me.Label7)
        Me.pnlConfiguracion.Controls.Add(Me.Label6)
        Me.pnlConfiguracion.Controls.Add(Me.GroupBox1)
        Me.pnlConfiguracion.Controls.Add(Me.Label5)
        Me.pnlConfiguracion.Controls.Add(Me.numCantHileras)
        Me.pnlConfiguracion.Controls.Add(Me.numCant3)
        Me.pnlConfiguracion.Controls.Add(Me.btnGuardar)
        Me.pnlConfiguracion.Controls.Add(Me.pnlAlineacion)
        Me.pnlConfiguracion.Controls.Add(Me.lblHilera2)
        Me.pnlConfiguracion.Controls.Add(Me.lblHilera3)
        Me.pnlConfiguracion.Controls.Add(Me.pnlOrientacion)
        Me.pnlConfiguracion.Controls.Add(Me.lblHilera1)
        Me.pnlConfiguracion.Controls.Add(Me.numCant1)
        Me.pnlConfiguracion.Controls.Add(Me.numCant4)
        Me.pnlConfiguracion.Controls.Add(Me.Label4)
        Me.pnlConfiguracion.Controls.Add(Me.lblHilera4)
        Me.pnlConfiguracion.Controls.Add(Me.numCant2)
        Me.pnlConfiguracion.Controls.Add(Me.txbNombre)
        Me.pnlConfiguracion.Controls.Add(Me.Label2)
        Me.pnlConfiguracion.Location = New System.Drawing.Point(4, 66)
        Me.pnlConfiguracion.Name = "pnlConfiguracion"
        Me.pnlConfiguracion.Size = New System.Drawing.Size(275, 309)
        Me.pnlConfiguracion.TabIndex = 42
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(27, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 15)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "_intl_BARN_Orientación:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 222)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 15)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "_intl_BARN_Disposicion:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(93, 112)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(3, 100)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 20)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "_intl_BARN_Hileras_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'numCantHileras
        '
        Me.numCantHileras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numCantHileras.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCantHileras.Location = New System.Drawing.Point(23, 155)
        Me.numCantHileras.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numCantHileras.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCantHileras.Name = "numCantHileras"
        Me.numCantHileras.Size = New System.Drawing.Size(49, 22)
        Me.numCantHileras.TabIndex = 5
        Me.numCantHileras.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'pnlEjemplo
        '
        Me.pnlEjemplo.BackColor = System.Drawing.Color.Transparent
        Me.pnlEjemplo.Location = New System.Drawing.Point(300, 66)
        Me.pnlEjemplo.Name = "pnlEjemplo"
        Me.pnlEjemplo.Size = New System.Drawing.Size(300, 300)
        Me.pnlEjemplo.TabIndex = 43
        '
        'btnNuevo
        '
        Me.btnNuevo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevo.ColorBorde = System.Drawing.Color.Black
        Me.btnNuevo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnNuevo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnNuevo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnNuevo.ColorInicial = System.Drawing.Color.Peru
        Me.btnNuevo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNuevo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnNuevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Location = New System.Drawing.Point(282, 16)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(147, 31)
        Me.btnNuevo.TabIndex = 1
        Me.btnNuevo.Text = "_intl_BARN_NuevoEstablo_"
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
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(435, 16)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(147, 31)
        Me.btnEliminar.TabIndex = 2
        Me.btnEliminar.Text = "_intl_BARN_EliminarEstablo_"
        '
        'pbEstablo
        '
        Me.pbEstablo.BackColor = System.Drawing.Color.Transparent
        Me.pbEstablo.Location = New System.Drawing.Point(8, 362)
        Me.pbEstablo.Name = "pbEstablo"
        Me.pbEstablo.Size = New System.Drawing.Size(64, 64)
        Me.pbEstablo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbEstablo.TabIndex = 63
        Me.pbEstablo.TabStop = False
        '
        'frmABMEstablos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(619, 438)
        Me.Controls.Add(Me.pbEstablo)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.pnlEjemplo)
        Me.Controls.Add(Me.pnlConfiguracion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbEstablos)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmABMEstablos"
        Me.Opacity = 1
        Me.Text = "_intl_BARN_TituloConfig_"
        Me.pnlOrientacion.ResumeLayout(False)
        CType(Me.numCant1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCant2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCant3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCant4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAlineacion.ResumeLayout(False)
        Me.pnlConfiguracion.ResumeLayout(False)
        CType(Me.numCantHileras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
