Partial Class ucSanidad
    Inherits System.Windows.Forms.UserControl

    'Control reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lvSanidad As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Private components As System.ComponentModel.IContainer

    'Requerido por el Diseñador de Windows.Forms
    'NOTA: el Diseñador de Windows.Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows.Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvSanidad = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'lvSanidad
        '
        Me.lvSanidad.AccessibleDescription = "IntercalarComun"
        Me.lvSanidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvSanidad.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader2})
        Me.lvSanidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvSanidad.FullRowSelect = True
        Me.lvSanidad.GridLines = True
        Me.lvSanidad.Location = New System.Drawing.Point(10, 0)
        Me.lvSanidad.MultiSelect = False
        Me.lvSanidad.Name = "lvSanidad"
        Me.lvSanidad.Size = New System.Drawing.Size(455, 523)
        Me.lvSanidad.TabIndex = 2
        Me.lvSanidad.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Columnas_Fecha_"
        Me.ColumnHeader1.Width = 70
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Columnas_Descripcion_"
        Me.ColumnHeader2.Width = 108
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Columnas_Tipo_"
        Me.ColumnHeader4.Width = 89
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_columnas_Producto_"
        Me.ColumnHeader5.Width = 104
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "_intl_columnas_CantProducto_"
        '
        'ucSanidad
        '
        Me.Controls.Add(Me.lvSanidad)
        Me.DockPadding.Left = 10
        Me.DockPadding.Right = 10
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucSanidad"
        Me.Size = New System.Drawing.Size(475, 523)
        Me.ResumeLayout(False)

    End Sub

End Class
