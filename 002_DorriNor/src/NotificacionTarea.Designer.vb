Partial Class NotificacionTarea
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PicBoxPrioridad As System.Windows.Forms.PictureBox
    Friend WithEvents lblDescripcionTarea As System.Windows.Forms.Label
    Friend WithEvents PictBoxVerTarea As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PicBoxPrioridad = New System.Windows.Forms.PictureBox
        Me.lblDescripcionTarea = New System.Windows.Forms.Label
        Me.PictBoxVerTarea = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'PicBoxPrioridad
        '
        Me.PicBoxPrioridad.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxPrioridad.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicBoxPrioridad.Location = New System.Drawing.Point(0, 0)
        Me.PicBoxPrioridad.Name = "PicBoxPrioridad"
        Me.PicBoxPrioridad.Size = New System.Drawing.Size(22, 22)
        Me.PicBoxPrioridad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBoxPrioridad.TabIndex = 0
        Me.PicBoxPrioridad.TabStop = False
        '
        'lblDescripcionTarea
        '
        Me.lblDescripcionTarea.BackColor = System.Drawing.Color.Transparent
        Me.lblDescripcionTarea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescripcionTarea.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcionTarea.Location = New System.Drawing.Point(22, 0)
        Me.lblDescripcionTarea.Name = "lblDescripcionTarea"
        Me.lblDescripcionTarea.Size = New System.Drawing.Size(356, 22)
        Me.lblDescripcionTarea.TabIndex = 1
        Me.lblDescripcionTarea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictBoxVerTarea
        '
        Me.PictBoxVerTarea.BackColor = System.Drawing.Color.Transparent
        Me.PictBoxVerTarea.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictBoxVerTarea.Location = New System.Drawing.Point(377, 0)
        Me.PictBoxVerTarea.Name = "PictBoxVerTarea"
        Me.PictBoxVerTarea.Size = New System.Drawing.Size(1, 22)
        Me.PictBoxVerTarea.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBoxVerTarea.TabIndex = 2
        Me.PictBoxVerTarea.TabStop = False
        '
        'NotificacionTarea
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.PictBoxVerTarea)
        Me.Controls.Add(Me.lblDescripcionTarea)
        Me.Controls.Add(Me.PicBoxPrioridad)
        Me.Name = "NotificacionTarea"
        Me.Size = New System.Drawing.Size(378, 22)
        Me.ResumeLayout(False)

    End Sub

End Class
