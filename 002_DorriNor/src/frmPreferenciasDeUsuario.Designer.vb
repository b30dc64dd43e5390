Partial Class frmPreferenciasDeUsuario
    Inherits CommonUI.VentanaBase

    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador4 As CommonUI.MGSeparador
    Friend WithEvents btnCambiarIdioma As CommonUI.MGButton
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnGuardarConfiguracion As CommonUI.MGButton
    Friend WithEvents lblIdioma As System.Windows.Forms.Label
    Friend WithEvents lblCantGeneraciones As System.Windows.Forms.Label
    Friend WithEvents radio5taGeneracion As System.Windows.Forms.RadioButton
    Friend WithEvents radio3raGeneracion As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MgSeparador5 As CommonUI.MGSeparador
    Friend WithEvents txbSimboloDeMoneda As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MgSeparador6 As CommonUI.MGSeparador
    Friend WithEvents txbNombreCustom1 As System.Windows.Forms.TextBox
    Friend WithEvents txbNombreCustom2 As System.Windows.Forms.TextBox
    Friend WithEvents lblNombreCustom1 As System.Windows.Forms.Label
    Friend WithEvents lblNombreCustom2 As System.Windows.Forms.Label
    Friend WithEvents lblEstadoPersonalizado1 As System.Windows.Forms.Label
    Friend WithEvents lblTituloEstadosPersonalizados As System.Windows.Forms.Label
    Friend WithEvents lblEstadoPersonalizado2 As System.Windows.Forms.Label
    Friend WithEvents lblActual As System.Windows.Forms.Label
    Friend WithEvents lblSimboloMoneda As System.Windows.Forms.Label
    Friend WithEvents ddlFormatoFecha As System.Windows.Forms.ComboBox
    Friend WithEvents ddlIdioma As System.Windows.Forms.ComboBox
    Friend WithEvents lblFormatoFechas As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNombreCategoria As System.Windows.Forms.TextBox
    Friend WithEvents MgSeparador8 As CommonUI.MGSeparador
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rbCategoriaNo As System.Windows.Forms.RadioButton
    Friend WithEvents rbCategoriaSi As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCategoriaActual As System.Windows.Forms.Label
    Friend WithEvents rbToolTipNo As System.Windows.Forms.RadioButton
    Friend WithEvents rbToolTipSi As System.Windows.Forms.RadioButton
    Friend WithEvents lblUsarTooltip As System.Windows.Forms.Label
    Friend WithEvents lblTituloGeneral As System.Windows.Forms.Label
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents nupDiasEntreHerraje As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTituloCategorias As System.Windows.Forms.Label
    Friend WithEvents lblTituloHerrajes As System.Windows.Forms.Label
    Friend WithEvents lblIntervaloEntreHerrajes As System.Windows.Forms.Label
    Friend WithEvents lblDias As System.Windows.Forms.Label
    Friend WithEvents MgSeparador7 As CommonUI.MGSeparador
    Friend WithEvents txtPiePaginaReporte As System.Windows.Forms.TextBox
    Friend WithEvents lblPieDePagina As System.Windows.Forms.Label
    Friend WithEvents lblTituloReportes As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnCambiarIdioma = New CommonUI.MGButton()
        Me.ddlIdioma = New System.Windows.Forms.ComboBox()
        Me.btnSalir = New CommonUI.MGButton()
        Me.btnGuardarConfiguracion = New CommonUI.MGButton()
        Me.lblIdioma = New System.Windows.Forms.Label()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.MgSeparador3 = New CommonUI.MGSeparador()
        Me.lblCantGeneraciones = New System.Windows.Forms.Label()
        Me.MgSeparador4 = New CommonUI.MGSeparador()
        Me.radio3raGeneracion = New System.Windows.Forms.RadioButton()
        Me.radio5taGeneracion = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.MgSeparador5 = New CommonUI.MGSeparador()
        Me.lblTituloGeneral = New System.Windows.Forms.Label()
        Me.txbSimboloDeMoneda = New System.Windows.Forms.TextBox()
        Me.lblSimboloMoneda = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblEstadoPersonalizado1 = New System.Windows.Forms.Label()
        Me.txbNombreCustom1 = New System.Windows.Forms.TextBox()
        Me.lblTituloEstadosPersonalizados = New System.Windows.Forms.Label()
        Me.MgSeparador6 = New CommonUI.MGSeparador()
        Me.lblEstadoPersonalizado2 = New System.Windows.Forms.Label()
        Me.txbNombreCustom2 = New System.Windows.Forms.TextBox()
        Me.lblNombreCustom1 = New System.Windows.Forms.Label()
        Me.lblNombreCustom2 = New System.Windows.Forms.Label()
        Me.lblActual = New System.Windows.Forms.Label()
        Me.lblFormatoFechas = New System.Windows.Forms.Label()
        Me.ddlFormatoFecha = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCategoriaActual = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNombreCategoria = New System.Windows.Forms.TextBox()
        Me.lblTituloCategorias = New System.Windows.Forms.Label()
        Me.MgSeparador8 = New CommonUI.MGSeparador()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbCategoriaNo = New System.Windows.Forms.RadioButton()
        Me.rbCategoriaSi = New System.Windows.Forms.RadioButton()
        Me.lblUsarTooltip = New System.Windows.Forms.Label()
        Me.rbToolTipNo = New System.Windows.Forms.RadioButton()
        Me.rbToolTipSi = New System.Windows.Forms.RadioButton()
        Me.lblTituloHerrajes = New System.Windows.Forms.Label()
        Me.MgSeparador2 = New CommonUI.MGSeparador()
        Me.lblIntervaloEntreHerrajes = New System.Windows.Forms.Label()
        Me.nupDiasEntreHerraje = New System.Windows.Forms.NumericUpDown()
        Me.lblDias = New System.Windows.Forms.Label()
        Me.lblPieDePagina = New System.Windows.Forms.Label()
        Me.lblTituloReportes = New System.Windows.Forms.Label()
        Me.MgSeparador7 = New CommonUI.MGSeparador()
        Me.txtPiePaginaReporte = New System.Windows.Forms.TextBox()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.nupDiasEntreHerraje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCambiarIdioma
        '
        Me.btnCambiarIdioma.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCambiarIdioma.ColorBorde = System.Drawing.Color.Black
        Me.btnCambiarIdioma.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCambiarIdioma.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCambiarIdioma.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCambiarIdioma.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCambiarIdioma.ColorInicial = System.Drawing.Color.Peru
        Me.btnCambiarIdioma.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCambiarIdioma.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCambiarIdioma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCambiarIdioma.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCambiarIdioma.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiarIdioma.Location = New System.Drawing.Point(400, 34)
        Me.btnCambiarIdioma.Name = "btnCambiarIdioma"
        Me.btnCambiarIdioma.Size = New System.Drawing.Size(144, 23)
        Me.btnCambiarIdioma.TabIndex = 1
        Me.btnCambiarIdioma.Text = "_intl_CONFIG_CambiarIdioma_"
        '
        'ddlIdioma
        '
        Me.ddlIdioma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlIdioma.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ddlIdioma.Location = New System.Drawing.Point(218, 34)
        Me.ddlIdioma.Name = "ddlIdioma"
        Me.ddlIdioma.Size = New System.Drawing.Size(171, 22)
        Me.ddlIdioma.TabIndex = 0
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
        Me.btnSalir.Location = New System.Drawing.Point(413, 19)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(143, 32)
        Me.btnSalir.TabIndex = 1
        Me.btnSalir.Text = "_intl_CONFIG_VOLVER_"
        '
        'btnGuardarConfiguracion
        '
        Me.btnGuardarConfiguracion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardarConfiguracion.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardarConfiguracion.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardarConfiguracion.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGuardarConfiguracion.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGuardarConfiguracion.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGuardarConfiguracion.ColorInicial = System.Drawing.Color.Peru
        Me.btnGuardarConfiguracion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardarConfiguracion.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGuardarConfiguracion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardarConfiguracion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGuardarConfiguracion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarConfiguracion.Location = New System.Drawing.Point(234, 19)
        Me.btnGuardarConfiguracion.Name = "btnGuardarConfiguracion"
        Me.btnGuardarConfiguracion.Size = New System.Drawing.Size(172, 32)
        Me.btnGuardarConfiguracion.TabIndex = 0
        Me.btnGuardarConfiguracion.Text = "_intl_CONFIG_Guardar_"
        '
        'lblIdioma
        '
        Me.lblIdioma.AutoSize = True
        Me.lblIdioma.BackColor = System.Drawing.Color.Transparent
        Me.lblIdioma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdioma.Location = New System.Drawing.Point(13, 11)
        Me.lblIdioma.Name = "lblIdioma"
        Me.lblIdioma.Size = New System.Drawing.Size(153, 17)
        Me.lblIdioma.TabIndex = 4
        Me.lblIdioma.Text = "_intl_CONFIG_Idioma_"
        Me.lblIdioma.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(94, 17)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(476, 5)
        Me.MgSeparador1.TabIndex = 5
        '
        'MgSeparador3
        '
        Me.MgSeparador3.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador3.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador3.Location = New System.Drawing.Point(185, 70)
        Me.MgSeparador3.Name = "MgSeparador3"
        Me.MgSeparador3.Size = New System.Drawing.Size(390, 5)
        Me.MgSeparador3.TabIndex = 9
        '
        'lblCantGeneraciones
        '
        Me.lblCantGeneraciones.AutoSize = True
        Me.lblCantGeneraciones.BackColor = System.Drawing.Color.Transparent
        Me.lblCantGeneraciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantGeneraciones.Location = New System.Drawing.Point(16, 64)
        Me.lblCantGeneraciones.Name = "lblCantGeneraciones"
        Me.lblCantGeneraciones.Size = New System.Drawing.Size(228, 17)
        Me.lblCantGeneraciones.TabIndex = 8
        Me.lblCantGeneraciones.Text = "_intl_CONFIG_GeneracionesArbol_"
        Me.lblCantGeneraciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador4
        '
        Me.MgSeparador4.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador4.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador4.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador4.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador4.Location = New System.Drawing.Point(164, 130)
        Me.MgSeparador4.Name = "MgSeparador4"
        Me.MgSeparador4.Size = New System.Drawing.Size(409, 5)
        Me.MgSeparador4.TabIndex = 10
        '
        'radio3raGeneracion
        '
        Me.radio3raGeneracion.BackColor = System.Drawing.Color.Transparent
        Me.radio3raGeneracion.Checked = True
        Me.radio3raGeneracion.Location = New System.Drawing.Point(85, 9)
        Me.radio3raGeneracion.Name = "radio3raGeneracion"
        Me.radio3raGeneracion.Size = New System.Drawing.Size(181, 24)
        Me.radio3raGeneracion.TabIndex = 0
        Me.radio3raGeneracion.TabStop = True
        Me.radio3raGeneracion.Text = "_intl_CONFIG_3raGen_"
        '
        'radio5taGeneracion
        '
        Me.radio5taGeneracion.BackColor = System.Drawing.Color.Transparent
        Me.radio5taGeneracion.Location = New System.Drawing.Point(266, 9)
        Me.radio5taGeneracion.Name = "radio5taGeneracion"
        Me.radio5taGeneracion.Size = New System.Drawing.Size(181, 24)
        Me.radio5taGeneracion.TabIndex = 1
        Me.radio5taGeneracion.Text = "_intl_CONFIG_5taGen_"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.radio3raGeneracion)
        Me.Panel2.Controls.Add(Me.radio5taGeneracion)
        Me.Panel2.Location = New System.Drawing.Point(15, 80)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(532, 37)
        Me.Panel2.TabIndex = 18
        '
        'MgSeparador5
        '
        Me.MgSeparador5.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador5.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador5.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador5.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador5.Location = New System.Drawing.Point(8, 3)
        Me.MgSeparador5.Name = "MgSeparador5"
        Me.MgSeparador5.Size = New System.Drawing.Size(560, 5)
        Me.MgSeparador5.TabIndex = 21
        '
        'lblTituloGeneral
        '
        Me.lblTituloGeneral.AutoSize = True
        Me.lblTituloGeneral.BackColor = System.Drawing.Color.Transparent
        Me.lblTituloGeneral.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloGeneral.Location = New System.Drawing.Point(15, 123)
        Me.lblTituloGeneral.Name = "lblTituloGeneral"
        Me.lblTituloGeneral.Size = New System.Drawing.Size(157, 17)
        Me.lblTituloGeneral.TabIndex = 25
        Me.lblTituloGeneral.Text = "_intl_CONFIG_General_"
        Me.lblTituloGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txbSimboloDeMoneda
        '
        Me.txbSimboloDeMoneda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbSimboloDeMoneda.Location = New System.Drawing.Point(311, 147)
        Me.txbSimboloDeMoneda.Name = "txbSimboloDeMoneda"
        Me.txbSimboloDeMoneda.Size = New System.Drawing.Size(60, 21)
        Me.txbSimboloDeMoneda.TabIndex = 2
        Me.txbSimboloDeMoneda.Text = "$"
        '
        'lblSimboloMoneda
        '
        Me.lblSimboloMoneda.BackColor = System.Drawing.Color.Transparent
        Me.lblSimboloMoneda.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSimboloMoneda.Location = New System.Drawing.Point(3, 149)
        Me.lblSimboloMoneda.Name = "lblSimboloMoneda"
        Me.lblSimboloMoneda.Size = New System.Drawing.Size(301, 16)
        Me.lblSimboloMoneda.TabIndex = 27
        Me.lblSimboloMoneda.Text = "_intl_CONFIG_SeleccioneElSimboloMoneda:_"
        Me.lblSimboloMoneda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.btnSalir)
        Me.Panel3.Controls.Add(Me.btnGuardarConfiguracion)
        Me.Panel3.Controls.Add(Me.MgSeparador5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 531)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(563, 59)
        Me.Panel3.TabIndex = 28
        '
        'lblEstadoPersonalizado1
        '
        Me.lblEstadoPersonalizado1.BackColor = System.Drawing.Color.Transparent
        Me.lblEstadoPersonalizado1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstadoPersonalizado1.Location = New System.Drawing.Point(3, 266)
        Me.lblEstadoPersonalizado1.Name = "lblEstadoPersonalizado1"
        Me.lblEstadoPersonalizado1.Size = New System.Drawing.Size(286, 16)
        Me.lblEstadoPersonalizado1.TabIndex = 32
        Me.lblEstadoPersonalizado1.Text = "_intl_CONFIG_EstadoPersonalizado1:_"
        Me.lblEstadoPersonalizado1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbNombreCustom1
        '
        Me.txbNombreCustom1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbNombreCustom1.Location = New System.Drawing.Point(297, 264)
        Me.txbNombreCustom1.MaxLength = 50
        Me.txbNombreCustom1.Name = "txbNombreCustom1"
        Me.txbNombreCustom1.Size = New System.Drawing.Size(114, 21)
        Me.txbNombreCustom1.TabIndex = 6
        Me.txbNombreCustom1.Text = ""
        '
        'lblTituloEstadosPersonalizados
        '
        Me.lblTituloEstadosPersonalizados.AutoSize = True
        Me.lblTituloEstadosPersonalizados.BackColor = System.Drawing.Color.Transparent
        Me.lblTituloEstadosPersonalizados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloEstadosPersonalizados.Location = New System.Drawing.Point(15, 230)
        Me.lblTituloEstadosPersonalizados.Name = "lblTituloEstadosPersonalizados"
        Me.lblTituloEstadosPersonalizados.Size = New System.Drawing.Size(253, 17)
        Me.lblTituloEstadosPersonalizados.TabIndex = 30
        Me.lblTituloEstadosPersonalizados.Text = "_intl_CONFIG_EstadosPersonalizados_"
        Me.lblTituloEstadosPersonalizados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador6
        '
        Me.MgSeparador6.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador6.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador6.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador6.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador6.Location = New System.Drawing.Point(164, 237)
        Me.MgSeparador6.Name = "MgSeparador6"
        Me.MgSeparador6.Size = New System.Drawing.Size(409, 5)
        Me.MgSeparador6.TabIndex = 29
        '
        'lblEstadoPersonalizado2
        '
        Me.lblEstadoPersonalizado2.BackColor = System.Drawing.Color.Transparent
        Me.lblEstadoPersonalizado2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstadoPersonalizado2.Location = New System.Drawing.Point(3, 293)
        Me.lblEstadoPersonalizado2.Name = "lblEstadoPersonalizado2"
        Me.lblEstadoPersonalizado2.Size = New System.Drawing.Size(286, 16)
        Me.lblEstadoPersonalizado2.TabIndex = 34
        Me.lblEstadoPersonalizado2.Text = "_intl_CONFIG_EstadoPersonalizado2:_"
        Me.lblEstadoPersonalizado2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbNombreCustom2
        '
        Me.txbNombreCustom2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbNombreCustom2.Location = New System.Drawing.Point(297, 291)
        Me.txbNombreCustom2.MaxLength = 50
        Me.txbNombreCustom2.Name = "txbNombreCustom2"
        Me.txbNombreCustom2.Size = New System.Drawing.Size(114, 21)
        Me.txbNombreCustom2.TabIndex = 7
        Me.txbNombreCustom2.Text = ""
        '
        'lblNombreCustom1
        '
        Me.lblNombreCustom1.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreCustom1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreCustom1.Location = New System.Drawing.Point(414, 266)
        Me.lblNombreCustom1.Name = "lblNombreCustom1"
        Me.lblNombreCustom1.Size = New System.Drawing.Size(133, 16)
        Me.lblNombreCustom1.TabIndex = 35
        Me.lblNombreCustom1.Text = """"""
        Me.lblNombreCustom1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNombreCustom2
        '
        Me.lblNombreCustom2.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreCustom2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreCustom2.Location = New System.Drawing.Point(414, 293)
        Me.lblNombreCustom2.Name = "lblNombreCustom2"
        Me.lblNombreCustom2.Size = New System.Drawing.Size(133, 16)
        Me.lblNombreCustom2.TabIndex = 36
        Me.lblNombreCustom2.Text = """"""
        Me.lblNombreCustom2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblActual
        '
        Me.lblActual.BackColor = System.Drawing.Color.Transparent
        Me.lblActual.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActual.Location = New System.Drawing.Point(414, 244)
        Me.lblActual.Name = "lblActual"
        Me.lblActual.Size = New System.Drawing.Size(133, 16)
        Me.lblActual.TabIndex = 37
        Me.lblActual.Text = "_intl_CONFIG_Actual_"
        Me.lblActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFormatoFechas
        '
        Me.lblFormatoFechas.BackColor = System.Drawing.Color.Transparent
        Me.lblFormatoFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormatoFechas.Location = New System.Drawing.Point(18, 174)
        Me.lblFormatoFechas.Name = "lblFormatoFechas"
        Me.lblFormatoFechas.Size = New System.Drawing.Size(286, 16)
        Me.lblFormatoFechas.TabIndex = 41
        Me.lblFormatoFechas.Text = "_intl_CONFIG_SeleccioneFormatoFechas:_"
        Me.lblFormatoFechas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ddlFormatoFecha
        '
        Me.ddlFormatoFecha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlFormatoFecha.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ddlFormatoFecha.Location = New System.Drawing.Point(311, 171)
        Me.ddlFormatoFecha.Name = "ddlFormatoFecha"
        Me.ddlFormatoFecha.Size = New System.Drawing.Size(172, 22)
        Me.ddlFormatoFecha.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(415, 331)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 16)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "_intl_CONFIG_Actual_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCategoriaActual
        '
        Me.lblCategoriaActual.BackColor = System.Drawing.Color.Transparent
        Me.lblCategoriaActual.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoriaActual.Location = New System.Drawing.Point(415, 353)
        Me.lblCategoriaActual.Name = "lblCategoriaActual"
        Me.lblCategoriaActual.Size = New System.Drawing.Size(133, 16)
        Me.lblCategoriaActual.TabIndex = 49
        Me.lblCategoriaActual.Text = """"""
        Me.lblCategoriaActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 353)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(286, 16)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "_intl_CONFIG_NombreCategoria:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombreCategoria
        '
        Me.txtNombreCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNombreCategoria.Location = New System.Drawing.Point(298, 351)
        Me.txtNombreCategoria.MaxLength = 50
        Me.txtNombreCategoria.Name = "txtNombreCategoria"
        Me.txtNombreCategoria.Size = New System.Drawing.Size(114, 21)
        Me.txtNombreCategoria.TabIndex = 8
        Me.txtNombreCategoria.Text = ""
        '
        'lblTituloCategorias
        '
        Me.lblTituloCategorias.AutoSize = True
        Me.lblTituloCategorias.BackColor = System.Drawing.Color.Transparent
        Me.lblTituloCategorias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloCategorias.Location = New System.Drawing.Point(16, 317)
        Me.lblTituloCategorias.Name = "lblTituloCategorias"
        Me.lblTituloCategorias.Size = New System.Drawing.Size(175, 17)
        Me.lblTituloCategorias.TabIndex = 44
        Me.lblTituloCategorias.Text = "_intl_CONFIG_Categorias_"
        Me.lblTituloCategorias.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador8
        '
        Me.MgSeparador8.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador8.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador8.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador8.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador8.Location = New System.Drawing.Point(165, 324)
        Me.MgSeparador8.Name = "MgSeparador8"
        Me.MgSeparador8.Size = New System.Drawing.Size(409, 5)
        Me.MgSeparador8.TabIndex = 43
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.rbCategoriaNo)
        Me.Panel4.Controls.Add(Me.rbCategoriaSi)
        Me.Panel4.Location = New System.Drawing.Point(15, 373)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(532, 35)
        Me.Panel4.TabIndex = 52
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(271, 16)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "_intl_CONFIG_MostrarCategoriaEnPedigrees:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbCategoriaNo
        '
        Me.rbCategoriaNo.BackColor = System.Drawing.Color.Transparent
        Me.rbCategoriaNo.Location = New System.Drawing.Point(376, 8)
        Me.rbCategoriaNo.Name = "rbCategoriaNo"
        Me.rbCategoriaNo.Size = New System.Drawing.Size(103, 24)
        Me.rbCategoriaNo.TabIndex = 1
        Me.rbCategoriaNo.Text = "_intl_crioC_No_"
        '
        'rbCategoriaSi
        '
        Me.rbCategoriaSi.BackColor = System.Drawing.Color.Transparent
        Me.rbCategoriaSi.Checked = True
        Me.rbCategoriaSi.Location = New System.Drawing.Point(288, 8)
        Me.rbCategoriaSi.Name = "rbCategoriaSi"
        Me.rbCategoriaSi.Size = New System.Drawing.Size(87, 24)
        Me.rbCategoriaSi.TabIndex = 0
        Me.rbCategoriaSi.TabStop = True
        Me.rbCategoriaSi.Text = "_intl_crioC_Si_"
        '
        'lblUsarTooltip
        '
        Me.lblUsarTooltip.BackColor = System.Drawing.Color.Transparent
        Me.lblUsarTooltip.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsarTooltip.Location = New System.Drawing.Point(18, 200)
        Me.lblUsarTooltip.Name = "lblUsarTooltip"
        Me.lblUsarTooltip.Size = New System.Drawing.Size(286, 16)
        Me.lblUsarTooltip.TabIndex = 53
        Me.lblUsarTooltip.Text = "_intl_CONFIG_MostrarToolTips:_"
        Me.lblUsarTooltip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbToolTipNo
        '
        Me.rbToolTipNo.BackColor = System.Drawing.Color.Transparent
        Me.rbToolTipNo.Location = New System.Drawing.Point(401, 201)
        Me.rbToolTipNo.Name = "rbToolTipNo"
        Me.rbToolTipNo.Size = New System.Drawing.Size(103, 24)
        Me.rbToolTipNo.TabIndex = 5
        Me.rbToolTipNo.Text = "_intl_crioC_No_"
        '
        'rbToolTipSi
        '
        Me.rbToolTipSi.BackColor = System.Drawing.Color.Transparent
        Me.rbToolTipSi.Checked = True
        Me.rbToolTipSi.Location = New System.Drawing.Point(313, 201)
        Me.rbToolTipSi.Name = "rbToolTipSi"
        Me.rbToolTipSi.Size = New System.Drawing.Size(87, 24)
        Me.rbToolTipSi.TabIndex = 4
        Me.rbToolTipSi.TabStop = True
        Me.rbToolTipSi.Text = "_intl_crioC_Si_"
        '
        'lblTituloHerrajes
        '
        Me.lblTituloHerrajes.AutoSize = True
        Me.lblTituloHerrajes.BackColor = System.Drawing.Color.Transparent
        Me.lblTituloHerrajes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloHerrajes.Location = New System.Drawing.Point(12, 409)
        Me.lblTituloHerrajes.Name = "lblTituloHerrajes"
        Me.lblTituloHerrajes.Size = New System.Drawing.Size(162, 17)
        Me.lblTituloHerrajes.TabIndex = 57
        Me.lblTituloHerrajes.Text = "_intl_CONFIG_Herrajes_"
        Me.lblTituloHerrajes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(161, 416)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(409, 5)
        Me.MgSeparador2.TabIndex = 56
        '
        'lblIntervaloEntreHerrajes
        '
        Me.lblIntervaloEntreHerrajes.BackColor = System.Drawing.Color.Transparent
        Me.lblIntervaloEntreHerrajes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntervaloEntreHerrajes.Location = New System.Drawing.Point(4, 436)
        Me.lblIntervaloEntreHerrajes.Name = "lblIntervaloEntreHerrajes"
        Me.lblIntervaloEntreHerrajes.Size = New System.Drawing.Size(286, 16)
        Me.lblIntervaloEntreHerrajes.TabIndex = 58
        Me.lblIntervaloEntreHerrajes.Text = "_intl_CONFIG_IntervaloEntreHerraje:_"
        Me.lblIntervaloEntreHerrajes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nupDiasEntreHerraje
        '
        Me.nupDiasEntreHerraje.Location = New System.Drawing.Point(298, 433)
        Me.nupDiasEntreHerraje.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupDiasEntreHerraje.Name = "nupDiasEntreHerraje"
        Me.nupDiasEntreHerraje.Size = New System.Drawing.Size(60, 21)
        Me.nupDiasEntreHerraje.TabIndex = 9
        Me.nupDiasEntreHerraje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nupDiasEntreHerraje.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lblDias
        '
        Me.lblDias.BackColor = System.Drawing.Color.Transparent
        Me.lblDias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDias.Location = New System.Drawing.Point(361, 436)
        Me.lblDias.Name = "lblDias"
        Me.lblDias.Size = New System.Drawing.Size(100, 16)
        Me.lblDias.TabIndex = 60
        Me.lblDias.Text = "_intl_CONFIG_dias_"
        Me.lblDias.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPieDePagina
        '
        Me.lblPieDePagina.BackColor = System.Drawing.Color.Transparent
        Me.lblPieDePagina.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPieDePagina.Location = New System.Drawing.Point(35, 480)
        Me.lblPieDePagina.Name = "lblPieDePagina"
        Me.lblPieDePagina.Size = New System.Drawing.Size(286, 16)
        Me.lblPieDePagina.TabIndex = 63
        Me.lblPieDePagina.Text = "_intl_CONFIG_PieDePaginaReporte:_"
        Me.lblPieDePagina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTituloReportes
        '
        Me.lblTituloReportes.AutoSize = True
        Me.lblTituloReportes.BackColor = System.Drawing.Color.Transparent
        Me.lblTituloReportes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloReportes.Location = New System.Drawing.Point(12, 463)
        Me.lblTituloReportes.Name = "lblTituloReportes"
        Me.lblTituloReportes.Size = New System.Drawing.Size(165, 17)
        Me.lblTituloReportes.TabIndex = 62
        Me.lblTituloReportes.Text = "_intl_CONFIG_Reportes_"
        Me.lblTituloReportes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador7
        '
        Me.MgSeparador7.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador7.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador7.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador7.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador7.Location = New System.Drawing.Point(161, 470)
        Me.MgSeparador7.Name = "MgSeparador7"
        Me.MgSeparador7.Size = New System.Drawing.Size(409, 5)
        Me.MgSeparador7.TabIndex = 61
        '
        'txtPiePaginaReporte
        '
        Me.txtPiePaginaReporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPiePaginaReporte.Location = New System.Drawing.Point(35, 500)
        Me.txtPiePaginaReporte.MaxLength = 105
        Me.txtPiePaginaReporte.Name = "txtPiePaginaReporte"
        Me.txtPiePaginaReporte.Size = New System.Drawing.Size(492, 21)
        Me.txtPiePaginaReporte.TabIndex = 10
        Me.txtPiePaginaReporte.Text = ""
        '
        'frmPreferenciasDeUsuario
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(563, 590)
        Me.Controls.Add(Me.txtPiePaginaReporte)
        Me.Controls.Add(Me.lblTituloReportes)
        Me.Controls.Add(Me.lblTituloHerrajes)
        Me.Controls.Add(Me.rbToolTipSi)
        Me.Controls.Add(Me.txtNombreCategoria)
        Me.Controls.Add(Me.lblTituloCategorias)
        Me.Controls.Add(Me.lblCantGeneraciones)
        Me.Controls.Add(Me.lblIdioma)
        Me.Controls.Add(Me.txbNombreCustom2)
        Me.Controls.Add(Me.txbNombreCustom1)
        Me.Controls.Add(Me.lblTituloEstadosPersonalizados)
        Me.Controls.Add(Me.txbSimboloDeMoneda)
        Me.Controls.Add(Me.lblTituloGeneral)
        Me.Controls.Add(Me.lblPieDePagina)
        Me.Controls.Add(Me.MgSeparador7)
        Me.Controls.Add(Me.lblDias)
        Me.Controls.Add(Me.nupDiasEntreHerraje)
        Me.Controls.Add(Me.lblIntervaloEntreHerrajes)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.rbToolTipNo)
        Me.Controls.Add(Me.lblUsarTooltip)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblCategoriaActual)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MgSeparador8)
        Me.Controls.Add(Me.ddlFormatoFecha)
        Me.Controls.Add(Me.lblFormatoFechas)
        Me.Controls.Add(Me.lblActual)
        Me.Controls.Add(Me.lblNombreCustom2)
        Me.Controls.Add(Me.lblNombreCustom1)
        Me.Controls.Add(Me.lblEstadoPersonalizado2)
        Me.Controls.Add(Me.lblEstadoPersonalizado1)
        Me.Controls.Add(Me.MgSeparador6)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lblSimboloMoneda)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.MgSeparador4)
        Me.Controls.Add(Me.MgSeparador3)
        Me.Controls.Add(Me.btnCambiarIdioma)
        Me.Controls.Add(Me.ddlIdioma)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmPreferenciasDeUsuario"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_CONFIG_Titulo_"
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.nupDiasEntreHerraje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
