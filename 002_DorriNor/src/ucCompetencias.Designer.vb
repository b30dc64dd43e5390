Partial Class ucCompetencias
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
	Friend WithEvents lvCompetencias As System.Windows.Forms.ListView
	Friend WithEvents Fecha As System.Windows.Forms.ColumnHeader
	Friend WithEvents Descripcion As System.Windows.Forms.ColumnHeader
	Friend WithEvents Actuacion As System.Windows.Forms.ColumnHeader

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvCompetencias = New System.Windows.Forms.ListView()
        Me.Fecha = New System.Windows.Forms.ColumnHeader()
        Me.Descripcion = New System.Windows.Forms.ColumnHeader()
        Me.Actuacion = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'lvCompetencias
        '
        Me.lvCompetencias.AccessibleDescription = "IntercalarComun"
        Me.lvCompetencias.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvCompetencias.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Fecha, Me.Descripcion, Me.Actuacion})
        Me.lvCompetencias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCompetencias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvCompetencias.FullRowSelect = True
        Me.lvCompetencias.GridLines = True
        Me.lvCompetencias.HideSelection = False
        Me.lvCompetencias.Location = New System.Drawing.Point(10, 0)
        Me.lvCompetencias.MultiSelect = False
        Me.lvCompetencias.Name = "lvCompetencias"
        Me.lvCompetencias.Size = New System.Drawing.Size(714, 412)
        Me.lvCompetencias.TabIndex = 11
        Me.lvCompetencias.View = System.Windows.Forms.View.Details
        '
        'Fecha
        '
        Me.Fecha.Text = "_intl_Columnas_Fecha_"
        Me.Fecha.Width = 80
        '
        'Descripcion
        '
        Me.Descripcion.Text = "_intl_Columnas_Descripcion_"
        Me.Descripcion.Width = 205
        '
        'Actuacion
        '
        Me.Actuacion.Text = "_intl_Columnas_Actuación_"
        Me.Actuacion.Width = 121
        '
        'ucCompetencias
        '
        Me.Controls.Add(Me.lvCompetencias)
        Me.DockPadding.Left = 10
        Me.DockPadding.Right = 10
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucCompetencias"
        Me.Size = New System.Drawing.Size(734, 412)
        Me.ResumeLayout(False)

    End Sub

End Class
