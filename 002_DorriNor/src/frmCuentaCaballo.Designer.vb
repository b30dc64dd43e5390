Partial Class frmCuentaCaballo
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnNuevo As CommonUI.MGButton
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents lblBU As System.Windows.Forms.Label
    Friend WithEvents lblRP As System.Windows.Forms.Label
    Friend WithEvents lblPelo As System.Windows.Forms.Label
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador4 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador5 As CommonUI.MGSeparador
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador6 As CommonUI.MGSeparador
    Friend WithEvents lblTotalEntradas As System.Windows.Forms.Label
    Friend WithEvents lblTotalSalidas As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents btnVer As CommonUI.MGButton
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbRubros As System.Windows.Forms.ComboBox
    Friend WithEvents MgPicture1 As CommonUI.MGPicture
    Friend WithEvents btnImprimirDetalle As CommonUI.MGButton
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnExportarExcel As CommonUI.MGButton
    Friend WithEvents pbCuenta As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.btnNuevo = New CommonUI.MGButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTotalEntradas = New System.Windows.Forms.Label()
        Me.btnSalir = New CommonUI.MGButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.lblBU = New System.Windows.Forms.Label()
        Me.lblRP = New System.Windows.Forms.Label()
        Me.lblPelo = New System.Windows.Forms.Label()
        Me.btnEliminar = New CommonUI.MGButton()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.cbRubros = New System.Windows.Forms.ComboBox()
        Me.btnVer = New CommonUI.MGButton()
        Me.MgSeparador2 = New CommonUI.MGSeparador()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTotalSalidas = New System.Windows.Forms.Label()
        Me.MgSeparador3 = New CommonUI.MGSeparador()
        Me.MgSeparador4 = New CommonUI.MGSeparador()
        Me.MgSeparador5 = New CommonUI.MGSeparador()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.MgSeparador6 = New CommonUI.MGSeparador()
        Me.MgPicture1 = New CommonUI.MGPicture()
        Me.btnImprimirDetalle = New CommonUI.MGButton()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.pbCuenta = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnExportarExcel = New CommonUI.MGButton()
        Me.SuspendLayout()
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(10, 146)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(722, 4)
        Me.MgSeparador1.TabIndex = 0
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader5, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6})
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(6, 157)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(715, 246)
        Me.ListView1.TabIndex = 1
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "#"
        Me.ColumnHeader1.Width = 30
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Column_Fecha_"
        Me.ColumnHeader5.Width = 86
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_Rubro_"
        Me.ColumnHeader2.Width = 153
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Column_Descripcion_"
        Me.ColumnHeader3.Width = 257
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Column_Entradas_"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 82
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "_intl_Column_Salidas_"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 82
        '
        'btnNuevo
        '
        Me.btnNuevo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevo.ColorBorde = System.Drawing.Color.Black
        Me.btnNuevo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnNuevo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnNuevo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnNuevo.ColorInicial = System.Drawing.Color.Peru
        Me.btnNuevo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNuevo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnNuevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Location = New System.Drawing.Point(7, 406)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(126, 26)
        Me.btnNuevo.TabIndex = 2
        Me.btnNuevo.Text = "_intl_CTA_Nuevo_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(349, 409)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "_intl_CTA_Subtotales:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalEntradas
        '
        Me.lblTotalEntradas.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalEntradas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalEntradas.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTotalEntradas.Location = New System.Drawing.Point(533, 406)
        Me.lblTotalEntradas.Name = "lblTotalEntradas"
        Me.lblTotalEntradas.Size = New System.Drawing.Size(82, 21)
        Me.lblTotalEntradas.TabIndex = 4
        Me.lblTotalEntradas.Text = "0.00"
        Me.lblTotalEntradas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(620, 463)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(102, 33)
        Me.btnSalir.TabIndex = 5
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(137, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 18)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "_intl_L_Nombre_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(137, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 18)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "_intl_L_BU_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(137, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 18)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "_intl_L_RP_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(137, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 17)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "_intl_L_Pelo_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Transparent
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.Color.Brown
        Me.lblNombre.Location = New System.Drawing.Point(229, 6)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(302, 18)
        Me.lblNombre.TabIndex = 17
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBU
        '
        Me.lblBU.BackColor = System.Drawing.Color.Transparent
        Me.lblBU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBU.ForeColor = System.Drawing.Color.Brown
        Me.lblBU.Location = New System.Drawing.Point(229, 27)
        Me.lblBU.Name = "lblBU"
        Me.lblBU.Size = New System.Drawing.Size(207, 18)
        Me.lblBU.TabIndex = 18
        Me.lblBU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRP
        '
        Me.lblRP.BackColor = System.Drawing.Color.Transparent
        Me.lblRP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP.ForeColor = System.Drawing.Color.Brown
        Me.lblRP.Location = New System.Drawing.Point(229, 47)
        Me.lblRP.Name = "lblRP"
        Me.lblRP.Size = New System.Drawing.Size(207, 18)
        Me.lblRP.TabIndex = 19
        Me.lblRP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPelo
        '
        Me.lblPelo.BackColor = System.Drawing.Color.Transparent
        Me.lblPelo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPelo.ForeColor = System.Drawing.Color.Brown
        Me.lblPelo.Location = New System.Drawing.Point(229, 68)
        Me.lblPelo.Name = "lblPelo"
        Me.lblPelo.Size = New System.Drawing.Size(278, 17)
        Me.lblPelo.TabIndex = 20
        Me.lblPelo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnEliminar.Location = New System.Drawing.Point(137, 406)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(126, 26)
        Me.btnEliminar.TabIndex = 21
        Me.btnEliminar.Text = "_intl_CTA_Eliminar_"
        '
        'dtpDesde
        '
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.Location = New System.Drawing.Point(372, 121)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtpDesde.TabIndex = 22
        '
        'dtpHasta
        '
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.Location = New System.Drawing.Point(504, 121)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtpHasta.TabIndex = 23
        '
        'cbRubros
        '
        Me.cbRubros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRubros.Location = New System.Drawing.Point(153, 121)
        Me.cbRubros.Name = "cbRubros"
        Me.cbRubros.Size = New System.Drawing.Size(143, 21)
        Me.cbRubros.TabIndex = 24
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
        Me.btnVer.Location = New System.Drawing.Point(616, 120)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(104, 23)
        Me.btnVer.TabIndex = 25
        Me.btnVer.Text = "_intl_CTA_Ver_"
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(12, 112)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(736, 4)
        Me.MgSeparador2.TabIndex = 26
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 17)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "_intl_CTA_Rubro:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(300, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 17)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "_intl_CTA_Desde:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(471, 123)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 17)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "_intl_CTA_a_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalSalidas
        '
        Me.lblTotalSalidas.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalSalidas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSalidas.ForeColor = System.Drawing.Color.Brown
        Me.lblTotalSalidas.Location = New System.Drawing.Point(622, 406)
        Me.lblTotalSalidas.Name = "lblTotalSalidas"
        Me.lblTotalSalidas.Size = New System.Drawing.Size(82, 21)
        Me.lblTotalSalidas.TabIndex = 30
        Me.lblTotalSalidas.Text = "0.00"
        Me.lblTotalSalidas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador3
        '
        Me.MgSeparador3.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador3.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador3.Location = New System.Drawing.Point(10, 146)
        Me.MgSeparador3.Name = "MgSeparador3"
        Me.MgSeparador3.Size = New System.Drawing.Size(722, 4)
        Me.MgSeparador3.TabIndex = 0
        '
        'MgSeparador4
        '
        Me.MgSeparador4.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador4.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador4.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador4.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador4.Location = New System.Drawing.Point(12, 112)
        Me.MgSeparador4.Name = "MgSeparador4"
        Me.MgSeparador4.Size = New System.Drawing.Size(736, 4)
        Me.MgSeparador4.TabIndex = 26
        '
        'MgSeparador5
        '
        Me.MgSeparador5.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador5.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador5.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador5.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador5.Location = New System.Drawing.Point(10, 146)
        Me.MgSeparador5.Name = "MgSeparador5"
        Me.MgSeparador5.Size = New System.Drawing.Size(722, 4)
        Me.MgSeparador5.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(354, 429)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(168, 16)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "_intl_CTA_TOTAL:_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(534, 427)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(159, 21)
        Me.lblTotal.TabIndex = 32
        Me.lblTotal.Text = "0.00"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador6
        '
        Me.MgSeparador6.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador6.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador6.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador6.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador6.Location = New System.Drawing.Point(61, 453)
        Me.MgSeparador6.Name = "MgSeparador6"
        Me.MgSeparador6.Size = New System.Drawing.Size(670, 4)
        Me.MgSeparador6.TabIndex = 33
        '
        'MgPicture1
        '
        Me.MgPicture1.BackColor = System.Drawing.Color.Brown
        Me.MgPicture1.Imagen = Nothing
        Me.MgPicture1.Location = New System.Drawing.Point(4, 4)
        Me.MgPicture1.Name = "MgPicture1"
        Me.MgPicture1.Size = New System.Drawing.Size(131, 105)
        Me.MgPicture1.TabIndex = 34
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
        Me.btnImprimirDetalle.Location = New System.Drawing.Point(444, 463)
        Me.btnImprimirDetalle.Name = "btnImprimirDetalle"
        Me.btnImprimirDetalle.Size = New System.Drawing.Size(169, 33)
        Me.btnImprimirDetalle.TabIndex = 60
        Me.btnImprimirDetalle.Text = "_intl_CTA_ImprimirDetalle_"
        '
        'pbCuenta
        '
        Me.pbCuenta.BackColor = System.Drawing.Color.Transparent
        Me.pbCuenta.Location = New System.Drawing.Point(7, 435)
        Me.pbCuenta.Name = "pbCuenta"
        Me.pbCuenta.Size = New System.Drawing.Size(64, 64)
        Me.pbCuenta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCuenta.TabIndex = 61
        Me.pbCuenta.TabStop = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "Xls"
        Me.SaveFileDialog1.Filter = "Excel|*.xls"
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
        Me.btnExportarExcel.Location = New System.Drawing.Point(268, 463)
        Me.btnExportarExcel.Name = "btnExportarExcel"
        Me.btnExportarExcel.Size = New System.Drawing.Size(169, 33)
        Me.btnExportarExcel.TabIndex = 62
        Me.btnExportarExcel.Text = "_intl_CTA_ExportarExcel_"
        '
        'frmCuentaCaballo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(729, 503)
        Me.Controls.Add(Me.btnExportarExcel)
        Me.Controls.Add(Me.pbCuenta)
        Me.Controls.Add(Me.btnImprimirDetalle)
        Me.Controls.Add(Me.MgPicture1)
        Me.Controls.Add(Me.MgSeparador6)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblTotalSalidas)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.btnVer)
        Me.Controls.Add(Me.cbRubros)
        Me.Controls.Add(Me.dtpHasta)
        Me.Controls.Add(Me.dtpDesde)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.lblPelo)
        Me.Controls.Add(Me.lblRP)
        Me.Controls.Add(Me.lblBU)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.lblTotalEntradas)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.MgSeparador3)
        Me.Controls.Add(Me.MgSeparador4)
        Me.Controls.Add(Me.MgSeparador5)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCuentaCaballo"
        Me.Opacity = 1
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "_intl_CTA_TituloCuentaDelCaballo_"
        Me.ResumeLayout(False)

    End Sub

End Class
