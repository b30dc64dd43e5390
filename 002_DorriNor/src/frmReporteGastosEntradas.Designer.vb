<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReporteGastosEntradas
    Inherits CommonUI.VentanaBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMontoXRubro As System.Windows.Forms.ListView
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lvMontoXCaballo As System.Windows.Forms.ListView
    Friend WithEvents lblEntradas As System.Windows.Forms.Label
    Friend WithEvents lblSalidas As System.Windows.Forms.Label
    Friend WithEvents lblTotalPeriodo As System.Windows.Forms.Label
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnVer As CommonUI.MGButton
    Friend WithEvents btnVerCuenta As CommonUI.MGButton
    Friend WithEvents zgEntradasMensuales As ZedGraph.ZedGraphControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgPicture1 As CommonUI.MGPicture
    Friend WithEvents btnCuentaGeneral As CommonUI.MGButton
    Friend WithEvents btnMovimientosDetallados As CommonUI.MGButton
    Friend WithEvents btnExportarTotalesXCaballo As CommonUI.MGButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ComboAños As System.Windows.Forms.ComboBox
    Friend WithEvents btnGastosCompartidos As CommonUI.MGButton
    Friend WithEvents pbResumenGastos As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.zgEntradasMensuales = New ZedGraph.ZedGraphControl
        Me.btnSalir = New CommonUI.MGButton
        Me.lvMontoXRubro = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.lvMontoXCaballo = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.btnCuentaGeneral = New CommonUI.MGButton
        Me.btnVer = New CommonUI.MGButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker
        Me.btnMovimientosDetallados = New CommonUI.MGButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblEntradas = New System.Windows.Forms.Label
        Me.lblSalidas = New System.Windows.Forms.Label
        Me.lblTotalPeriodo = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnVerCuenta = New CommonUI.MGButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.MgPicture1 = New CommonUI.MGPicture
        Me.pbResumenGastos = New System.Windows.Forms.PictureBox
        Me.btnExportarTotalesXCaballo = New CommonUI.MGButton
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ComboAños = New System.Windows.Forms.ComboBox
        Me.btnGastosCompartidos = New CommonUI.MGButton
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'zgEntradasMensuales
        '
        Me.zgEntradasMensuales.Location = New System.Drawing.Point(388, 244)
        Me.zgEntradasMensuales.Name = "zgEntradasMensuales"
        Me.zgEntradasMensuales.ScrollGrace = 0.0R
        Me.zgEntradasMensuales.ScrollMaxX = 0.0R
        Me.zgEntradasMensuales.ScrollMaxY = 0.0R
        Me.zgEntradasMensuales.ScrollMaxY2 = 0.0R
        Me.zgEntradasMensuales.ScrollMinX = 0.0R
        Me.zgEntradasMensuales.ScrollMinY = 0.0R
        Me.zgEntradasMensuales.ScrollMinY2 = 0.0R
        Me.zgEntradasMensuales.Size = New System.Drawing.Size(390, 270)
        Me.zgEntradasMensuales.TabIndex = 0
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
        Me.btnSalir.Location = New System.Drawing.Point(678, 535)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(100, 30)
        Me.btnSalir.TabIndex = 1
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'lvMontoXRubro
        '
        Me.lvMontoXRubro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvMontoXRubro.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.lvMontoXRubro.FullRowSelect = True
        Me.lvMontoXRubro.GridLines = True
        Me.lvMontoXRubro.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvMontoXRubro.Location = New System.Drawing.Point(483, 85)
        Me.lvMontoXRubro.MultiSelect = False
        Me.lvMontoXRubro.Name = "lvMontoXRubro"
        Me.lvMontoXRubro.Size = New System.Drawing.Size(294, 130)
        Me.lvMontoXRubro.TabIndex = 2
        Me.lvMontoXRubro.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_Rubro_"
        Me.ColumnHeader2.Width = 173
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Monto_"
        Me.ColumnHeader1.Width = 100
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(61, 526)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(736, 4)
        Me.MgSeparador2.TabIndex = 27
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(270, 53)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(525, 4)
        Me.MgSeparador1.TabIndex = 30
        '
        'lvMontoXCaballo
        '
        Me.lvMontoXCaballo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvMontoXCaballo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader4})
        Me.lvMontoXCaballo.FullRowSelect = True
        Me.lvMontoXCaballo.GridLines = True
        Me.lvMontoXCaballo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvMontoXCaballo.Location = New System.Drawing.Point(16, 244)
        Me.lvMontoXCaballo.MultiSelect = False
        Me.lvMontoXCaballo.Name = "lvMontoXCaballo"
        Me.lvMontoXCaballo.Size = New System.Drawing.Size(365, 246)
        Me.lvMontoXCaballo.TabIndex = 31
        Me.lvMontoXCaballo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Column_NombreCaballo_"
        Me.ColumnHeader5.Width = 265
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Column_Monto_"
        Me.ColumnHeader4.Width = 81
        '
        'btnCuentaGeneral
        '
        Me.btnCuentaGeneral.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCuentaGeneral.ColorBorde = System.Drawing.Color.Black
        Me.btnCuentaGeneral.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCuentaGeneral.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCuentaGeneral.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCuentaGeneral.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCuentaGeneral.ColorInicial = System.Drawing.Color.Peru
        Me.btnCuentaGeneral.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCuentaGeneral.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCuentaGeneral.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCuentaGeneral.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCuentaGeneral.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCuentaGeneral.Location = New System.Drawing.Point(19, 180)
        Me.btnCuentaGeneral.Name = "btnCuentaGeneral"
        Me.btnCuentaGeneral.Size = New System.Drawing.Size(146, 30)
        Me.btnCuentaGeneral.TabIndex = 34
        Me.btnCuentaGeneral.Text = "_intl_CTA_CuentaGeneral..._"
        '
        'btnVer
        '
        Me.btnVer.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnVer.Location = New System.Drawing.Point(667, 15)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(116, 33)
        Me.btnVer.TabIndex = 35
        Me.btnVer.Text = "_intl_CTA_Ver_"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(534, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 17)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "_intl_CTA_a_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(239, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(185, 17)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "_intl_CTA_Desde:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpHasta
        '
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.Location = New System.Drawing.Point(561, 21)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtpHasta.TabIndex = 37
        '
        'dtpDesde
        '
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.Location = New System.Drawing.Point(429, 21)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtpDesde.TabIndex = 36
        '
        'btnMovimientosDetallados
        '
        Me.btnMovimientosDetallados.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMovimientosDetallados.ColorBorde = System.Drawing.Color.Black
        Me.btnMovimientosDetallados.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnMovimientosDetallados.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnMovimientosDetallados.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnMovimientosDetallados.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnMovimientosDetallados.ColorInicial = System.Drawing.Color.Peru
        Me.btnMovimientosDetallados.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnMovimientosDetallados.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnMovimientosDetallados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMovimientosDetallados.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnMovimientosDetallados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMovimientosDetallados.Location = New System.Drawing.Point(172, 180)
        Me.btnMovimientosDetallados.Name = "btnMovimientosDetallados"
        Me.btnMovimientosDetallados.Size = New System.Drawing.Size(146, 30)
        Me.btnMovimientosDetallados.TabIndex = 44
        Me.btnMovimientosDetallados.Text = "_intl_CTA_VerMovimientosDetallados_"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblEntradas)
        Me.Panel1.Controls.Add(Me.lblSalidas)
        Me.Panel1.Controls.Add(Me.lblTotalPeriodo)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Location = New System.Drawing.Point(215, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(254, 82)
        Me.Panel1.TabIndex = 53
        '
        'lblEntradas
        '
        Me.lblEntradas.BackColor = System.Drawing.Color.Transparent
        Me.lblEntradas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntradas.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblEntradas.Location = New System.Drawing.Point(107, 21)
        Me.lblEntradas.Name = "lblEntradas"
        Me.lblEntradas.Size = New System.Drawing.Size(122, 15)
        Me.lblEntradas.TabIndex = 58
        Me.lblEntradas.Text = "0.00"
        Me.lblEntradas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSalidas
        '
        Me.lblSalidas.BackColor = System.Drawing.Color.Transparent
        Me.lblSalidas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalidas.ForeColor = System.Drawing.Color.DarkRed
        Me.lblSalidas.Location = New System.Drawing.Point(107, 38)
        Me.lblSalidas.Name = "lblSalidas"
        Me.lblSalidas.Size = New System.Drawing.Size(122, 15)
        Me.lblSalidas.TabIndex = 57
        Me.lblSalidas.Text = "-0.00"
        Me.lblSalidas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalPeriodo
        '
        Me.lblTotalPeriodo.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalPeriodo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPeriodo.Location = New System.Drawing.Point(125, 64)
        Me.lblTotalPeriodo.Name = "lblTotalPeriodo"
        Me.lblTotalPeriodo.Size = New System.Drawing.Size(93, 15)
        Me.lblTotalPeriodo.TabIndex = 56
        Me.lblTotalPeriodo.Text = "0.00"
        Me.lblTotalPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Location = New System.Drawing.Point(96, 55)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(142, 3)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(18, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 15)
        Me.Label12.TabIndex = 54
        Me.Label12.Text = "_intl_CTA_Salidas:_"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(18, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 15)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "_intl_CTA_Entradas:_"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnVerCuenta
        '
        Me.btnVerCuenta.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerCuenta.BackColor = System.Drawing.Color.Transparent
        Me.btnVerCuenta.ColorBorde = System.Drawing.Color.Transparent
        Me.btnVerCuenta.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVerCuenta.ColorFinal = System.Drawing.Color.Transparent
        Me.btnVerCuenta.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnVerCuenta.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnVerCuenta.ColorInicial = System.Drawing.Color.Transparent
        Me.btnVerCuenta.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnVerCuenta.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnVerCuenta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerCuenta.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVerCuenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerCuenta.Location = New System.Drawing.Point(94, 490)
        Me.btnVerCuenta.MargenIcono = 0
        Me.btnVerCuenta.Name = "btnVerCuenta"
        Me.btnVerCuenta.Size = New System.Drawing.Size(129, 22)
        Me.btnVerCuenta.TabIndex = 54
        Me.btnVerCuenta.Tag = "OverrideDefaults"
        Me.btnVerCuenta.Text = "_intl_CTA_VerCuenta..._"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 225)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 15)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "_intl_CTA_TotalesPorCaballo:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(483, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 15)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "_intl_CTA_TotalesPorRubro :_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(388, 225)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(196, 15)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "_intl_CTA_TotalesPorMes:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgPicture1
        '
        Me.MgPicture1.BackColor = System.Drawing.Color.Brown
        Me.MgPicture1.Imagen = Nothing
        Me.MgPicture1.Location = New System.Drawing.Point(11, 13)
        Me.MgPicture1.Name = "MgPicture1"
        Me.MgPicture1.Size = New System.Drawing.Size(203, 146)
        Me.MgPicture1.TabIndex = 58
        '
        'pbResumenGastos
        '
        Me.pbResumenGastos.BackColor = System.Drawing.Color.Transparent
        Me.pbResumenGastos.Location = New System.Drawing.Point(9, 504)
        Me.pbResumenGastos.Name = "pbResumenGastos"
        Me.pbResumenGastos.Size = New System.Drawing.Size(64, 64)
        Me.pbResumenGastos.TabIndex = 59
        Me.pbResumenGastos.TabStop = False
        '
        'btnExportarTotalesXCaballo
        '
        Me.btnExportarTotalesXCaballo.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExportarTotalesXCaballo.BackColor = System.Drawing.Color.Transparent
        Me.btnExportarTotalesXCaballo.ColorBorde = System.Drawing.Color.Transparent
        Me.btnExportarTotalesXCaballo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnExportarTotalesXCaballo.ColorFinal = System.Drawing.Color.Transparent
        Me.btnExportarTotalesXCaballo.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnExportarTotalesXCaballo.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnExportarTotalesXCaballo.ColorInicial = System.Drawing.Color.Transparent
        Me.btnExportarTotalesXCaballo.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnExportarTotalesXCaballo.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnExportarTotalesXCaballo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExportarTotalesXCaballo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnExportarTotalesXCaballo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarTotalesXCaballo.Location = New System.Drawing.Point(241, 490)
        Me.btnExportarTotalesXCaballo.MargenIcono = 0
        Me.btnExportarTotalesXCaballo.Name = "btnExportarTotalesXCaballo"
        Me.btnExportarTotalesXCaballo.Size = New System.Drawing.Size(140, 22)
        Me.btnExportarTotalesXCaballo.TabIndex = 60
        Me.btnExportarTotalesXCaballo.Tag = "OverrideDefaults"
        Me.btnExportarTotalesXCaballo.Text = "_intl_CTA_ExportarTotales..._"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "Xls"
        Me.SaveFileDialog1.Filter = "Excel|*.xls"
        '
        'ComboAños
        '
        Me.ComboAños.Location = New System.Drawing.Point(583, 222)
        Me.ComboAños.Name = "ComboAños"
        Me.ComboAños.TabIndex = 61
        '
        'btnGastosCompartidos
        '
        Me.btnGastosCompartidos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGastosCompartidos.ColorBorde = System.Drawing.Color.Black
        Me.btnGastosCompartidos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGastosCompartidos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGastosCompartidos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGastosCompartidos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGastosCompartidos.ColorInicial = System.Drawing.Color.Peru
        Me.btnGastosCompartidos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGastosCompartidos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGastosCompartidos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGastosCompartidos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGastosCompartidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGastosCompartidos.Location = New System.Drawing.Point(325, 180)
        Me.btnGastosCompartidos.Name = "btnGastosCompartidos"
        Me.btnGastosCompartidos.Size = New System.Drawing.Size(146, 30)
        Me.btnGastosCompartidos.TabIndex = 62
        Me.btnGastosCompartidos.Text = "_intl_CTA_AgregarGastosCompartidos_"
        '
        'frmReporteGastosEntradas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.btnGastosCompartidos)
        Me.Controls.Add(Me.ComboAños)
        Me.Controls.Add(Me.btnVerCuenta)
        Me.Controls.Add(Me.btnExportarTotalesXCaballo)
        Me.Controls.Add(Me.lvMontoXCaballo)
        Me.Controls.Add(Me.pbResumenGastos)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.MgPicture1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.zgEntradasMensuales)
        Me.Controls.Add(Me.btnMovimientosDetallados)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dtpHasta)
        Me.Controls.Add(Me.dtpDesde)
        Me.Controls.Add(Me.btnVer)
        Me.Controls.Add(Me.btnCuentaGeneral)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.lvMontoXRubro)
        Me.Controls.Add(Me.btnSalir)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmReporteGastosEntradas"
        Me.Opacity = 1.0R
        Me.Text = "_intl_CTA_TituloEntradaYSalida_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
