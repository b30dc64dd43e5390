<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMostrarCompetencia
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
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFecha As System.Windows.Forms.TextBox
    Friend WithEvents lblObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents lblTipo As System.Windows.Forms.TextBox
    Friend WithEvents lblActuacion As System.Windows.Forms.TextBox
    Friend WithEvents lblJinete As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblFecha = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblTipo = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblActuacion = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblJinete = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblObservaciones = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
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
        Me.Label8.Text = "_intl_COMP_Fecha_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Sienna
        Me.Panel2.Controls.Add(Me.lblTipo)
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
        'lblTipo
        '
        Me.lblTipo.BackColor = System.Drawing.Color.Linen
        Me.lblTipo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTipo.Location = New System.Drawing.Point(188, 0)
        Me.lblTipo.Multiline = True
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.ReadOnly = True
        Me.lblTipo.Size = New System.Drawing.Size(305, 22)
        Me.lblTipo.TabIndex = 2
        Me.lblTipo.Text = ""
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
        Me.Label9.Text = "_intl_COMP_Tipo_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Sienna
        Me.Panel3.Controls.Add(Me.lblActuacion)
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
        'lblActuacion
        '
        Me.lblActuacion.BackColor = System.Drawing.Color.Linen
        Me.lblActuacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblActuacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblActuacion.Location = New System.Drawing.Point(188, 0)
        Me.lblActuacion.Multiline = True
        Me.lblActuacion.Name = "lblActuacion"
        Me.lblActuacion.ReadOnly = True
        Me.lblActuacion.Size = New System.Drawing.Size(305, 22)
        Me.lblActuacion.TabIndex = 2
        Me.lblActuacion.Text = ""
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
        Me.Label10.Text = "_intl_COMP_Actuación_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Sienna
        Me.Panel4.Controls.Add(Me.lblJinete)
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
        'lblJinete
        '
        Me.lblJinete.BackColor = System.Drawing.Color.Linen
        Me.lblJinete.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblJinete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblJinete.Location = New System.Drawing.Point(188, 0)
        Me.lblJinete.Multiline = True
        Me.lblJinete.Name = "lblJinete"
        Me.lblJinete.ReadOnly = True
        Me.lblJinete.Size = New System.Drawing.Size(305, 22)
        Me.lblJinete.TabIndex = 2
        Me.lblJinete.Text = ""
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
        Me.Label11.Text = "_intl_COMP_Jinete_"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Panel7.Location = New System.Drawing.Point(10, 103)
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
        Me.Label1.Text = "_intl_COMP_Descripción_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMostrarCompetencia
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(514, 186)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DockPadding.All = 10
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMostrarCompetencia"
        Me.Opacity = 1
        Me.Text = "_intl_H_DatosHerraje_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
