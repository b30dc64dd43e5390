Partial Class ucHorseGroup
    Inherits System.Windows.Forms.UserControl

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbBullet As System.Windows.Forms.PictureBox
    Friend WithEvents pbRemover As System.Windows.Forms.PictureBox
    Friend WithEvents lnkNombreGrupo As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pbBullet = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lnkNombreGrupo = New System.Windows.Forms.LinkLabel
        Me.pbRemover = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'pbBullet
        '
        Me.pbBullet.Dock = System.Windows.Forms.DockStyle.Left
        Me.pbBullet.Location = New System.Drawing.Point(5, 2)
        Me.pbBullet.Name = "pbBullet"
        Me.pbBullet.Size = New System.Drawing.Size(16, 17)
        Me.pbBullet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbBullet.TabIndex = 0
        Me.pbBullet.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(21, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(5, 17)
        Me.Panel1.TabIndex = 1
        '
        'lnkNombreGrupo
        '
        Me.lnkNombreGrupo.AutoSize = True
        Me.lnkNombreGrupo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lnkNombreGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkNombreGrupo.Location = New System.Drawing.Point(26, 2)
        Me.lnkNombreGrupo.Name = "lnkNombreGrupo"
        Me.lnkNombreGrupo.Size = New System.Drawing.Size(101, 17)
        Me.lnkNombreGrupo.TabIndex = 2
        Me.lnkNombreGrupo.TabStop = True
        Me.lnkNombreGrupo.Text = "lnkNombreGrupo"
        '
        'pbRemover
        '
        Me.pbRemover.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbRemover.Dock = System.Windows.Forms.DockStyle.Left
        Me.pbRemover.Location = New System.Drawing.Point(132, 2)
        Me.pbRemover.Name = "pbRemover"
        Me.pbRemover.Size = New System.Drawing.Size(16, 17)
        Me.pbRemover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbRemover.TabIndex = 3
        Me.pbRemover.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(127, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(5, 17)
        Me.Panel2.TabIndex = 4
        '
        'ucHorseGroup
        '
        Me.Controls.Add(Me.pbRemover)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lnkNombreGrupo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pbBullet)
        Me.DockPadding.Bottom = 2
        Me.DockPadding.Left = 5
        Me.DockPadding.Right = 5
        Me.DockPadding.Top = 2
        Me.Name = "ucHorseGroup"
        Me.Size = New System.Drawing.Size(205, 21)
        Me.ResumeLayout(False)

    End Sub

End Class
