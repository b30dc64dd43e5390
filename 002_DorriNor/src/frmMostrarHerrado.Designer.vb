Partial Class frmMostrarHerrado
    Inherits CommonUI.VentanaBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"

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
    Friend WithEvents lblAnteriores As System.Windows.Forms.TextBox
    Friend WithEvents lblPosteriores As System.Windows.Forms.TextBox
    Friend WithEvents lblAplomos As System.Windows.Forms.TextBox
    Friend WithEvents lblHerrajeEspecial As System.Windows.Forms.TextBox
    Friend WithEvents lblHerrador As System.Windows.Forms.TextBox
    Friend WithEvents lblObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents lblProxFecha As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblFecha = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblAnteriores = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblPosteriores = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblAplomos = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblHerrajeEspecial = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lblHerrador = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblObservaciones = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lblProxFecha = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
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
        Me.Label8.Text = "_intl_H_Fecha:_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Sienna
        Me.Panel2.Controls.Add(Me.lblAnteriores)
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
        'lblAnteriores
        '
        Me.lblAnteriores.BackColor = System.Drawing.Color.Linen
        Me.lblAnteriores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblAnteriores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAnteriores.Location = New System.Drawing.Point(188, 0)
        Me.lblAnteriores.Multiline = True
        Me.lblAnteriores.Name = "lblAnteriores"
        Me.lblAnteriores.ReadOnly = True
        Me.lblAnteriores.Size = New System.Drawing.Size(305, 22)
        Me.lblAnteriores.TabIndex = 2
        Me.lblAnteriores.Text = ""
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
        Me.Label9.Text = "_intl_H_Anteriores:_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Sienna
        Me.Panel3.Controls.Add(Me.lblPosteriores)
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
        'lblPosteriores
        '
        Me.lblPosteriores.BackColor = System.Drawing.Color.Linen
        Me.lblPosteriores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblPosteriores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPosteriores.Location = New System.Drawing.Point(188, 0)
        Me.lblPosteriores.Multiline = True
        Me.lblPosteriores.Name = "lblPosteriores"
        Me.lblPosteriores.ReadOnly = True
        Me.lblPosteriores.Size = New System.Drawing.Size(305, 22)
        Me.lblPosteriores.TabIndex = 2
        Me.lblPosteriores.Text = ""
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
        Me.Label10.Text = "_intl_H_Posteriores:_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Sienna
        Me.Panel4.Controls.Add(Me.lblAplomos)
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
        'lblAplomos
        '
        Me.lblAplomos.BackColor = System.Drawing.Color.Linen
        Me.lblAplomos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblAplomos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAplomos.Location = New System.Drawing.Point(188, 0)
        Me.lblAplomos.Multiline = True
        Me.lblAplomos.Name = "lblAplomos"
        Me.lblAplomos.ReadOnly = True
        Me.lblAplomos.Size = New System.Drawing.Size(305, 22)
        Me.lblAplomos.TabIndex = 2
        Me.lblAplomos.Text = ""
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
        Me.Label11.Text = "_intl_H_CorrecciónDeAplomos:_"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Sienna
        Me.Panel5.Controls.Add(Me.lblHerrajeEspecial)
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
        'lblHerrajeEspecial
        '
        Me.lblHerrajeEspecial.BackColor = System.Drawing.Color.Linen
        Me.lblHerrajeEspecial.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblHerrajeEspecial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHerrajeEspecial.Location = New System.Drawing.Point(188, 0)
        Me.lblHerrajeEspecial.Multiline = True
        Me.lblHerrajeEspecial.Name = "lblHerrajeEspecial"
        Me.lblHerrajeEspecial.ReadOnly = True
        Me.lblHerrajeEspecial.Size = New System.Drawing.Size(305, 22)
        Me.lblHerrajeEspecial.TabIndex = 2
        Me.lblHerrajeEspecial.Text = ""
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
        Me.Label12.Text = "_intl_H_HerrajeEspecial:_"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Sienna
        Me.Panel6.Controls.Add(Me.lblHerrador)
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
        'lblHerrador
        '
        Me.lblHerrador.BackColor = System.Drawing.Color.Linen
        Me.lblHerrador.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblHerrador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHerrador.Location = New System.Drawing.Point(188, 0)
        Me.lblHerrador.Multiline = True
        Me.lblHerrador.Name = "lblHerrador"
        Me.lblHerrador.ReadOnly = True
        Me.lblHerrador.Size = New System.Drawing.Size(305, 22)
        Me.lblHerrador.TabIndex = 2
        Me.lblHerrador.Text = ""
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
        Me.Label13.Text = "_intl_H_Herrador:_"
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
        Me.Label1.Text = "_intl_H_Observaciones:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Sienna
        Me.Panel8.Controls.Add(Me.lblProxFecha)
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
        'lblProxFecha
        '
        Me.lblProxFecha.BackColor = System.Drawing.Color.Linen
        Me.lblProxFecha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblProxFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProxFecha.Location = New System.Drawing.Point(188, 0)
        Me.lblProxFecha.Multiline = True
        Me.lblProxFecha.Name = "lblProxFecha"
        Me.lblProxFecha.ReadOnly = True
        Me.lblProxFecha.Size = New System.Drawing.Size(305, 22)
        Me.lblProxFecha.TabIndex = 2
        Me.lblProxFecha.Text = ""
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
        Me.Label2.Text = "_intl_H_PróximaFecha:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMostrarHerrado
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(514, 252)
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
        Me.Name = "frmMostrarHerrado"
        Me.Opacity = 1
        Me.Text = "_intl_H_DatosHerraje_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region


End Class
