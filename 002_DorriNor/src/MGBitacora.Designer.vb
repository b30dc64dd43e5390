Partial Class MGBitacora
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelFecha As System.Windows.Forms.Panel
    Friend WithEvents lblFechaSesion As System.Windows.Forms.Label
    Friend WithEvents PanelBitacora As System.Windows.Forms.Panel
    Friend WithEvents lblEntrenador As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MGBitacora))
        Me.PanelFecha = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblEntrenador = New System.Windows.Forms.Label
        Me.lblFechaSesion = New System.Windows.Forms.Label
        Me.PanelBitacora = New System.Windows.Forms.Panel
        Me.PanelFecha.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelFecha
        '
        Me.PanelFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelFecha.Controls.Add(Me.PictureBox1)
        Me.PanelFecha.Controls.Add(Me.Label1)
        Me.PanelFecha.Controls.Add(Me.lblEntrenador)
        Me.PanelFecha.Controls.Add(Me.lblFechaSesion)
        Me.PanelFecha.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFecha.DockPadding.All = 5
        Me.PanelFecha.Location = New System.Drawing.Point(0, 0)
        Me.PanelFecha.Name = "PanelFecha"
        Me.PanelFecha.Size = New System.Drawing.Size(512, 32)
        Me.PanelFecha.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(275, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(295, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = ":"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEntrenador
        '
        Me.lblEntrenador.BackColor = System.Drawing.Color.Transparent
        Me.lblEntrenador.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblEntrenador.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntrenador.ForeColor = System.Drawing.Color.White
        Me.lblEntrenador.Location = New System.Drawing.Point(309, 5)
        Me.lblEntrenador.Name = "lblEntrenador"
        Me.lblEntrenador.Size = New System.Drawing.Size(196, 20)
        Me.lblEntrenador.TabIndex = 1
        Me.lblEntrenador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFechaSesion
        '
        Me.lblFechaSesion.BackColor = System.Drawing.Color.Transparent
        Me.lblFechaSesion.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFechaSesion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaSesion.ForeColor = System.Drawing.Color.White
        Me.lblFechaSesion.Location = New System.Drawing.Point(5, 5)
        Me.lblFechaSesion.Name = "lblFechaSesion"
        Me.lblFechaSesion.Size = New System.Drawing.Size(138, 20)
        Me.lblFechaSesion.TabIndex = 0
        Me.lblFechaSesion.Text = "27 / 11 / 1980"
        Me.lblFechaSesion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBitacora
        '
        Me.PanelBitacora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBitacora.DockPadding.All = 5
        Me.PanelBitacora.Location = New System.Drawing.Point(0, 32)
        Me.PanelBitacora.Name = "PanelBitacora"
        Me.PanelBitacora.Size = New System.Drawing.Size(512, 330)
        Me.PanelBitacora.TabIndex = 1
        '
        'MGBitacora
        '
        Me.Controls.Add(Me.PanelBitacora)
        Me.Controls.Add(Me.PanelFecha)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "MGBitacora"
        Me.Size = New System.Drawing.Size(512, 362)
        Me.PanelFecha.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
