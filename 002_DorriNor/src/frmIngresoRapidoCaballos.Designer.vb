Partial Class frmIngresoRapidoCaballos
    Inherits CommonUI.VentanaBase

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBQuickNombre As System.Windows.Forms.TextBox
    Friend WithEvents ComboQuickSexo As System.Windows.Forms.ComboBox
    Friend WithEvents TBQuickBU As System.Windows.Forms.TextBox
    Friend WithEvents TBQuickRP As System.Windows.Forms.TextBox
    Friend WithEvents checkRP As System.Windows.Forms.CheckBox
    Friend WithEvents checkBU As System.Windows.Forms.CheckBox
    Friend WithEvents checkNacimiento As System.Windows.Forms.CheckBox
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnGuardar As CommonUI.MGButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboRaza As System.Windows.Forms.ComboBox
    Friend WithEvents lblNacimiento As System.Windows.Forms.Label
    Friend WithEvents lblRP As System.Windows.Forms.Label
    Friend WithEvents lblBU As System.Windows.Forms.Label
    Friend WithEvents dtpNacimiento As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnAddRaza As CommonUI.MGButton
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents lblCategoria As System.Windows.Forms.Label
    Friend WithEvents btnAddCategoria As CommonUI.MGButton
    Friend WithEvents ComboQuickCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents btnCheckNames As CommonUI.MGButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnAddRaza = New CommonUI.MGButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboRaza = New System.Windows.Forms.ComboBox
        Me.checkRP = New System.Windows.Forms.CheckBox
        Me.checkBU = New System.Windows.Forms.CheckBox
        Me.checkNacimiento = New System.Windows.Forms.CheckBox
        Me.lblNacimiento = New System.Windows.Forms.Label
        Me.dtpNacimiento = New System.Windows.Forms.DateTimePicker
        Me.btnGuardar = New CommonUI.MGButton
        Me.lblCategoria = New System.Windows.Forms.Label
        Me.lblRP = New System.Windows.Forms.Label
        Me.lblBU = New System.Windows.Forms.Label
        Me.ComboQuickCategoria = New System.Windows.Forms.ComboBox
        Me.TBQuickRP = New System.Windows.Forms.TextBox
        Me.TBQuickBU = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboQuickSexo = New System.Windows.Forms.ComboBox
        Me.TBQuickNombre = New System.Windows.Forms.TextBox
        Me.btnSalir = New CommonUI.MGButton
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.Label3 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnAddCategoria = New CommonUI.MGButton
        Me.btnCheckNames = New CommonUI.MGButton
        Me.SuspendLayout()
        '
        'btnAddRaza
        '
        Me.btnAddRaza.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnAddRaza.Location = New System.Drawing.Point(291, 100)
        Me.btnAddRaza.Name = "btnAddRaza"
        Me.btnAddRaza.Size = New System.Drawing.Size(22, 22)
        Me.btnAddRaza.TabIndex = 3
        Me.btnAddRaza.Text = "+"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 15)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "_intl_Quick_Raza:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboRaza
        '
        Me.ComboRaza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboRaza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboRaza.Items.AddRange(New Object() {"", "Appaloosa", "Half Apaloosa", "Half Paint", "Half Quarter", "Paint Horse", "Quarter Horse", "----------------------", "", "Akhal-Teké", "Albino", "Alter Real", "Andaluz", "Appaloosa", "Ardenés", "Asturcón", "Aveliñes", "Azteca", "Bávaro", "Berberisco", "Bereber", "Boloñes", "Brabante", "Bretón", "Brumby", "Buckskin", "Budyonny", "Camargués", "Caspio", "Cleveland Bay", "Clydesdale", "Cob Galés", "Comtois", "Connemara", "Criollo", "Cruzado", "Cruzado Americano", "Cruzado Argentino", "Dales", "Dartmoor", "Dole", "Falabella", "Fell", "Fjord", "Fox Trotter Misouri", "Frederiksborg", "Freiberger", "Frison", "Gelderland", "Gotland", "Groningen", "Hackney", "Haflinger", "Half Apaloosa", "Half Paint", "Half Quarter", "Hannoveriano", "Holandés sangre caliente", "Holstien", "Húngaro", "Hunter Irlandés", "Kabardin", "Karabakh", "Karabair", "Kladruber", "Lipizzano", "Lusitano", "Mallorquin", "Menorquina", "Mongol", "Morgan Horse", "Mustang", "Nonius", "Noriker", "Olndenburgo", "Paint Horse", "Palomino", "Paso fino", "Paso de Tennesee", "Percheron Francés", "Peruano de paso", "Pinto", "Poni Americano", "Poni cruzado", "Poni de los Fiordos", "Poni de silla Inglés", "Poni Galés", "Poni Montañas Rocosas", "Poni Pintado Inglés", "Poni Shetland", "Pura raza española", "Pura sangre anglo-árabe", "Pura sangre árabe", "Pura sangre inglés", "Quarab", "Quarter Horse", "Salernitano", "San Fratelano", "Shagya", "Shire", "Silla Americano", "Silla Francés", "Silla Italiano", "Sorraia", "Sueco del Norte", "Sueco sagre caliente", "Suizo sangre caliente", "Tarpán", "Tersk", "Tiro Danés", "Tiro Holandés", "Tiro Irlandés", "Tiro Pesado del Rin", "Tiro de Schleswig", "Toric", "Trakhner", "Trotón Francés", "Trotón de Orlov", "Viatka", "Vladimir", "Waler", "Waler Australiano", "Westfaliano", "Wielkopolski", "Otra raza"})
        Me.ComboRaza.Location = New System.Drawing.Point(145, 100)
        Me.ComboRaza.Name = "ComboRaza"
        Me.ComboRaza.Size = New System.Drawing.Size(143, 23)
        Me.ComboRaza.TabIndex = 2
        '
        'checkRP
        '
        Me.checkRP.BackColor = System.Drawing.Color.Transparent
        Me.checkRP.Location = New System.Drawing.Point(294, 187)
        Me.checkRP.Name = "checkRP"
        Me.checkRP.Size = New System.Drawing.Size(131, 24)
        Me.checkRP.TabIndex = 9
        Me.checkRP.Text = "_intl_SinDatos_"
        '
        'checkBU
        '
        Me.checkBU.BackColor = System.Drawing.Color.Transparent
        Me.checkBU.Location = New System.Drawing.Point(294, 158)
        Me.checkBU.Name = "checkBU"
        Me.checkBU.Size = New System.Drawing.Size(131, 24)
        Me.checkBU.TabIndex = 7
        Me.checkBU.Text = "_intl_SinDatos_"
        '
        'checkNacimiento
        '
        Me.checkNacimiento.BackColor = System.Drawing.Color.Transparent
        Me.checkNacimiento.Location = New System.Drawing.Point(294, 129)
        Me.checkNacimiento.Name = "checkNacimiento"
        Me.checkNacimiento.Size = New System.Drawing.Size(131, 24)
        Me.checkNacimiento.TabIndex = 5
        Me.checkNacimiento.Text = "_intl_SinDatos_"
        '
        'lblNacimiento
        '
        Me.lblNacimiento.BackColor = System.Drawing.Color.Transparent
        Me.lblNacimiento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNacimiento.Location = New System.Drawing.Point(-44, 134)
        Me.lblNacimiento.Name = "lblNacimiento"
        Me.lblNacimiento.Size = New System.Drawing.Size(185, 15)
        Me.lblNacimiento.TabIndex = 27
        Me.lblNacimiento.Text = "_intl_Quick_Nacimiento:_"
        Me.lblNacimiento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpNacimiento
        '
        Me.dtpNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNacimiento.Location = New System.Drawing.Point(147, 133)
        Me.dtpNacimiento.Name = "dtpNacimiento"
        Me.dtpNacimiento.Size = New System.Drawing.Size(143, 20)
        Me.dtpNacimiento.TabIndex = 4
        Me.dtpNacimiento.Value = New Date(2004, 6, 14, 0, 0, 0, 0)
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
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.ForeColor = System.Drawing.Color.Black
        Me.btnGuardar.Location = New System.Drawing.Point(54, 280)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(169, 37)
        Me.btnGuardar.TabIndex = 12
        Me.btnGuardar.Text = "_intl_Quick_GUARDARcaballo_"
        '
        'lblCategoria
        '
        Me.lblCategoria.BackColor = System.Drawing.Color.Transparent
        Me.lblCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoria.Location = New System.Drawing.Point(-39, 222)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(180, 15)
        Me.lblCategoria.TabIndex = 9
        Me.lblCategoria.Text = "_intl_Quick_Categoria:_"
        Me.lblCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRP
        '
        Me.lblRP.BackColor = System.Drawing.Color.Transparent
        Me.lblRP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP.Location = New System.Drawing.Point(-50, 192)
        Me.lblRP.Name = "lblRP"
        Me.lblRP.Size = New System.Drawing.Size(191, 15)
        Me.lblRP.TabIndex = 8
        Me.lblRP.Text = "_intl_Quick_RP:_"
        Me.lblRP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBU
        '
        Me.lblBU.BackColor = System.Drawing.Color.Transparent
        Me.lblBU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBU.Location = New System.Drawing.Point(-42, 163)
        Me.lblBU.Name = "lblBU"
        Me.lblBU.Size = New System.Drawing.Size(183, 15)
        Me.lblBU.TabIndex = 7
        Me.lblBU.Text = "_intl_Quick_BU:_"
        Me.lblBU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboQuickCategoria
        '
        Me.ComboQuickCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboQuickCategoria.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboQuickCategoria.Items.AddRange(New Object() {"", "BASE", "I", "II", "III", "DEF"})
        Me.ComboQuickCategoria.Location = New System.Drawing.Point(145, 218)
        Me.ComboQuickCategoria.Name = "ComboQuickCategoria"
        Me.ComboQuickCategoria.Size = New System.Drawing.Size(143, 23)
        Me.ComboQuickCategoria.TabIndex = 10
        '
        'TBQuickRP
        '
        Me.TBQuickRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBQuickRP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBQuickRP.Location = New System.Drawing.Point(145, 189)
        Me.TBQuickRP.MaxLength = 15
        Me.TBQuickRP.Name = "TBQuickRP"
        Me.TBQuickRP.Size = New System.Drawing.Size(143, 21)
        Me.TBQuickRP.TabIndex = 8
        Me.TBQuickRP.Text = ""
        '
        'TBQuickBU
        '
        Me.TBQuickBU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBQuickBU.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBQuickBU.Location = New System.Drawing.Point(145, 160)
        Me.TBQuickBU.MaxLength = 15
        Me.TBQuickBU.Name = "TBQuickBU"
        Me.TBQuickBU.Size = New System.Drawing.Size(143, 21)
        Me.TBQuickBU.TabIndex = 6
        Me.TBQuickBU.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "_intl_Quick_Sexo:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-4, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "_intl_Quick_Nombre:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboQuickSexo
        '
        Me.ComboQuickSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboQuickSexo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboQuickSexo.Location = New System.Drawing.Point(145, 69)
        Me.ComboQuickSexo.Name = "ComboQuickSexo"
        Me.ComboQuickSexo.Size = New System.Drawing.Size(143, 23)
        Me.ComboQuickSexo.TabIndex = 1
        '
        'TBQuickNombre
        '
        Me.TBQuickNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBQuickNombre.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBQuickNombre.Location = New System.Drawing.Point(145, 40)
        Me.TBQuickNombre.MaxLength = 50
        Me.TBQuickNombre.Name = "TBQuickNombre"
        Me.TBQuickNombre.Size = New System.Drawing.Size(257, 21)
        Me.TBQuickNombre.TabIndex = 0
        Me.TBQuickNombre.Text = ""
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
        Me.btnSalir.Location = New System.Drawing.Point(235, 280)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(149, 37)
        Me.btnSalir.TabIndex = 13
        Me.btnSalir.Text = "_intl_Quick_VOLVER_"
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.centro
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(186, 14)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(272, 9)
        Me.MgSeparador2.TabIndex = 37
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(10, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 15)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "_intl_Quick_DatosDelCaballo_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador1
        '
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(2, 261)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(435, 9)
        Me.MgSeparador1.TabIndex = 39
        '
        'btnAddCategoria
        '
        Me.btnAddCategoria.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnAddCategoria.Location = New System.Drawing.Point(291, 218)
        Me.btnAddCategoria.Name = "btnAddCategoria"
        Me.btnAddCategoria.Size = New System.Drawing.Size(22, 22)
        Me.btnAddCategoria.TabIndex = 11
        Me.btnAddCategoria.Text = "+"
        '
        'btnCheckNames
        '
        Me.btnCheckNames.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnCheckNames.Location = New System.Drawing.Point(405, 39)
        Me.btnCheckNames.MargenIcono = 2
        Me.btnCheckNames.Name = "btnCheckNames"
        Me.btnCheckNames.Size = New System.Drawing.Size(24, 24)
        Me.btnCheckNames.TabIndex = 48
        Me.btnCheckNames.Text = "@"
        '
        'frmIngresoRapidoCaballos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(438, 327)
        Me.Controls.Add(Me.btnCheckNames)
        Me.Controls.Add(Me.btnAddCategoria)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.checkBU)
        Me.Controls.Add(Me.checkNacimiento)
        Me.Controls.Add(Me.lblNacimiento)
        Me.Controls.Add(Me.dtpNacimiento)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.lblCategoria)
        Me.Controls.Add(Me.lblRP)
        Me.Controls.Add(Me.lblBU)
        Me.Controls.Add(Me.ComboQuickCategoria)
        Me.Controls.Add(Me.TBQuickRP)
        Me.Controls.Add(Me.TBQuickBU)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboQuickSexo)
        Me.Controls.Add(Me.TBQuickNombre)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnAddRaza)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ComboRaza)
        Me.Controls.Add(Me.checkRP)
        Me.Name = "frmIngresoRapidoCaballos"
        Me.Opacity = 1
        Me.Text = "_intl_Quick_TituloIngresoRapidoDeCaballos_"
        Me.ResumeLayout(False)

    End Sub

End Class
