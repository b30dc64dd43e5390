<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTareas
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnNuevaTarea As CommonUI.MGButton
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents RadioB_Realizadas As System.Windows.Forms.RadioButton
    Friend WithEvents CheckFecha As System.Windows.Forms.CheckBox
    Friend WithEvents RadioB_Todas As System.Windows.Forms.RadioButton
    Friend WithEvents RadioB_Pendientes As System.Windows.Forms.RadioButton
    Friend WithEvents RadioB_Atrasadas As System.Windows.Forms.RadioButton
    Friend WithEvents DateTimeBusqueda As System.Windows.Forms.DateTimePicker
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAtras As CommonUI.MGButton
    Friend WithEvents btnAdelante As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents pbTareas As System.Windows.Forms.PictureBox
    Friend WithEvents lvTareas As System.Windows.Forms.ListView

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSalir = New CommonUI.MGButton()
        Me.btnNuevaTarea = New CommonUI.MGButton()
        Me.btnModificar = New CommonUI.MGButton()
        Me.btnEliminar = New CommonUI.MGButton()
        Me.RadioB_Realizadas = New System.Windows.Forms.RadioButton()
        Me.CheckFecha = New System.Windows.Forms.CheckBox()
        Me.RadioB_Todas = New System.Windows.Forms.RadioButton()
        Me.RadioB_Pendientes = New System.Windows.Forms.RadioButton()
        Me.RadioB_Atrasadas = New System.Windows.Forms.RadioButton()
        Me.DateTimeBusqueda = New System.Windows.Forms.DateTimePicker()
        Me.lvTareas = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnAtras = New CommonUI.MGButton()
        Me.btnAdelante = New CommonUI.MGButton()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.MgSeparador2 = New CommonUI.MGSeparador()
        Me.pbTareas = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSalir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSalir.ColorInicial = System.Drawing.Color.Peru
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(529, 403)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(139, 34)
        Me.btnSalir.TabIndex = 10
        Me.btnSalir.Text = "_intl_TASKS_VOLVER_"
        '
        'btnNuevaTarea
        '
        Me.btnNuevaTarea.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevaTarea.ColorBorde = System.Drawing.Color.Black
        Me.btnNuevaTarea.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevaTarea.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnNuevaTarea.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnNuevaTarea.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnNuevaTarea.ColorInicial = System.Drawing.Color.Peru
        Me.btnNuevaTarea.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNuevaTarea.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnNuevaTarea.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaTarea.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaTarea.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaTarea.Location = New System.Drawing.Point(65, 20)
        Me.btnNuevaTarea.Name = "btnNuevaTarea"
        Me.btnNuevaTarea.Size = New System.Drawing.Size(165, 32)
        Me.btnNuevaTarea.TabIndex = 11
        Me.btnNuevaTarea.Text = "_intl_TASKS_Nueva Tarea_"
        '
        'btnModificar
        '
        Me.btnModificar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificar.ColorBorde = System.Drawing.Color.Black
        Me.btnModificar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnModificar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnModificar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnModificar.ColorInicial = System.Drawing.Color.Peru
        Me.btnModificar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnModificar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnModificar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Location = New System.Drawing.Point(255, 20)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(165, 32)
        Me.btnModificar.TabIndex = 12
        Me.btnModificar.Text = "_intl_TASKS_VerModificarTarea_"
        '
        'btnEliminar
        '
        Me.btnEliminar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminar.ColorBorde = System.Drawing.Color.Black
        Me.btnEliminar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnEliminar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnEliminar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnEliminar.ColorInicial = System.Drawing.Color.Peru
        Me.btnEliminar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEliminar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(445, 20)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(165, 32)
        Me.btnEliminar.TabIndex = 13
        Me.btnEliminar.Text = "_intl_TASKS_EliminarTarea_"
        '
        'RadioB_Realizadas
        '
        Me.RadioB_Realizadas.BackColor = System.Drawing.Color.Transparent
        Me.RadioB_Realizadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioB_Realizadas.ForeColor = System.Drawing.Color.Black
        Me.RadioB_Realizadas.Location = New System.Drawing.Point(462, 73)
        Me.RadioB_Realizadas.Name = "RadioB_Realizadas"
        Me.RadioB_Realizadas.Size = New System.Drawing.Size(90, 24)
        Me.RadioB_Realizadas.TabIndex = 27
        Me.RadioB_Realizadas.Text = "_intl_TASKS_Realizadas_"
        '
        'CheckFecha
        '
        Me.CheckFecha.BackColor = System.Drawing.Color.Transparent
        Me.CheckFecha.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckFecha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckFecha.ForeColor = System.Drawing.Color.Black
        Me.CheckFecha.Location = New System.Drawing.Point(71, 349)
        Me.CheckFecha.Name = "CheckFecha"
        Me.CheckFecha.Size = New System.Drawing.Size(157, 24)
        Me.CheckFecha.TabIndex = 26
        Me.CheckFecha.Text = "_intl_TASKS_Fecha_"
        Me.CheckFecha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioB_Todas
        '
        Me.RadioB_Todas.BackColor = System.Drawing.Color.Transparent
        Me.RadioB_Todas.Checked = True
        Me.RadioB_Todas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioB_Todas.ForeColor = System.Drawing.Color.Black
        Me.RadioB_Todas.Location = New System.Drawing.Point(123, 73)
        Me.RadioB_Todas.Name = "RadioB_Todas"
        Me.RadioB_Todas.Size = New System.Drawing.Size(78, 24)
        Me.RadioB_Todas.TabIndex = 25
        Me.RadioB_Todas.TabStop = True
        Me.RadioB_Todas.Text = "_intl_TASKS_TODAS_"
        '
        'RadioB_Pendientes
        '
        Me.RadioB_Pendientes.BackColor = System.Drawing.Color.Transparent
        Me.RadioB_Pendientes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioB_Pendientes.ForeColor = System.Drawing.Color.Black
        Me.RadioB_Pendientes.Location = New System.Drawing.Point(337, 73)
        Me.RadioB_Pendientes.Name = "RadioB_Pendientes"
        Me.RadioB_Pendientes.Size = New System.Drawing.Size(99, 24)
        Me.RadioB_Pendientes.TabIndex = 24
        Me.RadioB_Pendientes.Text = "_intl_TASKS_Pendientes_"
        '
        'RadioB_Atrasadas
        '
        Me.RadioB_Atrasadas.BackColor = System.Drawing.Color.Transparent
        Me.RadioB_Atrasadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioB_Atrasadas.ForeColor = System.Drawing.Color.Black
        Me.RadioB_Atrasadas.Location = New System.Drawing.Point(227, 73)
        Me.RadioB_Atrasadas.Name = "RadioB_Atrasadas"
        Me.RadioB_Atrasadas.Size = New System.Drawing.Size(84, 24)
        Me.RadioB_Atrasadas.TabIndex = 23
        Me.RadioB_Atrasadas.Text = "_intl_TASKS_Atrasadas_"
        '
        'DateTimeBusqueda
        '
        Me.DateTimeBusqueda.Enabled = False
        Me.DateTimeBusqueda.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimeBusqueda.Location = New System.Drawing.Point(283, 349)
        Me.DateTimeBusqueda.Name = "DateTimeBusqueda"
        Me.DateTimeBusqueda.Size = New System.Drawing.Size(107, 21)
        Me.DateTimeBusqueda.TabIndex = 20
        '
        'lvTareas
        '
        Me.lvTareas.AccessibleDescription = "IntercalarComun"
        Me.lvTareas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvTareas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader6, Me.ColumnHeader3, Me.ColumnHeader5})
        Me.lvTareas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvTareas.FullRowSelect = True
        Me.lvTareas.GridLines = True
        Me.lvTareas.HideSelection = False
        Me.lvTareas.Location = New System.Drawing.Point(14, 105)
        Me.lvTareas.MultiSelect = False
        Me.lvTareas.Name = "lvTareas"
        Me.lvTareas.Size = New System.Drawing.Size(646, 236)
        Me.lvTareas.SmallImageList = Me.ImageList1
        Me.lvTareas.TabIndex = 19
        Me.lvTareas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Columnas_Fecha_"
        Me.ColumnHeader1.Width = 91
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Columnas_Hora_"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 53
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Columnas_Tarea_"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 267
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "_intl_Columnas_Caballos_"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Columnas_Realizada_"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 78
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Columnas_Atrasada_"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 71
        '
        'btnAtras
        '
        Me.btnAtras.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAtras.BackColor = System.Drawing.Color.Transparent
        Me.btnAtras.ColorBorde = System.Drawing.Color.Transparent
        Me.btnAtras.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAtras.ColorFinal = System.Drawing.Color.Transparent
        Me.btnAtras.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnAtras.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnAtras.ColorInicial = System.Drawing.Color.Transparent
        Me.btnAtras.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnAtras.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnAtras.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.btnAtras.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAtras.Enabled = False
        Me.btnAtras.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Bold)
        Me.btnAtras.ForeColor = System.Drawing.Color.Black
        Me.btnAtras.Location = New System.Drawing.Point(244, 341)
        Me.btnAtras.MargenIcono = 1
        Me.btnAtras.Name = "btnAtras"
        Me.btnAtras.Size = New System.Drawing.Size(37, 36)
        Me.btnAtras.TabIndex = 22
        Me.btnAtras.Tag = "OverrideDefaults"
        Me.btnAtras.Text = Nothing
        '
        'btnAdelante
        '
        Me.btnAdelante.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAdelante.BackColor = System.Drawing.Color.Transparent
        Me.btnAdelante.ColorBorde = System.Drawing.Color.Transparent
        Me.btnAdelante.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAdelante.ColorFinal = System.Drawing.Color.Transparent
        Me.btnAdelante.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnAdelante.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnAdelante.ColorInicial = System.Drawing.Color.Transparent
        Me.btnAdelante.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnAdelante.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnAdelante.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.btnAdelante.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAdelante.Enabled = False
        Me.btnAdelante.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdelante.ForeColor = System.Drawing.Color.Black
        Me.btnAdelante.Location = New System.Drawing.Point(393, 341)
        Me.btnAdelante.MargenIcono = 1
        Me.btnAdelante.Name = "btnAdelante"
        Me.btnAdelante.Size = New System.Drawing.Size(37, 36)
        Me.btnAdelante.TabIndex = 21
        Me.btnAdelante.Tag = "OverrideDefaults"
        Me.btnAdelante.Text = Nothing
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(83, 388)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(596, 9)
        Me.MgSeparador1.TabIndex = 28
        '
        'MgSeparador2
        '
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(10, 58)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(654, 9)
        Me.MgSeparador2.TabIndex = 29
        '
        'pbTareas
        '
        Me.pbTareas.BackColor = System.Drawing.Color.Transparent
        Me.pbTareas.Location = New System.Drawing.Point(6, 378)
        Me.pbTareas.Name = "pbTareas"
        Me.pbTareas.Size = New System.Drawing.Size(64, 64)
        Me.pbTareas.TabIndex = 30
        Me.pbTareas.TabStop = False
        '
        'frmTareas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(675, 444)
        Me.Controls.Add(Me.pbTareas)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.RadioB_Realizadas)
        Me.Controls.Add(Me.CheckFecha)
        Me.Controls.Add(Me.RadioB_Todas)
        Me.Controls.Add(Me.RadioB_Pendientes)
        Me.Controls.Add(Me.RadioB_Atrasadas)
        Me.Controls.Add(Me.DateTimeBusqueda)
        Me.Controls.Add(Me.lvTareas)
        Me.Controls.Add(Me.btnAtras)
        Me.Controls.Add(Me.btnAdelante)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.btnNuevaTarea)
        Me.Controls.Add(Me.btnSalir)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmTareas"
        Me.Opacity = 1
        Me.Text = "_intl_TASKS_TituloTareasProgramadas_"
        Me.ResumeLayout(False)

    End Sub

End Class
