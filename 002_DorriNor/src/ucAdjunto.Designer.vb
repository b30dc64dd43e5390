Partial Class ucAdjunto
    Inherits System.Windows.Forms.UserControl

    ''' <summary> Clean up any resources being used.</summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "
    ''' <summary> Required designer variable.</summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlIcono As System.Windows.Forms.Panel
    Friend WithEvents pnlBotones As System.Windows.Forms.Panel
    Friend WithEvents pbModificar As System.Windows.Forms.PictureBox
    Friend WithEvents pbEliminar As System.Windows.Forms.PictureBox
    Friend WithEvents lnkNomAdjunto As System.Windows.Forms.LinkLabel
    Friend WithEvents pbIcono As System.Windows.Forms.PictureBox

    ''' <summary> Required method for Designer support - do not modify the contents of this method with the code editor.</summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ucAdjunto))
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlIcono = New System.Windows.Forms.Panel
        Me.pbIcono = New System.Windows.Forms.PictureBox
        Me.pnlBotones = New System.Windows.Forms.Panel
        Me.pbModificar = New System.Windows.Forms.PictureBox
        Me.pbEliminar = New System.Windows.Forms.PictureBox
        Me.lnkNomAdjunto = New System.Windows.Forms.LinkLabel
        Me.pnlIcono.SuspendLayout()
        Me.pnlBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'MgSeparador1
        '
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MgSeparador1.Location = New System.Drawing.Point(5, 29)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(413, 2)
        Me.MgSeparador1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(5, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(413, 3)
        Me.Panel1.TabIndex = 1
        '
        'pnlIcono
        '
        Me.pnlIcono.BackColor = System.Drawing.Color.Transparent
        Me.pnlIcono.Controls.Add(Me.pbIcono)
        Me.pnlIcono.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlIcono.Location = New System.Drawing.Point(5, 2)
        Me.pnlIcono.Name = "pnlIcono"
        Me.pnlIcono.Size = New System.Drawing.Size(24, 24)
        Me.pnlIcono.TabIndex = 2
        '
        'pbIcono
        '
        Me.pbIcono.BackColor = System.Drawing.Color.Transparent
        Me.pbIcono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbIcono.Location = New System.Drawing.Point(0, 0)
        Me.pbIcono.Name = "pbIcono"
        Me.pbIcono.Size = New System.Drawing.Size(24, 24)
        Me.pbIcono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbIcono.TabIndex = 0
        Me.pbIcono.TabStop = False
        '
        'pnlBotones
        '
        Me.pnlBotones.Controls.Add(Me.pbModificar)
        Me.pnlBotones.Controls.Add(Me.pbEliminar)
        Me.pnlBotones.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBotones.Location = New System.Drawing.Point(368, 2)
        Me.pnlBotones.Name = "pnlBotones"
        Me.pnlBotones.Size = New System.Drawing.Size(50, 24)
        Me.pnlBotones.TabIndex = 3
        '
        'pbModificar
        '
        Me.pbModificar.BackColor = System.Drawing.Color.Transparent
        Me.pbModificar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbModificar.Image = CType(resources.GetObject("pbModificar.Image"), System.Drawing.Image)
        Me.pbModificar.Location = New System.Drawing.Point(4, 4)
        Me.pbModificar.Name = "pbModificar"
        Me.pbModificar.Size = New System.Drawing.Size(16, 16)
        Me.pbModificar.TabIndex = 1
        Me.pbModificar.TabStop = False
        '
        'pbEliminar
        '
        Me.pbEliminar.BackColor = System.Drawing.Color.Transparent
        Me.pbEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbEliminar.Image = CType(resources.GetObject("pbEliminar.Image"), System.Drawing.Image)
        Me.pbEliminar.Location = New System.Drawing.Point(30, 4)
        Me.pbEliminar.Name = "pbEliminar"
        Me.pbEliminar.Size = New System.Drawing.Size(16, 16)
        Me.pbEliminar.TabIndex = 0
        Me.pbEliminar.TabStop = False
        '
        'lnkNomAdjunto
        '
        Me.lnkNomAdjunto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lnkNomAdjunto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkNomAdjunto.Location = New System.Drawing.Point(29, 2)
        Me.lnkNomAdjunto.Name = "lnkNomAdjunto"
        Me.lnkNomAdjunto.Size = New System.Drawing.Size(339, 24)
        Me.lnkNomAdjunto.TabIndex = 4
        Me.lnkNomAdjunto.TabStop = True
        Me.lnkNomAdjunto.Text = "[[ Adjunto ]]"
        Me.lnkNomAdjunto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucAdjunto
        '
        Me.Controls.Add(Me.lnkNomAdjunto)
        Me.Controls.Add(Me.pnlBotones)
        Me.Controls.Add(Me.pnlIcono)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MgSeparador1)
        Me.DockPadding.Bottom = 1
        Me.DockPadding.Left = 5
        Me.DockPadding.Right = 5
        Me.DockPadding.Top = 2
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucAdjunto"
        Me.Size = New System.Drawing.Size(423, 32)
        Me.pnlIcono.ResumeLayout(False)
        Me.pnlBotones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
