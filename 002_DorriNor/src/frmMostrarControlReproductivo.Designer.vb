Partial Class frmMostrarControlReproductivo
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblFecha As System.Windows.Forms.TextBox
    Friend WithEvents lblObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblOI As System.Windows.Forms.TextBox
    Friend WithEvents lblOD As System.Windows.Forms.TextBox
    Friend WithEvents lblUtero As System.Windows.Forms.TextBox
    Friend WithEvents lblVagina As System.Windows.Forms.TextBox
    Friend WithEvents lblVeterinario As System.Windows.Forms.TextBox
    Friend WithEvents lblFoliculo As System.Windows.Forms.TextBox
    Friend WithEvents lblOvulo As System.Windows.Forms.TextBox
    Friend WithEvents lblPreñada As System.Windows.Forms.TextBox
    Friend WithEvents lblVacia As System.Windows.Forms.TextBox
    Friend WithEvents lblReabsorcion As System.Windows.Forms.TextBox
    Friend WithEvents lblAborto As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblFecha = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblOI = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblOD = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblUtero = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblVagina = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lblVeterinario = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblObservaciones = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lblFoliculo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.lblOvulo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.lblPreñada = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.lblVacia = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.lblReabsorcion = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.lblAborto = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Sienna
        Me.Panel1.Controls.Add(Me.lblFecha)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.DockPadding.Bottom = 1
        Me.Panel1.DockPadding.Left = 1
        Me.Panel1.DockPadding.Right = 1
        Me.Panel1.DockPadding.Top = 1
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(494, 24)
        Me.Panel1.TabIndex = 24
        '
        'lblFecha
        '
        Me.lblFecha.BackColor = System.Drawing.Color.Linen
        Me.lblFecha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFecha.Location = New System.Drawing.Point(188, 1)
        Me.lblFecha.Multiline = True
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.ReadOnly = True
        Me.lblFecha.Size = New System.Drawing.Size(305, 22)
        Me.lblFecha.TabIndex = 1
        Me.lblFecha.Text = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(1, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(187, 22)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "_intl_REP_Fecha:_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Sienna
        Me.Panel2.Controls.Add(Me.lblOI)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.DockPadding.Bottom = 1
        Me.Panel2.DockPadding.Left = 1
        Me.Panel2.DockPadding.Right = 1
        Me.Panel2.Location = New System.Drawing.Point(10, 34)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(494, 23)
        Me.Panel2.TabIndex = 25
        '
        'lblOI
        '
        Me.lblOI.BackColor = System.Drawing.Color.Linen
        Me.lblOI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblOI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOI.Location = New System.Drawing.Point(188, 0)
        Me.lblOI.Multiline = True
        Me.lblOI.Name = "lblOI"
        Me.lblOI.ReadOnly = True
        Me.lblOI.Size = New System.Drawing.Size(305, 22)
        Me.lblOI.TabIndex = 2
        Me.lblOI.Text = ""
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LightGray
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(1, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(187, 22)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "_intl_REP_OvarioIzquierdo:_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Sienna
        Me.Panel3.Controls.Add(Me.lblOD)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.DockPadding.Bottom = 1
        Me.Panel3.DockPadding.Left = 1
        Me.Panel3.DockPadding.Right = 1
        Me.Panel3.Location = New System.Drawing.Point(10, 57)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(494, 23)
        Me.Panel3.TabIndex = 26
        '
        'lblOD
        '
        Me.lblOD.BackColor = System.Drawing.Color.Linen
        Me.lblOD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblOD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOD.Location = New System.Drawing.Point(188, 0)
        Me.lblOD.Multiline = True
        Me.lblOD.Name = "lblOD"
        Me.lblOD.ReadOnly = True
        Me.lblOD.Size = New System.Drawing.Size(305, 22)
        Me.lblOD.TabIndex = 2
        Me.lblOD.Text = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightGray
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(187, 22)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "_intl_REP_OvarioDerecho:_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Sienna
        Me.Panel4.Controls.Add(Me.lblUtero)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.DockPadding.Bottom = 1
        Me.Panel4.DockPadding.Left = 1
        Me.Panel4.DockPadding.Right = 1
        Me.Panel4.Location = New System.Drawing.Point(10, 80)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(494, 23)
        Me.Panel4.TabIndex = 27
        '
        'lblUtero
        '
        Me.lblUtero.BackColor = System.Drawing.Color.Linen
        Me.lblUtero.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblUtero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUtero.Location = New System.Drawing.Point(188, 0)
        Me.lblUtero.Multiline = True
        Me.lblUtero.Name = "lblUtero"
        Me.lblUtero.ReadOnly = True
        Me.lblUtero.Size = New System.Drawing.Size(305, 22)
        Me.lblUtero.TabIndex = 2
        Me.lblUtero.Text = ""
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightGray
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(1, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(187, 22)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "_intl_REP_Útero:_"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Sienna
        Me.Panel5.Controls.Add(Me.lblVagina)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.DockPadding.Bottom = 1
        Me.Panel5.DockPadding.Left = 1
        Me.Panel5.DockPadding.Right = 1
        Me.Panel5.Location = New System.Drawing.Point(10, 103)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(494, 23)
        Me.Panel5.TabIndex = 28
        '
        'lblVagina
        '
        Me.lblVagina.BackColor = System.Drawing.Color.Linen
        Me.lblVagina.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblVagina.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVagina.Location = New System.Drawing.Point(188, 0)
        Me.lblVagina.Multiline = True
        Me.lblVagina.Name = "lblVagina"
        Me.lblVagina.ReadOnly = True
        Me.lblVagina.Size = New System.Drawing.Size(305, 22)
        Me.lblVagina.TabIndex = 2
        Me.lblVagina.Text = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightGray
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(1, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(187, 22)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "_intl_REP_Vagina:_"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Sienna
        Me.Panel6.Controls.Add(Me.lblVeterinario)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.DockPadding.Bottom = 1
        Me.Panel6.DockPadding.Left = 1
        Me.Panel6.DockPadding.Right = 1
        Me.Panel6.Location = New System.Drawing.Point(10, 126)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(494, 23)
        Me.Panel6.TabIndex = 29
        '
        'lblVeterinario
        '
        Me.lblVeterinario.BackColor = System.Drawing.Color.Linen
        Me.lblVeterinario.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblVeterinario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVeterinario.Location = New System.Drawing.Point(188, 0)
        Me.lblVeterinario.Multiline = True
        Me.lblVeterinario.Name = "lblVeterinario"
        Me.lblVeterinario.ReadOnly = True
        Me.lblVeterinario.Size = New System.Drawing.Size(305, 22)
        Me.lblVeterinario.TabIndex = 2
        Me.lblVeterinario.Text = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.LightGray
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(1, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(187, 22)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "_intl_REP_Veterinario:_"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Sienna
        Me.Panel7.Controls.Add(Me.lblObservaciones)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.DockPadding.Bottom = 1
        Me.Panel7.DockPadding.Left = 1
        Me.Panel7.DockPadding.Right = 1
        Me.Panel7.Location = New System.Drawing.Point(10, 149)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(494, 71)
        Me.Panel7.TabIndex = 30
        '
        'lblObservaciones
        '
        Me.lblObservaciones.BackColor = System.Drawing.Color.Linen
        Me.lblObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblObservaciones.Location = New System.Drawing.Point(188, 0)
        Me.lblObservaciones.Multiline = True
        Me.lblObservaciones.Name = "lblObservaciones"
        Me.lblObservaciones.ReadOnly = True
        Me.lblObservaciones.Size = New System.Drawing.Size(305, 70)
        Me.lblObservaciones.TabIndex = 2
        Me.lblObservaciones.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 70)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "_intl_REP_Observaciones:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Sienna
        Me.Panel8.Controls.Add(Me.lblFoliculo)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.DockPadding.Bottom = 1
        Me.Panel8.DockPadding.Left = 1
        Me.Panel8.DockPadding.Right = 1
        Me.Panel8.Location = New System.Drawing.Point(10, 220)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(494, 23)
        Me.Panel8.TabIndex = 31
        '
        'lblFoliculo
        '
        Me.lblFoliculo.BackColor = System.Drawing.Color.Linen
        Me.lblFoliculo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFoliculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFoliculo.Location = New System.Drawing.Point(188, 0)
        Me.lblFoliculo.Multiline = True
        Me.lblFoliculo.Name = "lblFoliculo"
        Me.lblFoliculo.ReadOnly = True
        Me.lblFoliculo.Size = New System.Drawing.Size(305, 22)
        Me.lblFoliculo.TabIndex = 2
        Me.lblFoliculo.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(1, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(187, 22)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "_intl_REP_Folículo:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Sienna
        Me.Panel9.Controls.Add(Me.lblOvulo)
        Me.Panel9.Controls.Add(Me.Label3)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.DockPadding.Bottom = 1
        Me.Panel9.DockPadding.Left = 1
        Me.Panel9.DockPadding.Right = 1
        Me.Panel9.Location = New System.Drawing.Point(10, 243)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(494, 23)
        Me.Panel9.TabIndex = 32
        '
        'lblOvulo
        '
        Me.lblOvulo.BackColor = System.Drawing.Color.Linen
        Me.lblOvulo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblOvulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOvulo.Location = New System.Drawing.Point(188, 0)
        Me.lblOvulo.Multiline = True
        Me.lblOvulo.Name = "lblOvulo"
        Me.lblOvulo.ReadOnly = True
        Me.lblOvulo.Size = New System.Drawing.Size(305, 22)
        Me.lblOvulo.TabIndex = 2
        Me.lblOvulo.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(187, 22)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "_intl_REP_Ovulo:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Sienna
        Me.Panel10.Controls.Add(Me.lblPreñada)
        Me.Panel10.Controls.Add(Me.Label4)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.DockPadding.Bottom = 1
        Me.Panel10.DockPadding.Left = 1
        Me.Panel10.DockPadding.Right = 1
        Me.Panel10.Location = New System.Drawing.Point(10, 266)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(494, 23)
        Me.Panel10.TabIndex = 33
        '
        'lblPreñada
        '
        Me.lblPreñada.BackColor = System.Drawing.Color.Linen
        Me.lblPreñada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblPreñada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPreñada.Location = New System.Drawing.Point(188, 0)
        Me.lblPreñada.Multiline = True
        Me.lblPreñada.Name = "lblPreñada"
        Me.lblPreñada.ReadOnly = True
        Me.lblPreñada.Size = New System.Drawing.Size(305, 22)
        Me.lblPreñada.TabIndex = 2
        Me.lblPreñada.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(187, 22)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "_intl_REP_Preñada:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Sienna
        Me.Panel11.Controls.Add(Me.lblVacia)
        Me.Panel11.Controls.Add(Me.Label5)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.DockPadding.Bottom = 1
        Me.Panel11.DockPadding.Left = 1
        Me.Panel11.DockPadding.Right = 1
        Me.Panel11.Location = New System.Drawing.Point(10, 289)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(494, 23)
        Me.Panel11.TabIndex = 34
        '
        'lblVacia
        '
        Me.lblVacia.BackColor = System.Drawing.Color.Linen
        Me.lblVacia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblVacia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVacia.Location = New System.Drawing.Point(188, 0)
        Me.lblVacia.Multiline = True
        Me.lblVacia.Name = "lblVacia"
        Me.lblVacia.ReadOnly = True
        Me.lblVacia.Size = New System.Drawing.Size(305, 22)
        Me.lblVacia.TabIndex = 2
        Me.lblVacia.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(187, 22)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "_intl_REP_Vacía:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Sienna
        Me.Panel12.Controls.Add(Me.lblReabsorcion)
        Me.Panel12.Controls.Add(Me.Label6)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.DockPadding.Bottom = 1
        Me.Panel12.DockPadding.Left = 1
        Me.Panel12.DockPadding.Right = 1
        Me.Panel12.Location = New System.Drawing.Point(10, 312)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(494, 23)
        Me.Panel12.TabIndex = 35
        '
        'lblReabsorcion
        '
        Me.lblReabsorcion.BackColor = System.Drawing.Color.Linen
        Me.lblReabsorcion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblReabsorcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReabsorcion.Location = New System.Drawing.Point(188, 0)
        Me.lblReabsorcion.Multiline = True
        Me.lblReabsorcion.Name = "lblReabsorcion"
        Me.lblReabsorcion.ReadOnly = True
        Me.lblReabsorcion.Size = New System.Drawing.Size(305, 22)
        Me.lblReabsorcion.TabIndex = 2
        Me.lblReabsorcion.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(1, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(187, 22)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "_intl_REP_Reabsorción:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Sienna
        Me.Panel13.Controls.Add(Me.lblAborto)
        Me.Panel13.Controls.Add(Me.Label7)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.DockPadding.Bottom = 1
        Me.Panel13.DockPadding.Left = 1
        Me.Panel13.DockPadding.Right = 1
        Me.Panel13.Location = New System.Drawing.Point(10, 335)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(494, 23)
        Me.Panel13.TabIndex = 36
        '
        'lblAborto
        '
        Me.lblAborto.BackColor = System.Drawing.Color.Linen
        Me.lblAborto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblAborto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAborto.Location = New System.Drawing.Point(188, 0)
        Me.lblAborto.Multiline = True
        Me.lblAborto.Name = "lblAborto"
        Me.lblAborto.ReadOnly = True
        Me.lblAborto.Size = New System.Drawing.Size(305, 22)
        Me.lblAborto.TabIndex = 2
        Me.lblAborto.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightGray
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(1, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(187, 22)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "_intl_REP_Aborto:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMostrarControlReproductivo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(514, 369)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DockPadding.All = 10
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMostrarControlReproductivo"
        Me.Opacity = 1
        Me.Text = "_intl_REP_DatosEvaluacionReproductiva_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
