<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListadoCriadores
#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnBuscar = New CommonUI.MGButton
        Me.btnEliminar = New CommonUI.MGButton
        Me.btnAgregar = New CommonUI.MGButton
        Me.TBCiudad = New System.Windows.Forms.TextBox
        Me.TBTelefonos = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TBeMail = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TBDireccion = New System.Windows.Forms.TextBox
        Me.TBNombre = New System.Windows.Forms.TextBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.btnVOLVER = New CommonUI.MGButton
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MgBar1 = New CommonUI.MGBar
        Me.MgRoundPanel1 = New CommonUI.MGRoundPanel
        Me.Label6 = New System.Windows.Forms.Label
        Me.TBObservaciones = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MgRoundPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'btnBuscar
        '
        Me.btnBuscar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.btnBuscar.Location = New System.Drawing.Point(485, 148)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(168, 35)
        Me.btnBuscar.TabIndex = 15
        Me.btnBuscar.Text = "_intl_Criadores_B U S C A R_"
        '
        'btnEliminar
        '
        Me.btnEliminar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.Black
        Me.btnEliminar.Location = New System.Drawing.Point(285, 148)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(168, 35)
        Me.btnEliminar.TabIndex = 14
        Me.btnEliminar.Text = "_intl_Criadores_EliminarCriador_"
        '
        'btnAgregar
        '
        Me.btnAgregar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.btnAgregar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar.ForeColor = System.Drawing.Color.Black
        Me.btnAgregar.Location = New System.Drawing.Point(85, 148)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(168, 35)
        Me.btnAgregar.TabIndex = 13
        Me.btnAgregar.Text = "_intl_Criadores_AgregarModificar_"
        '
        'TBCiudad
        '
        Me.TBCiudad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBCiudad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBCiudad.Location = New System.Drawing.Point(154, 119)
        Me.TBCiudad.MaxLength = 50
        Me.TBCiudad.Name = "TBCiudad"
        Me.TBCiudad.Size = New System.Drawing.Size(298, 21)
        Me.TBCiudad.TabIndex = 5
        Me.TBCiudad.Text = ""
        '
        'TBTelefonos
        '
        Me.TBTelefonos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBTelefonos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBTelefonos.Location = New System.Drawing.Point(154, 65)
        Me.TBTelefonos.MaxLength = 30
        Me.TBTelefonos.Name = "TBTelefonos"
        Me.TBTelefonos.Size = New System.Drawing.Size(242, 21)
        Me.TBTelefonos.TabIndex = 3
        Me.TBTelefonos.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(66, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 20)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "_intl_Criadores_e-mail_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBeMail
        '
        Me.TBeMail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBeMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBeMail.Location = New System.Drawing.Point(154, 91)
        Me.TBeMail.MaxLength = 50
        Me.TBeMail.Name = "TBeMail"
        Me.TBeMail.Size = New System.Drawing.Size(242, 21)
        Me.TBeMail.TabIndex = 4
        Me.TBeMail.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(-13, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(161, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "_intl_Criadores_CiudadLocalidad_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(-26, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(174, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "_intl_Criadores_Direccion_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(-28, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 20)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "_intl_Criadores_Telefonos_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(-29, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "_intl_Criadores_NombreCriador_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBDireccion
        '
        Me.TBDireccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBDireccion.Location = New System.Drawing.Point(154, 38)
        Me.TBDireccion.MaxLength = 100
        Me.TBDireccion.Name = "TBDireccion"
        Me.TBDireccion.Size = New System.Drawing.Size(298, 21)
        Me.TBDireccion.TabIndex = 2
        Me.TBDireccion.Text = ""
        '
        'TBNombre
        '
        Me.TBNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBNombre.Location = New System.Drawing.Point(154, 11)
        Me.TBNombre.MaxLength = 50
        Me.TBNombre.Name = "TBNombre"
        Me.TBNombre.Size = New System.Drawing.Size(298, 21)
        Me.TBNombre.TabIndex = 1
        Me.TBNombre.Text = ""
        '
        'ListView1
        '
        Me.ListView1.AccessibleDescription = "IntercalarComun"
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(5, 249)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(732, 147)
        Me.ListView1.TabIndex = 9
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Columnas_Nombre_"
        Me.ColumnHeader1.Width = 170
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Columnas_Direccion_"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Columnas_Telefono_"
        Me.ColumnHeader3.Width = 123
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Columnas_CiudadLocalidad_"
        Me.ColumnHeader4.Width = 110
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Columnas_eMAIL_"
        Me.ColumnHeader5.Width = 149
        '
        'btnVOLVER
        '
        Me.btnVOLVER.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVOLVER.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVOLVER.ColorBorde = System.Drawing.Color.Black
        Me.btnVOLVER.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVOLVER.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnVOLVER.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnVOLVER.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnVOLVER.ColorInicial = System.Drawing.Color.Peru
        Me.btnVOLVER.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVOLVER.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnVOLVER.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVOLVER.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVOLVER.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVOLVER.Location = New System.Drawing.Point(563, 17)
        Me.btnVOLVER.Name = "btnVOLVER"
        Me.btnVOLVER.Size = New System.Drawing.Size(168, 37)
        Me.btnVOLVER.TabIndex = 29
        Me.btnVOLVER.Text = "_intl_Criadores_V O L V E R_"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Eliminar Criador"
        '
        'MgBar1
        '
        Me.MgBar1.BackColor = System.Drawing.Color.Transparent
        Me.MgBar1.ColorFinal = System.Drawing.Color.Sienna
        Me.MgBar1.ColorFinalDisabled = System.Drawing.Color.FromArgb(CType(170, Byte), CType(255, Byte), CType(238, Byte), CType(50, Byte))
        Me.MgBar1.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.MgBar1.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.MgBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MgBar1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgBar1.Location = New System.Drawing.Point(5, 5)
        Me.MgBar1.Name = "MgBar1"
        Me.MgBar1.Size = New System.Drawing.Size(732, 43)
        Me.MgBar1.TabIndex = 31
        Me.MgBar1.Text = "_intl_Criadores_Contactos_"
        '
        'MgRoundPanel1
        '
        Me.MgRoundPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MgRoundPanel1.BorderRadius = 15
        Me.MgRoundPanel1.Controls.Add(Me.Label6)
        Me.MgRoundPanel1.Controls.Add(Me.TBObservaciones)
        Me.MgRoundPanel1.Controls.Add(Me.Label2)
        Me.MgRoundPanel1.Controls.Add(Me.TBeMail)
        Me.MgRoundPanel1.Controls.Add(Me.TBNombre)
        Me.MgRoundPanel1.Controls.Add(Me.Label4)
        Me.MgRoundPanel1.Controls.Add(Me.Label3)
        Me.MgRoundPanel1.Controls.Add(Me.Label5)
        Me.MgRoundPanel1.Controls.Add(Me.btnBuscar)
        Me.MgRoundPanel1.Controls.Add(Me.Label1)
        Me.MgRoundPanel1.Controls.Add(Me.btnEliminar)
        Me.MgRoundPanel1.Controls.Add(Me.btnAgregar)
        Me.MgRoundPanel1.Controls.Add(Me.TBCiudad)
        Me.MgRoundPanel1.Controls.Add(Me.TBDireccion)
        Me.MgRoundPanel1.Controls.Add(Me.TBTelefonos)
        Me.MgRoundPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MgRoundPanel1.Location = New System.Drawing.Point(5, 53)
        Me.MgRoundPanel1.Name = "MgRoundPanel1"
        Me.MgRoundPanel1.Size = New System.Drawing.Size(732, 191)
        Me.MgRoundPanel1.TabIndex = 32
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(477, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(226, 18)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "_intl_Criadores_Observaciones_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBObservaciones
        '
        Me.TBObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBObservaciones.Location = New System.Drawing.Point(476, 39)
        Me.TBObservaciones.MaxLength = 50
        Me.TBObservaciones.Multiline = True
        Me.TBObservaciones.Name = "TBObservaciones"
        Me.TBObservaciones.Size = New System.Drawing.Size(243, 101)
        Me.TBObservaciones.TabIndex = 16
        Me.TBObservaciones.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.MgSeparador1)
        Me.Panel1.Controls.Add(Me.btnVOLVER)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.DockPadding.Left = 100
        Me.Panel1.DockPadding.Top = 5
        Me.Panel1.Location = New System.Drawing.Point(5, 396)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(732, 55)
        Me.Panel1.TabIndex = 33
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MgSeparador1.Location = New System.Drawing.Point(100, 5)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(632, 7)
        Me.MgSeparador1.TabIndex = 30
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(732, 5)
        Me.Panel2.TabIndex = 34
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(5, 244)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(732, 5)
        Me.Panel3.TabIndex = 35
        '
        'frmListadoCriadores
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(742, 456)
        Me.ControlBox = False
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.MgRoundPanel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MgBar1)
        Me.DockPadding.All = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmListadoCriadores"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_Criadores_TituloContactos_"
        Me.MgRoundPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBeMail As System.Windows.Forms.TextBox
    Friend WithEvents TBDireccion As System.Windows.Forms.TextBox
    Friend WithEvents TBCiudad As System.Windows.Forms.TextBox
    Friend WithEvents TBTelefonos As System.Windows.Forms.TextBox
    Friend WithEvents TBNombre As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnVOLVER As CommonUI.MGButton
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MgBar1 As CommonUI.MGBar
    Friend WithEvents btnAgregar As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents btnBuscar As CommonUI.MGButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MgRoundPanel1 As CommonUI.MGRoundPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBObservaciones As System.Windows.Forms.TextBox
#End Region
End Class
