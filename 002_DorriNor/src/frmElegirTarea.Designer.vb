<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmElegirTarea
    Inherits CommonUI.VentanaBase

#Region " Código generado por el Diseñador de Windows Forms "

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents RadioB_Nueva As System.Windows.Forms.RadioButton
    Friend WithEvents RadioB_Agregar As System.Windows.Forms.RadioButton
    Friend WithEvents ListaTareas As System.Windows.Forms.ListView
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents btnVolver As CommonUI.MGButton
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmElegirTarea))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.RadioB_Nueva = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadioB_Agregar = New System.Windows.Forms.RadioButton
        Me.ListaTareas = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.btnAceptar = New CommonUI.MGButton
        Me.btnVolver = New CommonUI.MGButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'RadioB_Nueva
        '
        Me.RadioB_Nueva.BackColor = System.Drawing.Color.Transparent
        Me.RadioB_Nueva.Checked = True
        Me.RadioB_Nueva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioB_Nueva.Location = New System.Drawing.Point(57, 76)
        Me.RadioB_Nueva.Name = "RadioB_Nueva"
        Me.RadioB_Nueva.Size = New System.Drawing.Size(251, 19)
        Me.RadioB_Nueva.TabIndex = 0
        Me.RadioB_Nueva.TabStop = True
        Me.RadioB_Nueva.Text = "_intl_TASKS_NuevaTarea_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(78, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(526, 54)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_TASKS_Question_"
        '
        'RadioB_Agregar
        '
        Me.RadioB_Agregar.BackColor = System.Drawing.Color.Transparent
        Me.RadioB_Agregar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioB_Agregar.Location = New System.Drawing.Point(308, 76)
        Me.RadioB_Agregar.Name = "RadioB_Agregar"
        Me.RadioB_Agregar.Size = New System.Drawing.Size(251, 19)
        Me.RadioB_Agregar.TabIndex = 2
        Me.RadioB_Agregar.Text = "_intl_TASKS_AgregarCaballos_"
        '
        'ListaTareas
        '
        Me.ListaTareas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaTareas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListaTareas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaTareas.FullRowSelect = True
        Me.ListaTareas.GridLines = True
        Me.ListaTareas.HideSelection = False
        Me.ListaTareas.Location = New System.Drawing.Point(7, 132)
        Me.ListaTareas.Name = "ListaTareas"
        Me.ListaTareas.Size = New System.Drawing.Size(602, 150)
        Me.ListaTareas.SmallImageList = Me.ImageList1
        Me.ListaTareas.TabIndex = 3
        Me.ListaTareas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Columnas_Fecha_"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Columnas_Hora_"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Columnas_Tarea_"
        Me.ColumnHeader3.Width = 219
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Columnas_Caballos_"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 76
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Columnas_Realizada_"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 69
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "_intl_Columnas_Atrasada_"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 72
        '
        'btnAceptar
        '
        Me.btnAceptar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAceptar.ColorBorde = System.Drawing.Color.Black
        Me.btnAceptar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAceptar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAceptar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAceptar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAceptar.ColorInicial = System.Drawing.Color.Peru
        Me.btnAceptar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAceptar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(145, 100)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(161, 26)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "_intl_TASKS_Aceptar_"
        '
        'btnVolver
        '
        Me.btnVolver.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVolver.ColorBorde = System.Drawing.Color.Black
        Me.btnVolver.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVolver.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnVolver.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnVolver.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnVolver.ColorInicial = System.Drawing.Color.Peru
        Me.btnVolver.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVolver.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnVolver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVolver.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVolver.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolver.Location = New System.Drawing.Point(311, 100)
        Me.btnVolver.Name = "btnVolver"
        Me.btnVolver.Size = New System.Drawing.Size(161, 26)
        Me.btnVolver.TabIndex = 6
        Me.btnVolver.Text = "_intl_TASKS_VOLVER_"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(9, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'frmElegirTarea
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(617, 290)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btnVolver)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.ListaTareas)
        Me.Controls.Add(Me.RadioB_Agregar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RadioB_Nueva)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmElegirTarea"
        Me.Opacity = 1
        Me.Text = "_intl_TASKS_TituloTareasProgramadas_"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
