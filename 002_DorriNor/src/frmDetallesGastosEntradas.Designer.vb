Partial Class frmDetallesGastosEntradas
    Inherits CommonUI.VentanaBase

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbRubros As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnVer As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnExportarExcel As CommonUI.MGButton
    Friend WithEvents btnImprimirDetalle As CommonUI.MGButton
    Friend WithEvents pbResumenGastos As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblEntradas As System.Windows.Forms.Label
    Friend WithEvents lblSalidas As System.Windows.Forms.Label
    Friend WithEvents lblTotalPeriodo As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lvDetalleMovimientos As System.Windows.Forms.ListView
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvDetalleMovimientos = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbResumenGastos = New System.Windows.Forms.PictureBox
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.btnSalir = New CommonUI.MGButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tbNombre = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbRubros = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker
        Me.btnVer = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnExportarExcel = New CommonUI.MGButton
        Me.btnImprimirDetalle = New CommonUI.MGButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblEntradas = New System.Windows.Forms.Label
        Me.lblSalidas = New System.Windows.Forms.Label
        Me.lblTotalPeriodo = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvDetalleMovimientos
        '
        Me.lvDetalleMovimientos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvDetalleMovimientos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader4, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader6, Me.ColumnHeader3})
        Me.lvDetalleMovimientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDetalleMovimientos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvDetalleMovimientos.FullRowSelect = True
        Me.lvDetalleMovimientos.GridLines = True
        Me.lvDetalleMovimientos.Location = New System.Drawing.Point(5, 71)
        Me.lvDetalleMovimientos.Name = "lvDetalleMovimientos"
        Me.lvDetalleMovimientos.Size = New System.Drawing.Size(799, 363)
        Me.lvDetalleMovimientos.TabIndex = 0
        Me.lvDetalleMovimientos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "#"
        Me.ColumnHeader5.Width = 28
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_ColumnFecha_"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_ColumnCaballoEstablecimiento_"
        Me.ColumnHeader1.Width = 194
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_ColumnRubro_"
        Me.ColumnHeader2.Width = 158
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "_intl_ColumnDescripcion_"
        Me.ColumnHeader6.Width = 196
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_ColumnMonto_"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 118
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "Xls"
        Me.SaveFileDialog1.Filter = "Excel|*.xls"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.pbResumenGastos)
        Me.Panel1.Controls.Add(Me.MgSeparador2)
        Me.Panel1.Controls.Add(Me.btnSalir)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(5, 498)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(799, 56)
        Me.Panel1.TabIndex = 64
        '
        'pbResumenGastos
        '
        Me.pbResumenGastos.BackColor = System.Drawing.Color.Transparent
        Me.pbResumenGastos.Location = New System.Drawing.Point(7, 2)
        Me.pbResumenGastos.Name = "pbResumenGastos"
        Me.pbResumenGastos.Size = New System.Drawing.Size(48, 48)
        Me.pbResumenGastos.TabIndex = 64
        Me.pbResumenGastos.TabStop = False
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(236, 4)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(563, 4)
        Me.MgSeparador2.TabIndex = 62
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(663, 15)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(135, 34)
        Me.btnSalir.TabIndex = 61
        Me.btnSalir.Text = "_intl_CTA_Salir_"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.tbNombre)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.cbRubros)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.dtpHasta)
        Me.Panel2.Controls.Add(Me.dtpDesde)
        Me.Panel2.Controls.Add(Me.btnVer)
        Me.Panel2.Controls.Add(Me.MgSeparador1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(799, 71)
        Me.Panel2.TabIndex = 67
        '
        'tbNombre
        '
        Me.tbNombre.AcceptsReturn = True
        Me.tbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNombre.ForeColor = System.Drawing.Color.Black
        Me.tbNombre.Location = New System.Drawing.Point(475, 33)
        Me.tbNombre.Name = "tbNombre"
        Me.tbNombre.Size = New System.Drawing.Size(157, 21)
        Me.tbNombre.TabIndex = 66
        Me.tbNombre.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(353, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 17)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "_intl_L_Nombre_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-25, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 17)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "_intl_CTA_Rubro:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbRubros
        '
        Me.cbRubros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRubros.Location = New System.Drawing.Point(147, 7)
        Me.cbRubros.Name = "cbRubros"
        Me.cbRubros.Size = New System.Drawing.Size(157, 21)
        Me.cbRubros.TabIndex = 64
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(509, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 17)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "_intl_CTA_a_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(302, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 17)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "_intl_CTA_Desde:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpHasta
        '
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.Location = New System.Drawing.Point(536, 7)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtpHasta.TabIndex = 61
        '
        'dtpDesde
        '
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.Location = New System.Drawing.Point(404, 7)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtpDesde.TabIndex = 60
        '
        'btnVer
        '
        Me.btnVer.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVer.ColorBorde = System.Drawing.Color.Black
        Me.btnVer.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVer.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnVer.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnVer.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnVer.ColorInicial = System.Drawing.Color.Peru
        Me.btnVer.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVer.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnVer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVer.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVer.Location = New System.Drawing.Point(678, 11)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(120, 36)
        Me.btnVer.TabIndex = 59
        Me.btnVer.Text = "_intl_CTA_Ver_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(274, 62)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(525, 4)
        Me.MgSeparador1.TabIndex = 58
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.btnExportarExcel)
        Me.Panel3.Controls.Add(Me.btnImprimirDetalle)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(5, 434)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(799, 64)
        Me.Panel3.TabIndex = 68
        '
        'btnExportarExcel
        '
        Me.btnExportarExcel.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnExportarExcel.ColorBorde = System.Drawing.Color.Black
        Me.btnExportarExcel.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnExportarExcel.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnExportarExcel.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnExportarExcel.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnExportarExcel.ColorInicial = System.Drawing.Color.Peru
        Me.btnExportarExcel.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnExportarExcel.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnExportarExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExportarExcel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnExportarExcel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarExcel.Location = New System.Drawing.Point(0, 8)
        Me.btnExportarExcel.Name = "btnExportarExcel"
        Me.btnExportarExcel.Size = New System.Drawing.Size(169, 33)
        Me.btnExportarExcel.TabIndex = 68
        Me.btnExportarExcel.Text = "_intl_CTA_ExportarExcel_"
        '
        'btnImprimirDetalle
        '
        Me.btnImprimirDetalle.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImprimirDetalle.ColorBorde = System.Drawing.Color.Black
        Me.btnImprimirDetalle.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnImprimirDetalle.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnImprimirDetalle.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnImprimirDetalle.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnImprimirDetalle.ColorInicial = System.Drawing.Color.Peru
        Me.btnImprimirDetalle.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnImprimirDetalle.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnImprimirDetalle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirDetalle.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnImprimirDetalle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirDetalle.Location = New System.Drawing.Point(172, 8)
        Me.btnImprimirDetalle.Name = "btnImprimirDetalle"
        Me.btnImprimirDetalle.Size = New System.Drawing.Size(169, 33)
        Me.btnImprimirDetalle.TabIndex = 67
        Me.btnImprimirDetalle.Text = "_intl_CTA_ImprimirDetalle_"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.lblEntradas)
        Me.Panel4.Controls.Add(Me.lblSalidas)
        Me.Panel4.Controls.Add(Me.lblTotalPeriodo)
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(540, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(254, 58)
        Me.Panel4.TabIndex = 69
        '
        'lblEntradas
        '
        Me.lblEntradas.BackColor = System.Drawing.Color.Transparent
        Me.lblEntradas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntradas.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblEntradas.Location = New System.Drawing.Point(107, 3)
        Me.lblEntradas.Name = "lblEntradas"
        Me.lblEntradas.Size = New System.Drawing.Size(137, 15)
        Me.lblEntradas.TabIndex = 58
        Me.lblEntradas.Text = "0.00"
        Me.lblEntradas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSalidas
        '
        Me.lblSalidas.BackColor = System.Drawing.Color.Transparent
        Me.lblSalidas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalidas.ForeColor = System.Drawing.Color.DarkRed
        Me.lblSalidas.Location = New System.Drawing.Point(107, 20)
        Me.lblSalidas.Name = "lblSalidas"
        Me.lblSalidas.Size = New System.Drawing.Size(139, 15)
        Me.lblSalidas.TabIndex = 57
        Me.lblSalidas.Text = "-0.00"
        Me.lblSalidas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalPeriodo
        '
        Me.lblTotalPeriodo.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalPeriodo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPeriodo.Location = New System.Drawing.Point(101, 42)
        Me.lblTotalPeriodo.Name = "lblTotalPeriodo"
        Me.lblTotalPeriodo.Size = New System.Drawing.Size(145, 15)
        Me.lblTotalPeriodo.TabIndex = 56
        Me.lblTotalPeriodo.Text = "0.00"
        Me.lblTotalPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Location = New System.Drawing.Point(96, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(142, 3)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(-1, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 15)
        Me.Label12.TabIndex = 54
        Me.Label12.Text = "_intl_CTA_Salidas:_"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(-1, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 15)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "_intl_CTA_Entradas:_"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmDetallesGastosEntradas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(809, 554)
        Me.Controls.Add(Me.lvDetalleMovimientos)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DockPadding.Left = 5
        Me.DockPadding.Right = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = True
        Me.Name = "frmDetallesGastosEntradas"
        Me.Opacity = 1
        Me.Text = "_intl_CTA_TituloDetalleMovimientos_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
