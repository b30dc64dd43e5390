Partial Class frmAddAsiento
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents rbCopiar As System.Windows.Forms.RadioButton
    Friend WithEvents btnIngresar As CommonUI.MGButton
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbRubros As System.Windows.Forms.ComboBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents btnAgregarRubro As CommonUI.MGButton
    Friend WithEvents UcHorseName1 As ucHorseName
    Friend WithEvents btnCalc As CommonUI.MGButton
    Friend WithEvents txbDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents pnlGastosCompartidos As System.Windows.Forms.Panel
    Friend WithEvents pnlContenido As System.Windows.Forms.Panel
    Friend WithEvents lblCompartido As System.Windows.Forms.Label
    Friend WithEvents txbMonto As CommonUI.NumericTextControl
    Friend WithEvents rbDividir As System.Windows.Forms.RadioButton
    Friend WithEvents pbInfo As System.Windows.Forms.PictureBox
    Friend WithEvents lnkCancelarTodos As System.Windows.Forms.LinkLabel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnCancelar = New CommonUI.MGButton
        Me.btnIngresar = New CommonUI.MGButton
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker
        Me.txbDescripcion = New System.Windows.Forms.TextBox
        Me.cbRubros = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.btnAgregarRubro = New CommonUI.MGButton
        Me.btnCalc = New CommonUI.MGButton
        Me.pnlGastosCompartidos = New System.Windows.Forms.Panel
        Me.pbInfo = New System.Windows.Forms.PictureBox
        Me.rbDividir = New System.Windows.Forms.RadioButton
        Me.rbCopiar = New System.Windows.Forms.RadioButton
        Me.lblCompartido = New System.Windows.Forms.Label
        Me.pnlContenido = New System.Windows.Forms.Panel
        Me.UcHorseName1 = New ucHorseName
        Me.txbMonto = New CommonUI.NumericTextControl
        Me.lnkCancelarTodos = New System.Windows.Forms.LinkLabel
        Me.pnlGastosCompartidos.SuspendLayout()
        Me.pnlContenido.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.ColorBorde = System.Drawing.Color.Black
        Me.btnCancelar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCancelar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCancelar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCancelar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCancelar.ColorInicial = System.Drawing.Color.Peru
        Me.btnCancelar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCancelar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(320, 195)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(88, 32)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "_intl_CTA_Cancelar_"
        '
        'btnIngresar
        '
        Me.btnIngresar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnIngresar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnIngresar.ColorBorde = System.Drawing.Color.Black
        Me.btnIngresar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnIngresar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnIngresar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnIngresar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnIngresar.ColorInicial = System.Drawing.Color.Peru
        Me.btnIngresar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnIngresar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnIngresar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIngresar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnIngresar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIngresar.Location = New System.Drawing.Point(228, 195)
        Me.btnIngresar.Name = "btnIngresar"
        Me.btnIngresar.Size = New System.Drawing.Size(88, 32)
        Me.btnIngresar.TabIndex = 5
        Me.btnIngresar.Text = "_intl_CTA_Ingresar_"
        '
        'dtpFecha
        '
        Me.dtpFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFecha.Location = New System.Drawing.Point(123, 76)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(107, 21)
        Me.dtpFecha.TabIndex = 0
        '
        'txbDescripcion
        '
        Me.txbDescripcion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txbDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbDescripcion.Location = New System.Drawing.Point(123, 124)
        Me.txbDescripcion.MaxLength = 100
        Me.txbDescripcion.Name = "txbDescripcion"
        Me.txbDescripcion.Size = New System.Drawing.Size(287, 21)
        Me.txbDescripcion.TabIndex = 3
        Me.txbDescripcion.Text = ""
        '
        'cbRubros
        '
        Me.cbRubros.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbRubros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRubros.Location = New System.Drawing.Point(123, 99)
        Me.cbRubros.Name = "cbRubros"
        Me.cbRubros.Size = New System.Drawing.Size(157, 21)
        Me.cbRubros.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-34, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "_intl_CTA_Rubro:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-27, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "_intl_CTA_Fecha:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-32, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "_intl_CTA_Descripcion:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(-34, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(151, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "_intl_CTA_Monto:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(80, 184)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(340, 7)
        Me.MgSeparador1.TabIndex = 10
        '
        'lblCurrency
        '
        Me.lblCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCurrency.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrency.Location = New System.Drawing.Point(242, 151)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(54, 16)
        Me.lblCurrency.TabIndex = 11
        Me.lblCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAgregarRubro
        '
        Me.btnAgregarRubro.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarRubro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAgregarRubro.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarRubro.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarRubro.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarRubro.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarRubro.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarRubro.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarRubro.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarRubro.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarRubro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarRubro.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarRubro.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarRubro.ForeColor = System.Drawing.Color.White
        Me.btnAgregarRubro.Location = New System.Drawing.Point(281, 98)
        Me.btnAgregarRubro.Name = "btnAgregarRubro"
        Me.btnAgregarRubro.Size = New System.Drawing.Size(22, 22)
        Me.btnAgregarRubro.TabIndex = 2
        Me.btnAgregarRubro.Text = "+"
        '
        'btnCalc
        '
        Me.btnCalc.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCalc.BackColor = System.Drawing.Color.Transparent
        Me.btnCalc.ColorBorde = System.Drawing.Color.Transparent
        Me.btnCalc.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCalc.ColorFinal = System.Drawing.Color.Transparent
        Me.btnCalc.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnCalc.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnCalc.ColorInicial = System.Drawing.Color.Transparent
        Me.btnCalc.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnCalc.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnCalc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalc.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCalc.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalc.ForeColor = System.Drawing.Color.White
        Me.btnCalc.Location = New System.Drawing.Point(302, 147)
        Me.btnCalc.MargenIcono = 0
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(30, 30)
        Me.btnCalc.TabIndex = 28
        Me.btnCalc.Tag = "OverrideDefaults"
        Me.btnCalc.Text = "C"
        '
        'pnlGastosCompartidos
        '
        Me.pnlGastosCompartidos.BackColor = System.Drawing.Color.White
        Me.pnlGastosCompartidos.Controls.Add(Me.pbInfo)
        Me.pnlGastosCompartidos.Controls.Add(Me.rbDividir)
        Me.pnlGastosCompartidos.Controls.Add(Me.rbCopiar)
        Me.pnlGastosCompartidos.Controls.Add(Me.lblCompartido)
        Me.pnlGastosCompartidos.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGastosCompartidos.Location = New System.Drawing.Point(0, 0)
        Me.pnlGastosCompartidos.Name = "pnlGastosCompartidos"
        Me.pnlGastosCompartidos.Size = New System.Drawing.Size(418, 80)
        Me.pnlGastosCompartidos.TabIndex = 29
        '
        'pbInfo
        '
        Me.pbInfo.BackColor = System.Drawing.Color.Transparent
        Me.pbInfo.Location = New System.Drawing.Point(382, 41)
        Me.pbInfo.Name = "pbInfo"
        Me.pbInfo.Size = New System.Drawing.Size(25, 25)
        Me.pbInfo.TabIndex = 3
        Me.pbInfo.TabStop = False
        '
        'rbDividir
        '
        Me.rbDividir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDividir.Location = New System.Drawing.Point(216, 12)
        Me.rbDividir.Name = "rbDividir"
        Me.rbDividir.Size = New System.Drawing.Size(145, 24)
        Me.rbDividir.TabIndex = 1
        Me.rbDividir.Text = "_intl_CTA_DividirMonto_"
        '
        'rbCopiar
        '
        Me.rbCopiar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCopiar.Location = New System.Drawing.Point(57, 12)
        Me.rbCopiar.Name = "rbCopiar"
        Me.rbCopiar.Size = New System.Drawing.Size(145, 24)
        Me.rbCopiar.TabIndex = 0
        Me.rbCopiar.Text = "_intl_CTA_CopiarMonto_"
        '
        'lblCompartido
        '
        Me.lblCompartido.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompartido.ForeColor = System.Drawing.Color.Brown
        Me.lblCompartido.Location = New System.Drawing.Point(7, 39)
        Me.lblCompartido.Name = "lblCompartido"
        Me.lblCompartido.Size = New System.Drawing.Size(365, 29)
        Me.lblCompartido.TabIndex = 0
        Me.lblCompartido.Text = "_intl_CTA_DescGastoCompartidoCopia_"
        Me.lblCompartido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlContenido
        '
        Me.pnlContenido.BackColor = System.Drawing.Color.Transparent
        Me.pnlContenido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlContenido.Controls.Add(Me.lnkCancelarTodos)
        Me.pnlContenido.Controls.Add(Me.UcHorseName1)
        Me.pnlContenido.Controls.Add(Me.txbMonto)
        Me.pnlContenido.Controls.Add(Me.txbDescripcion)
        Me.pnlContenido.Controls.Add(Me.dtpFecha)
        Me.pnlContenido.Controls.Add(Me.btnIngresar)
        Me.pnlContenido.Controls.Add(Me.btnCancelar)
        Me.pnlContenido.Controls.Add(Me.btnCalc)
        Me.pnlContenido.Controls.Add(Me.btnAgregarRubro)
        Me.pnlContenido.Controls.Add(Me.lblCurrency)
        Me.pnlContenido.Controls.Add(Me.MgSeparador1)
        Me.pnlContenido.Controls.Add(Me.Label4)
        Me.pnlContenido.Controls.Add(Me.Label3)
        Me.pnlContenido.Controls.Add(Me.Label2)
        Me.pnlContenido.Controls.Add(Me.Label1)
        Me.pnlContenido.Controls.Add(Me.cbRubros)
        Me.pnlContenido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContenido.Location = New System.Drawing.Point(0, 80)
        Me.pnlContenido.Name = "pnlContenido"
        Me.pnlContenido.Size = New System.Drawing.Size(418, 238)
        Me.pnlContenido.TabIndex = 30
        '
        'UcHorseName1
        '
        Me.UcHorseName1.BackColor = System.Drawing.Color.Transparent
        Me.UcHorseName1.Caballo = Nothing
        Me.UcHorseName1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcHorseName1.DockPadding.All = 5
        Me.UcHorseName1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcHorseName1.Location = New System.Drawing.Point(0, 0)
        Me.UcHorseName1.Name = "UcHorseName1"
        Me.UcHorseName1.Size = New System.Drawing.Size(416, 62)
        Me.UcHorseName1.TabIndex = 29
        '
        'txbMonto
        '
        Me.txbMonto.AllowDecimal = True
        Me.txbMonto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txbMonto.GotFoucsColor = System.Drawing.Color.Ivory
        Me.txbMonto.Location = New System.Drawing.Point(123, 149)
        Me.txbMonto.LostFoucsColor = System.Drawing.Color.Empty
        Me.txbMonto.Max = 1000000000
        Me.txbMonto.MaxLength = 10
        Me.txbMonto.Min = 0
        Me.txbMonto.Name = "txbMonto"
        Me.txbMonto.Size = New System.Drawing.Size(119, 21)
        Me.txbMonto.TabIndex = 4
        Me.txbMonto.Value = 0
        '
        'lnkCancelarTodos
        '
        Me.lnkCancelarTodos.BackColor = System.Drawing.Color.Transparent
        Me.lnkCancelarTodos.Location = New System.Drawing.Point(6, 210)
        Me.lnkCancelarTodos.Name = "lnkCancelarTodos"
        Me.lnkCancelarTodos.Size = New System.Drawing.Size(149, 16)
        Me.lnkCancelarTodos.TabIndex = 91
        Me.lnkCancelarTodos.TabStop = True
        Me.lnkCancelarTodos.Text = "_intl_Multiple_CancelarTodos..._"
        Me.lnkCancelarTodos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAddAsiento
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(418, 318)
        Me.Controls.Add(Me.pnlContenido)
        Me.Controls.Add(Me.pnlGastosCompartidos)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAddAsiento"
        Me.Opacity = 1
        Me.Text = "_intl_CTA_TituloNuevoAsiento_"
        Me.pnlGastosCompartidos.ResumeLayout(False)
        Me.pnlContenido.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
