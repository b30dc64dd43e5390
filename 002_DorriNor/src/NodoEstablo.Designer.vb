<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NodoEstablo
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pictAdd As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents picConfig As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NodoEstablo))
        Me.pictAdd = New System.Windows.Forms.PictureBox
        Me.picConfig = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'pictAdd
        '
        Me.pictAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pictAdd.BackColor = System.Drawing.Color.Transparent
        Me.pictAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictAdd.Image = CType(resources.GetObject("pictAdd.Image"), System.Drawing.Image)
        Me.pictAdd.Location = New System.Drawing.Point(121, 142)
        Me.pictAdd.Name = "pictAdd"
        Me.pictAdd.Size = New System.Drawing.Size(25, 25)
        Me.pictAdd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictAdd.TabIndex = 1
        Me.pictAdd.TabStop = False
        Me.pictAdd.Visible = False
        '
        'picConfig
        '
        Me.picConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picConfig.BackColor = System.Drawing.Color.Transparent
        Me.picConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picConfig.Image = CType(resources.GetObject("picConfig.Image"), System.Drawing.Image)
        Me.picConfig.Location = New System.Drawing.Point(99, 145)
        Me.picConfig.Name = "picConfig"
        Me.picConfig.Size = New System.Drawing.Size(20, 20)
        Me.picConfig.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picConfig.TabIndex = 2
        Me.picConfig.TabStop = False
        Me.picConfig.Visible = False
        '
        'NodoEstablo
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.picConfig)
        Me.Controls.Add(Me.pictAdd)
        Me.Name = "NodoEstablo"
        Me.Size = New System.Drawing.Size(150, 170)
        Me.ResumeLayout(False)

    End Sub

End Class
