<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPruebaDescendencia
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBU As System.Windows.Forms.TextBox
    Friend WithEvents txtRP As System.Windows.Forms.TextBox
    Friend WithEvents txtPelo As System.Windows.Forms.TextBox
    Friend WithEvents txtNacimiento As System.Windows.Forms.TextBox
    Friend WithEvents txtCriador As System.Windows.Forms.TextBox
    Friend WithEvents txtPropietario As System.Windows.Forms.TextBox
    Friend WithEvents lblTitulo As CommonUI.MGBar
    Friend WithEvents lblNombre As CommonUI.MGBar
    Friend WithEvents linkCompetencias As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents linkFotos As System.Windows.Forms.LinkLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents txtBusqueda As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents btnBuscarEnArbol As CommonUI.MGButton
    Friend WithEvents MgButton1 As CommonUI.MGButton

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPruebaDescendencia))
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtBU = New System.Windows.Forms.TextBox()
        Me.txtRP = New System.Windows.Forms.TextBox()
        Me.txtPelo = New System.Windows.Forms.TextBox()
        Me.txtNacimiento = New System.Windows.Forms.TextBox()
        Me.txtCriador = New System.Windows.Forms.TextBox()
        Me.txtPropietario = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.linkCompetencias = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.lblTitulo = New CommonUI.MGBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblNombre = New CommonUI.MGBar()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.linkFotos = New System.Windows.Forms.LinkLabel()
        Me.txtBusqueda = New System.Windows.Forms.TextBox()
        Me.btnSalir = New CommonUI.MGButton()
        Me.MgSeparador2 = New CommonUI.MGSeparador()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.btnBuscarEnArbol = New CommonUI.MGButton()
        Me.MgButton1 = New CommonUI.MGButton()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.FullRowSelect = True
        Me.TreeView1.HideSelection = False
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Indent = 30
        Me.TreeView1.Location = New System.Drawing.Point(10, 94)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(494, 419)
        Me.TreeView1.TabIndex = 1
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'txtBU
        '
        Me.txtBU.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBU.Location = New System.Drawing.Point(597, 98)
        Me.txtBU.Name = "txtBU"
        Me.txtBU.ReadOnly = True
        Me.txtBU.Size = New System.Drawing.Size(199, 21)
        Me.txtBU.TabIndex = 2
        Me.txtBU.Text = ""
        '
        'txtRP
        '
        Me.txtRP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRP.Location = New System.Drawing.Point(597, 124)
        Me.txtRP.Name = "txtRP"
        Me.txtRP.ReadOnly = True
        Me.txtRP.Size = New System.Drawing.Size(199, 21)
        Me.txtRP.TabIndex = 3
        Me.txtRP.Text = ""
        '
        'txtPelo
        '
        Me.txtPelo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPelo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPelo.Location = New System.Drawing.Point(597, 150)
        Me.txtPelo.Name = "txtPelo"
        Me.txtPelo.ReadOnly = True
        Me.txtPelo.Size = New System.Drawing.Size(199, 21)
        Me.txtPelo.TabIndex = 4
        Me.txtPelo.Text = ""
        '
        'txtNacimiento
        '
        Me.txtNacimiento.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNacimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNacimiento.Location = New System.Drawing.Point(597, 176)
        Me.txtNacimiento.Name = "txtNacimiento"
        Me.txtNacimiento.ReadOnly = True
        Me.txtNacimiento.Size = New System.Drawing.Size(199, 21)
        Me.txtNacimiento.TabIndex = 5
        Me.txtNacimiento.Text = ""
        '
        'txtCriador
        '
        Me.txtCriador.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCriador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCriador.Location = New System.Drawing.Point(597, 202)
        Me.txtCriador.Name = "txtCriador"
        Me.txtCriador.ReadOnly = True
        Me.txtCriador.Size = New System.Drawing.Size(199, 21)
        Me.txtCriador.TabIndex = 6
        Me.txtCriador.Text = ""
        '
        'txtPropietario
        '
        Me.txtPropietario.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPropietario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPropietario.Location = New System.Drawing.Point(597, 228)
        Me.txtPropietario.Name = "txtPropietario"
        Me.txtPropietario.ReadOnly = True
        Me.txtPropietario.Size = New System.Drawing.Size(199, 21)
        Me.txtPropietario.TabIndex = 7
        Me.txtPropietario.Text = ""
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Location = New System.Drawing.Point(598, 305)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(199, 21)
        Me.TextBox10.TabIndex = 10
        Me.TextBox10.Text = ""
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Location = New System.Drawing.Point(598, 279)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(199, 21)
        Me.TextBox11.TabIndex = 9
        Me.TextBox11.Text = ""
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox12.Location = New System.Drawing.Point(598, 253)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(199, 21)
        Me.TextBox12.TabIndex = 8
        Me.TextBox12.Text = ""
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(633, 444)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(150, 16)
        Me.LinkLabel2.TabIndex = 15
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Imprimir..."
        '
        'linkCompetencias
        '
        Me.linkCompetencias.BackColor = System.Drawing.Color.Transparent
        Me.linkCompetencias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkCompetencias.Location = New System.Drawing.Point(633, 398)
        Me.linkCompetencias.Name = "linkCompetencias"
        Me.linkCompetencias.Size = New System.Drawing.Size(150, 16)
        Me.linkCompetencias.TabIndex = 16
        Me.linkCompetencias.TabStop = True
        Me.linkCompetencias.Text = "Ver Competencias..."
        '
        'LinkLabel4
        '
        Me.LinkLabel4.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(633, 421)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(150, 16)
        Me.LinkLabel4.TabIndex = 17
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Ver cuenta..."
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitulo.ColorFinal = System.Drawing.Color.Sienna
        Me.lblTitulo.ColorFinalDisabled = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.lblTitulo.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.lblTitulo.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(788, 42)
        Me.lblTitulo.TabIndex = 29
        Me.lblTitulo.Text = "<Nombre Caballo>"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(438, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 18)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "_intl_Datos_BU:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(462, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 18)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "_intl_Datos_RP:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(438, 151)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 18)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "_intl_Datos_Pelo:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(386, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(209, 18)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "_intl_Datos_Nacimiento:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(429, 203)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(166, 18)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "_intl_Datos_Criador:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(387, 229)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(208, 18)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "_intl_Datos_Propietario:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(495, 254)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 18)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Label7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(495, 279)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 18)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Label8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(495, 306)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 18)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Label9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Transparent
        Me.lblNombre.ColorFinal = System.Drawing.Color.Sienna
        Me.lblNombre.ColorFinalDisabled = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.lblNombre.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.lblNombre.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.lblNombre.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(515, 69)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(281, 23)
        Me.lblNombre.TabIndex = 42
        Me.lblNombre.Text = "<Nombre Caballo>"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(603, 335)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 43
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(636, 333)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 44
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(669, 335)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 45
        Me.PictureBox3.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(605, 437)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 48
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(605, 371)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 49
        Me.PictureBox7.TabStop = False
        '
        'linkFotos
        '
        Me.linkFotos.BackColor = System.Drawing.Color.Transparent
        Me.linkFotos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkFotos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.linkFotos.Location = New System.Drawing.Point(633, 375)
        Me.linkFotos.Name = "linkFotos"
        Me.linkFotos.Size = New System.Drawing.Size(105, 16)
        Me.linkFotos.TabIndex = 14
        Me.linkFotos.TabStop = True
        Me.linkFotos.Text = "Ver Fotos..."
        Me.linkFotos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBusqueda
        '
        Me.txtBusqueda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBusqueda.Location = New System.Drawing.Point(11, 67)
        Me.txtBusqueda.Name = "txtBusqueda"
        Me.txtBusqueda.Size = New System.Drawing.Size(152, 21)
        Me.txtBusqueda.TabIndex = 50
        Me.txtBusqueda.Text = ""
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(656, 484)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(142, 31)
        Me.btnSalir.TabIndex = 109
        Me.btnSalir.Text = "Salir"
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgSeparador2.Location = New System.Drawing.Point(527, 469)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(280, 8)
        Me.MgSeparador2.TabIndex = 110
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(605, 394)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 111
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(605, 417)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 112
        Me.PictureBox5.TabStop = False
        '
        'btnBuscarEnArbol
        '
        Me.btnBuscarEnArbol.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBuscarEnArbol.ColorBorde = System.Drawing.Color.Black
        Me.btnBuscarEnArbol.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnBuscarEnArbol.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnBuscarEnArbol.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnBuscarEnArbol.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnBuscarEnArbol.ColorInicial = System.Drawing.Color.Peru
        Me.btnBuscarEnArbol.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnBuscarEnArbol.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnBuscarEnArbol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBuscarEnArbol.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnBuscarEnArbol.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarEnArbol.Location = New System.Drawing.Point(169, 67)
        Me.btnBuscarEnArbol.Name = "btnBuscarEnArbol"
        Me.btnBuscarEnArbol.Size = New System.Drawing.Size(120, 22)
        Me.btnBuscarEnArbol.TabIndex = 113
        Me.btnBuscarEnArbol.Text = "Buscar"
        '
        'MgButton1
        '
        Me.MgButton1.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.MgButton1.ColorBorde = System.Drawing.Color.Black
        Me.MgButton1.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.MgButton1.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.MgButton1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.MgButton1.ColorFinalOver = System.Drawing.Color.Sienna
        Me.MgButton1.ColorInicial = System.Drawing.Color.Peru
        Me.MgButton1.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.MgButton1.ColorInicialOver = System.Drawing.Color.Sienna
        Me.MgButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MgButton1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.MgButton1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgButton1.Location = New System.Drawing.Point(293, 67)
        Me.MgButton1.Name = "MgButton1"
        Me.MgButton1.Size = New System.Drawing.Size(120, 22)
        Me.MgButton1.TabIndex = 114
        Me.MgButton1.Text = "Siguiente"
        '
        'frmPruebaDescendencia
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(806, 520)
        Me.Controls.Add(Me.MgButton1)
        Me.Controls.Add(Me.btnBuscarEnArbol)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.txtBusqueda)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.lblTitulo)
        Me.Controls.Add(Me.LinkLabel4)
        Me.Controls.Add(Me.linkCompetencias)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.linkFotos)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.txtPropietario)
        Me.Controls.Add(Me.txtCriador)
        Me.Controls.Add(Me.txtNacimiento)
        Me.Controls.Add(Me.txtPelo)
        Me.Controls.Add(Me.txtRP)
        Me.Controls.Add(Me.txtBU)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmPruebaDescendencia"
        Me.Opacity = 1
        Me.Text = "Prueba ""Lineas de Sangre"""
        Me.ResumeLayout(False)

    End Sub

End Class
