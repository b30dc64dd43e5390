Partial Class MGNavegador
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cbAcciones As System.Windows.Forms.ComboBox
    Friend WithEvents pboxGo As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MGNavegador))
        Me.cbAcciones = New System.Windows.Forms.ComboBox
        Me.pboxGo = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'cbAcciones
        '
        Me.cbAcciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbAcciones.Location = New System.Drawing.Point(5, 6)
        Me.cbAcciones.Name = "cbAcciones"
        Me.cbAcciones.Size = New System.Drawing.Size(185, 21)
        Me.cbAcciones.TabIndex = 0
        '
        'pboxGo
        '
        Me.pboxGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pboxGo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pboxGo.Image = CType(resources.GetObject("pboxGo.Image"), System.Drawing.Image)
        Me.pboxGo.Location = New System.Drawing.Point(193, 5)
        Me.pboxGo.Name = "pboxGo"
        Me.pboxGo.Size = New System.Drawing.Size(22, 22)
        Me.pboxGo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxGo.TabIndex = 1
        Me.pboxGo.TabStop = False
        '
        'MGNavegador
        '
        Me.Controls.Add(Me.pboxGo)
        Me.Controls.Add(Me.cbAcciones)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "MGNavegador"
        Me.Size = New System.Drawing.Size(220, 32)
        Me.ResumeLayout(False)

    End Sub

End Class
