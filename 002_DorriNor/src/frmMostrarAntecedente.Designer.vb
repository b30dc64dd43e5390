Partial Public Class frmMostrarAntecedente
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
    Friend WithEvents lblFecha As System.Windows.Forms.TextBox
    Friend WithEvents lblTipoAntecedente As System.Windows.Forms.TextBox
    Friend WithEvents lblDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents lblProducto As System.Windows.Forms.TextBox
    Friend WithEvents lblCantProducto As System.Windows.Forms.TextBox
    Friend WithEvents lblVeterinario As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblFecha = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblTipoAntecedente = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblDescripcion = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblProducto = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblCantProducto = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lblVeterinario = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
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
        Me.Label8.Text = "_intl_EHR_Fecha:_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Sienna
        Me.Panel2.Controls.Add(Me.lblTipoAntecedente)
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
        'lblTipoAntecedente
        '
        Me.lblTipoAntecedente.BackColor = System.Drawing.Color.Linen
        Me.lblTipoAntecedente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTipoAntecedente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTipoAntecedente.Location = New System.Drawing.Point(188, 0)
        Me.lblTipoAntecedente.Multiline = True
        Me.lblTipoAntecedente.Name = "lblTipoAntecedente"
        Me.lblTipoAntecedente.ReadOnly = True
        Me.lblTipoAntecedente.Size = New System.Drawing.Size(305, 22)
        Me.lblTipoAntecedente.TabIndex = 2
        Me.lblTipoAntecedente.Text = ""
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
        Me.Label9.Text = "_intl_EHR_TipoAntecedente:_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Sienna
        Me.Panel3.Controls.Add(Me.lblDescripcion)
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
        'lblDescripcion
        '
        Me.lblDescripcion.BackColor = System.Drawing.Color.Linen
        Me.lblDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescripcion.Location = New System.Drawing.Point(188, 0)
        Me.lblDescripcion.Multiline = True
        Me.lblDescripcion.Name = "lblDescripcion"
        Me.lblDescripcion.ReadOnly = True
        Me.lblDescripcion.Size = New System.Drawing.Size(305, 22)
        Me.lblDescripcion.TabIndex = 2
        Me.lblDescripcion.Text = ""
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
        Me.Label10.Text = "_intl_EHR_Descripción:_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Sienna
        Me.Panel4.Controls.Add(Me.lblProducto)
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
        'lblProducto
        '
        Me.lblProducto.BackColor = System.Drawing.Color.Linen
        Me.lblProducto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProducto.Location = New System.Drawing.Point(188, 0)
        Me.lblProducto.Multiline = True
        Me.lblProducto.Name = "lblProducto"
        Me.lblProducto.ReadOnly = True
        Me.lblProducto.Size = New System.Drawing.Size(305, 22)
        Me.lblProducto.TabIndex = 2
        Me.lblProducto.Text = ""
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
        Me.Label11.Text = "_intl_EHR_Producto:_"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Sienna
        Me.Panel5.Controls.Add(Me.lblCantProducto)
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
        'lblCantProducto
        '
        Me.lblCantProducto.BackColor = System.Drawing.Color.Linen
        Me.lblCantProducto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCantProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCantProducto.Location = New System.Drawing.Point(188, 0)
        Me.lblCantProducto.Multiline = True
        Me.lblCantProducto.Name = "lblCantProducto"
        Me.lblCantProducto.ReadOnly = True
        Me.lblCantProducto.Size = New System.Drawing.Size(305, 22)
        Me.lblCantProducto.TabIndex = 2
        Me.lblCantProducto.Text = ""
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
        Me.Label12.Text = "_intl_EHR_CantProducto:_"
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
        Me.Label13.Text = "_intl_EHR_VeterinarioResponsable:_"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMostrarAntecedente
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(514, 159)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DockPadding.All = 10
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMostrarAntecedente"
        Me.Opacity = 1
        Me.Text = "_intl_EHR_DatosAntecedente_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
