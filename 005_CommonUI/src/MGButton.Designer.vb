Partial Class MGButton
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.label = New System.Windows.Forms.Label
        Me.icono = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'label
        '
        Me.label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.label.BackColor = System.Drawing.Color.Transparent
        Me.label.Location = New System.Drawing.Point(1, 1)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(100, 48)
        Me.label.TabIndex = 1
        Me.label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'icono
        '
        Me.icono.BackColor = System.Drawing.Color.Transparent
        Me.icono.Location = New System.Drawing.Point(8, 16)
        Me.icono.Name = "icono"
        Me.icono.Size = New System.Drawing.Size(16, 16)
        Me.icono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.icono.TabIndex = 2
        Me.icono.TabStop = False
        '
        'MGButton
        '
        Me.Controls.Add(Me.icono)
        Me.Controls.Add(Me.label)
        Me.Name = "MGButton"
        Me.Size = New System.Drawing.Size(100, 50)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents icono As System.Windows.Forms.PictureBox

End Class
