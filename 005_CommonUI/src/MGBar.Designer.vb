Partial Class MGBar
	Inherits System.Windows.Forms.UserControl

	'Form reemplaza a Dispose para limpiar la lista de componentes.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	' Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer

	Friend WithEvents ImageContainer As System.Windows.Forms.PictureBox

	' NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	' Se puede modificar usando el Diseñador de Windows Forms. 
	' No lo modifique usando el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.ImageContainer = New System.Windows.Forms.PictureBox
		Me.SuspendLayout()
		'
		'ImageContainer
		'
		Me.ImageContainer.BackColor = System.Drawing.Color.Transparent
		Me.ImageContainer.Location = New System.Drawing.Point(13, 10)
		Me.ImageContainer.Name = "ImageContainer"
		Me.ImageContainer.Size = New System.Drawing.Size(16, 16)
		Me.ImageContainer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		Me.ImageContainer.TabIndex = 3
		Me.ImageContainer.TabStop = False
		'
		'MGBar
		'
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.Controls.Add(Me.ImageContainer)
		Me.Name = "MGBar"
		Me.Size = New System.Drawing.Size(232, 37)
		Me.ResumeLayout(False)

	End Sub

End Class
