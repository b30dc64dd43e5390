<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MGOpcionesBusqueda
    Inherits System.Windows.Forms.UserControl

    'Control reemplaza a Dispose para limpiar la lista de componentes.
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

    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cbRaza As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CheckNegacion As System.Windows.Forms.CheckBox
    Friend WithEvents ComboMuerto As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents comboCriador As System.Windows.Forms.ComboBox
    Friend WithEvents comboPropietario As System.Windows.Forms.ComboBox
    Friend WithEvents ComboPreñadas As System.Windows.Forms.ComboBox
    Friend WithEvents ComboDomado As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboNacimiento As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbPelo As System.Windows.Forms.TextBox
    Friend WithEvents tbBU As System.Windows.Forms.TextBox
    Friend WithEvents tbRP As System.Windows.Forms.TextBox
    Friend WithEvents tbNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbSexo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbGrupos As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboActivo As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tbCriadero As System.Windows.Forms.TextBox
    Friend WithEvents lblCategoria As System.Windows.Forms.Label
    Friend WithEvents ComboCategoria As System.Windows.Forms.ImageCombo
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbRaza = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CheckNegacion = New System.Windows.Forms.CheckBox()
        Me.ComboMuerto = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.comboCriador = New System.Windows.Forms.ComboBox()
        Me.comboPropietario = New System.Windows.Forms.ComboBox()
        Me.ComboPreñadas = New System.Windows.Forms.ComboBox()
        Me.ComboDomado = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboNacimiento = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbPelo = New System.Windows.Forms.TextBox()
        Me.tbBU = New System.Windows.Forms.TextBox()
        Me.tbRP = New System.Windows.Forms.TextBox()
        Me.tbNombre = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbSexo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbGrupos = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.MgSeparador2 = New CommonUI.MGSeparador()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblCategoria = New System.Windows.Forms.Label()
        Me.ComboCategoria = New System.Windows.Forms.ImageCombo()
        Me.tbCriadero = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboActivo = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(7, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 17)
        Me.Label16.TabIndex = 75
        Me.Label16.Text = "_intl_L_Raza_"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbRaza
        '
        Me.cbRaza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRaza.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRaza.Items.AddRange(New Object() {"", "Appaloosa", "Half Apaloosa", "Half Paint", "Half Quarter", "Paint Horse", "Quarter Horse", "----------------------", "", "Akhal-Teké", "Albino", "Alter Real", "Andaluz", "Appaloosa", "Ardenés", "Asturcón", "Aveliñes", "Azteca", "Bávaro", "Berberisco", "Bereber", "Boloñes", "Brabante", "Bretón", "Brumby", "Buckskin", "Budyonny", "Camargués", "Caspio", "Cleveland Bay", "Clydesdale", "Cob Galés", "Comtois", "Connemara", "Criollo", "Cruzado", "Cruzado Americano", "Cruzado Argentino", "Dales", "Dartmoor", "Dole", "Falabella", "Fell", "Fjord", "Fox Trotter Misouri", "Frederiksborg", "Freiberger", "Frison", "Gelderland", "Gotland", "Groningen", "Hackney", "Haflinger", "Half Apaloosa", "Half Paint", "Half Quarter", "Hannoveriano", "Holandés sangre caliente", "Holstien", "Húngaro", "Hunter Irlandés", "Kabardin", "Karabakh", "Karabair", "Kladruber", "Lipizzano", "Lusitano", "Mallorquin", "Menorquina", "Mongol", "Morgan Horse", "Mustang", "Nonius", "Noriker", "Olndenburgo", "Paint Horse", "Palomino", "Paso fino", "Paso de Tennesee", "Percheron Francés", "Peruano de paso", "Pinto", "Poni Americano", "Poni cruzado", "Poni de los Fiordos", "Poni de silla Inglés", "Poni Galés", "Poni Montañas Rocosas", "Poni Pintado Inglés", "Poni Shetland", "Pura raza española", "Pura sangre anglo-árabe", "Pura sangre árabe", "Pura sangre inglés", "Quarab", "Quarter Horse", "Salernitano", "San Fratelano", "Shagya", "Shire", "Silla Americano", "Silla Francés", "Silla Italiano", "Sorraia", "Sueco del Norte", "Sueco sagre caliente", "Suizo sangre caliente", "Tarpán", "Tersk", "Tiro Danés", "Tiro Holandés", "Tiro Irlandés", "Tiro Pesado del Rin", "Tiro de Schleswig", "Toric", "Trakhner", "Trotón Francés", "Trotón de Orlov", "Viatka", "Vladimir", "Waler", "Waler Australiano", "Westfaliano", "Wielkopolski", "Otra raza"})
        Me.cbRaza.Location = New System.Drawing.Point(85, 4)
        Me.cbRaza.Name = "cbRaza"
        Me.cbRaza.Size = New System.Drawing.Size(153, 21)
        Me.cbRaza.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(267, 86)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 17)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "_intl_L_Grupo_"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckNegacion
        '
        Me.CheckNegacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckNegacion.ForeColor = System.Drawing.Color.Black
        Me.CheckNegacion.Location = New System.Drawing.Point(135, 33)
        Me.CheckNegacion.Name = "CheckNegacion"
        Me.CheckNegacion.Size = New System.Drawing.Size(82, 24)
        Me.CheckNegacion.TabIndex = 71
        Me.CheckNegacion.Text = "_intl_B_Negacion_"
        '
        'ComboMuerto
        '
        Me.ComboMuerto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMuerto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMuerto.Items.AddRange(New Object() {"", "Si", "No"})
        Me.ComboMuerto.Location = New System.Drawing.Point(85, 57)
        Me.ComboMuerto.Name = "ComboMuerto"
        Me.ComboMuerto.Size = New System.Drawing.Size(87, 21)
        Me.ComboMuerto.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(-13, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 17)
        Me.Label14.TabIndex = 69
        Me.Label14.Text = "_intl_L_Muerto_"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCriador
        '
        Me.comboCriador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboCriador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboCriador.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCriador.Location = New System.Drawing.Point(361, 4)
        Me.comboCriador.Name = "comboCriador"
        Me.comboCriador.Size = New System.Drawing.Size(181, 21)
        Me.comboCriador.TabIndex = 1
        '
        'comboPropietario
        '
        Me.comboPropietario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboPropietario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPropietario.Location = New System.Drawing.Point(361, 31)
        Me.comboPropietario.Name = "comboPropietario"
        Me.comboPropietario.Size = New System.Drawing.Size(181, 21)
        Me.comboPropietario.TabIndex = 3
        '
        'ComboPreñadas
        '
        Me.ComboPreñadas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPreñadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPreñadas.ItemHeight = 13
        Me.ComboPreñadas.Items.AddRange(New Object() {"", "Si", "No"})
        Me.ComboPreñadas.Location = New System.Drawing.Point(85, 31)
        Me.ComboPreñadas.Name = "ComboPreñadas"
        Me.ComboPreñadas.Size = New System.Drawing.Size(87, 21)
        Me.ComboPreñadas.TabIndex = 2
        '
        'ComboDomado
        '
        Me.ComboDomado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDomado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboDomado.Items.AddRange(New Object() {"", "Si", "No"})
        Me.ComboDomado.Location = New System.Drawing.Point(269, 57)
        Me.ComboDomado.Name = "ComboDomado"
        Me.ComboDomado.Size = New System.Drawing.Size(87, 21)
        Me.ComboDomado.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(-10, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 17)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "_intl_L_Preñada_"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboNacimiento
        '
        Me.ComboNacimiento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboNacimiento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboNacimiento.Items.AddRange(New Object() {"", "En", "Despues de", "Antes de"})
        Me.ComboNacimiento.Location = New System.Drawing.Point(85, 84)
        Me.ComboNacimiento.Name = "ComboNacimiento"
        Me.ComboNacimiento.Size = New System.Drawing.Size(87, 21)
        Me.ComboNacimiento.TabIndex = 7
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(175, 84)
        Me.DateTimePicker1.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(112, 21)
        Me.DateTimePicker1.TabIndex = 8
        Me.DateTimePicker1.Value = New Date(2008, 2, 17, 0, 0, 0, 0)
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(-11, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 17)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "_intl_L_Nacido_"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(170, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 17)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "_intl_L_Domado_"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(257, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 17)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "_intl_L_Propietario_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(276, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 17)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "_intl_L_Criador_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPelo
        '
        Me.tbPelo.AcceptsReturn = True
        Me.tbPelo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPelo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPelo.ForeColor = System.Drawing.Color.Black
        Me.tbPelo.Location = New System.Drawing.Point(464, 35)
        Me.tbPelo.MaxLength = 20
        Me.tbPelo.Name = "tbPelo"
        Me.tbPelo.Size = New System.Drawing.Size(80, 21)
        Me.tbPelo.TabIndex = 4
        Me.tbPelo.Text = ""
        '
        'tbBU
        '
        Me.tbBU.AcceptsReturn = True
        Me.tbBU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBU.ForeColor = System.Drawing.Color.Black
        Me.tbBU.Location = New System.Drawing.Point(219, 35)
        Me.tbBU.MaxLength = 10
        Me.tbBU.Name = "tbBU"
        Me.tbBU.Size = New System.Drawing.Size(65, 21)
        Me.tbBU.TabIndex = 1
        Me.tbBU.Text = ""
        '
        'tbRP
        '
        Me.tbRP.AcceptsReturn = True
        Me.tbRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRP.ForeColor = System.Drawing.Color.Black
        Me.tbRP.Location = New System.Drawing.Point(291, 35)
        Me.tbRP.MaxLength = 10
        Me.tbRP.Name = "tbRP"
        Me.tbRP.Size = New System.Drawing.Size(65, 21)
        Me.tbRP.TabIndex = 2
        Me.tbRP.Text = ""
        '
        'tbNombre
        '
        Me.tbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNombre.ForeColor = System.Drawing.Color.Black
        Me.tbNombre.Location = New System.Drawing.Point(0, 35)
        Me.tbNombre.MaxLength = 30
        Me.tbNombre.Name = "tbNombre"
        Me.tbNombre.Size = New System.Drawing.Size(129, 21)
        Me.tbNombre.TabIndex = 0
        Me.tbNombre.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(363, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 17)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "_intl_L_Sexo_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbSexo
        '
        Me.cbSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSexo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSexo.Location = New System.Drawing.Point(363, 35)
        Me.cbSexo.Name = "cbSexo"
        Me.cbSexo.Size = New System.Drawing.Size(96, 21)
        Me.cbSexo.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(464, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "_intl_L_Pelo_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(291, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "_intl_L_RP_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(219, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "_intl_L_BU_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(1, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_L_Nombre_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbGrupos
        '
        Me.cbGrupos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbGrupos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrupos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGrupos.Location = New System.Drawing.Point(361, 84)
        Me.cbGrupos.Name = "cbGrupos"
        Me.cbGrupos.Size = New System.Drawing.Size(181, 21)
        Me.cbGrupos.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.tbNombre)
        Me.Panel1.Controls.Add(Me.CheckNegacion)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.tbRP)
        Me.Panel1.Controls.Add(Me.tbBU)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cbSexo)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.tbPelo)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(555, 64)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.MgSeparador2)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.DockPadding.Bottom = 1
        Me.Panel4.DockPadding.Top = 1
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(555, 17)
        Me.Panel4.TabIndex = 72
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(168, 5)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(386, 7)
        Me.MgSeparador2.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Brown
        Me.Label7.Location = New System.Drawing.Point(0, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(198, 15)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "_intl_B_OpcionesBusqueda_"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.MgSeparador1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.DockPadding.All = 1
        Me.Panel2.Location = New System.Drawing.Point(5, 69)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(555, 21)
        Me.Panel2.TabIndex = 1
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(186, 7)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(386, 7)
        Me.MgSeparador1.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Brown
        Me.Label5.Location = New System.Drawing.Point(1, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(241, 19)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "_intl_B_OpcionesAvanzadas_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblCategoria)
        Me.Panel3.Controls.Add(Me.ComboCategoria)
        Me.Panel3.Controls.Add(Me.tbCriadero)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.ComboMuerto)
        Me.Panel3.Controls.Add(Me.ComboDomado)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.ComboActivo)
        Me.Panel3.Controls.Add(Me.cbGrupos)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.DateTimePicker1)
        Me.Panel3.Controls.Add(Me.ComboNacimiento)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.ComboPreñadas)
        Me.Panel3.Controls.Add(Me.comboPropietario)
        Me.Panel3.Controls.Add(Me.comboCriador)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.cbRaza)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(5, 90)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(555, 133)
        Me.Panel3.TabIndex = 2
        '
        'lblCategoria
        '
        Me.lblCategoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoria.ForeColor = System.Drawing.Color.Black
        Me.lblCategoria.Location = New System.Drawing.Point(216, 113)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(143, 16)
        Me.lblCategoria.TabIndex = 81
        Me.lblCategoria.Text = "_intl_L_Categoria_"
        Me.lblCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCategoria.Visible = False
        '
        'ComboCategoria
        '
        Me.ComboCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboCategoria.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboCategoria.ForeColor = System.Drawing.Color.Black
        Me.ComboCategoria.Location = New System.Drawing.Point(361, 110)
        Me.ComboCategoria.Name = "ComboCategoria"
        Me.ComboCategoria.Size = New System.Drawing.Size(181, 22)
        Me.ComboCategoria.TabIndex = 80
        Me.ComboCategoria.Visible = False
        '
        'tbCriadero
        '
        Me.tbCriadero.AcceptsReturn = True
        Me.tbCriadero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCriadero.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCriadero.ForeColor = System.Drawing.Color.Black
        Me.tbCriadero.Location = New System.Drawing.Point(85, 110)
        Me.tbCriadero.MaxLength = 50
        Me.tbCriadero.Name = "tbCriadero"
        Me.tbCriadero.Size = New System.Drawing.Size(121, 21)
        Me.tbCriadero.TabIndex = 10
        Me.tbCriadero.Text = ""
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(-11, 113)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 17)
        Me.Label17.TabIndex = 79
        Me.Label17.Text = "_intl_L_Cabaña_"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(350, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 17)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "_intl_L_Activo_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboActivo
        '
        Me.ComboActivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboActivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboActivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboActivo.Items.AddRange(New Object() {"", "Si", "No"})
        Me.ComboActivo.Location = New System.Drawing.Point(454, 57)
        Me.ComboActivo.Name = "ComboActivo"
        Me.ComboActivo.Size = New System.Drawing.Size(87, 21)
        Me.ComboActivo.TabIndex = 6
        '
        'MGOpcionesBusqueda
        '
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DockPadding.Bottom = 5
        Me.DockPadding.Left = 5
        Me.DockPadding.Top = 5
        Me.Name = "MGOpcionesBusqueda"
        Me.Size = New System.Drawing.Size(560, 228)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
