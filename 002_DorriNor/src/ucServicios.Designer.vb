<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucServicios
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Padrillo As System.Windows.Forms.ColumnHeader
    Friend WithEvents FechaEstParicion As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Observaciones As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents btnAgregarServicio As CommonUI.MGButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnFiltrarServicios As CommonUI.MGButton
    Friend WithEvents pbServicios As System.Windows.Forms.PictureBox
    Friend WithEvents lvServicios As System.Windows.Forms.ListView
    Friend WithEvents FechaIni As System.Windows.Forms.ColumnHeader
    Friend WithEvents FechaFin As System.Windows.Forms.ColumnHeader
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbServicios = New System.Windows.Forms.PictureBox
        Me.btnFiltrarServicios = New CommonUI.MGButton
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lvServicios = New System.Windows.Forms.ListView
        Me.Padrillo = New System.Windows.Forms.ColumnHeader
        Me.FechaIni = New System.Windows.Forms.ColumnHeader
        Me.FechaEstParicion = New System.Windows.Forms.ColumnHeader
        Me.Tipo = New System.Windows.Forms.ColumnHeader
        Me.Observaciones = New System.Windows.Forms.ColumnHeader
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnModificar = New CommonUI.MGButton
        Me.btnEliminar = New CommonUI.MGButton
        Me.btnAgregarServicio = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.FechaFin = New System.Windows.Forms.ColumnHeader
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.pbServicios)
        Me.Panel1.Controls.Add(Me.btnFiltrarServicios)
        Me.Panel1.Controls.Add(Me.DateTimePicker2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(753, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(131, 494)
        Me.Panel1.TabIndex = 0
        '
        'pbServicios
        '
        Me.pbServicios.BackColor = System.Drawing.Color.Transparent
        Me.pbServicios.Location = New System.Drawing.Point(31, 7)
        Me.pbServicios.Name = "pbServicios"
        Me.pbServicios.Size = New System.Drawing.Size(64, 64)
        Me.pbServicios.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbServicios.TabIndex = 37
        Me.pbServicios.TabStop = False
        '
        'btnFiltrarServicios
        '
        Me.btnFiltrarServicios.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnFiltrarServicios.ColorBorde = System.Drawing.Color.Black
        Me.btnFiltrarServicios.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnFiltrarServicios.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnFiltrarServicios.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnFiltrarServicios.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnFiltrarServicios.ColorInicial = System.Drawing.Color.Peru
        Me.btnFiltrarServicios.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnFiltrarServicios.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnFiltrarServicios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFiltrarServicios.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnFiltrarServicios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrarServicios.Location = New System.Drawing.Point(5, 175)
        Me.btnFiltrarServicios.Name = "btnFiltrarServicios"
        Me.btnFiltrarServicios.Size = New System.Drawing.Size(120, 24)
        Me.btnFiltrarServicios.TabIndex = 36
        Me.btnFiltrarServicios.Text = "_intl_Serv_VERSERVICIOS_"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CalendarFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(9, 145)
        Me.DateTimePicker2.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker2.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(112, 21)
        Me.DateTimePicker2.TabIndex = 35
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(10, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 15)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "_intl_Serv_y_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(9, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 15)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "_intl_Serv_Entre:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(9, 101)
        Me.DateTimePicker1.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker1.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(112, 21)
        Me.DateTimePicker1.TabIndex = 33
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvServicios)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(748, 494)
        Me.Panel2.TabIndex = 1
        '
        'lvServicios
        '
        Me.lvServicios.AccessibleDescription = "IntercalarComun"
        Me.lvServicios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvServicios.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Padrillo, Me.FechaIni, Me.FechaFin, Me.FechaEstParicion, Me.Tipo, Me.Observaciones})
        Me.lvServicios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvServicios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvServicios.FullRowSelect = True
        Me.lvServicios.GridLines = True
        Me.lvServicios.Location = New System.Drawing.Point(0, 18)
        Me.lvServicios.MultiSelect = False
        Me.lvServicios.Name = "lvServicios"
        Me.lvServicios.Size = New System.Drawing.Size(748, 424)
        Me.lvServicios.TabIndex = 24
        Me.lvServicios.View = System.Windows.Forms.View.Details
        '
        'Padrillo
        '
        Me.Padrillo.Text = "_intl_Columnas_Padrillo_"
        Me.Padrillo.Width = 138
        '
        'FechaIni
        '
        Me.FechaIni.Text = "_intl_Columnas_FechaInicial_"
        Me.FechaIni.Width = 69
        '
        'FechaEstParicion
        '
        Me.FechaEstParicion.Text = "_intl_Columnas_FechaEstParicion_"
        Me.FechaEstParicion.Width = 114
        '
        'Tipo
        '
        Me.Tipo.Text = "_intl_Columnas_Tipo_"
        Me.Tipo.Width = 93
        '
        'Observaciones
        '
        Me.Observaciones.Text = "_intl_Columnas_Observaciones_"
        Me.Observaciones.Width = 209
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(748, 18)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "_intl_Serv_HistorialdeServicios_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.btnModificar)
        Me.Panel3.Controls.Add(Me.btnEliminar)
        Me.Panel3.Controls.Add(Me.btnAgregarServicio)
        Me.Panel3.Controls.Add(Me.MgSeparador1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 442)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(748, 52)
        Me.Panel3.TabIndex = 3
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
        Me.btnModificar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Location = New System.Drawing.Point(149, 17)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(138, 31)
        Me.btnModificar.TabIndex = 31
        Me.btnModificar.Text = "_intl_Serv_ModificarServicio..._"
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
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(296, 17)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(138, 31)
        Me.btnEliminar.TabIndex = 30
        Me.btnEliminar.Text = "_intl_Serv_EliminarServicio..._"
        '
        'btnAgregarServicio
        '
        Me.btnAgregarServicio.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarServicio.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarServicio.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarServicio.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarServicio.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarServicio.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarServicio.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarServicio.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarServicio.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarServicio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarServicio.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarServicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarServicio.Location = New System.Drawing.Point(2, 17)
        Me.btnAgregarServicio.Name = "btnAgregarServicio"
        Me.btnAgregarServicio.Size = New System.Drawing.Size(138, 31)
        Me.btnAgregarServicio.TabIndex = 29
        Me.btnAgregarServicio.Text = "_intl_Serv_AgregarServicio..._"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(-1, 5)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(465, 7)
        Me.MgSeparador1.TabIndex = 13
        '
        'FechaFin
        '
        Me.FechaFin.Text = "_intl_Columnas_FechaFinal_"
        Me.FechaFin.Width = 69
        '
        'ucServicios
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DockPadding.All = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucServicios"
        Me.Size = New System.Drawing.Size(889, 504)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
