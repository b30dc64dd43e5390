Partial Public Class frmEstadoActual
  Inherits CommonUI.VentanaBase

  Friend WithEvents pbEstado As System.Windows.Forms.PictureBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents CheckDomado As System.Windows.Forms.CheckBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents TBCastrado As System.Windows.Forms.TextBox
  Friend WithEvents CheckCastrado As System.Windows.Forms.CheckBox
  Friend WithEvents TBDomador As System.Windows.Forms.TextBox
  Friend WithEvents btnAgregarPropietario As CommonUI.MGButton
  Friend WithEvents lblComCastrado As System.Windows.Forms.Label
  Friend WithEvents lnkCancelarTodos As System.Windows.Forms.LinkLabel
  Friend WithEvents SepCastrado As CommonUI.MGSeparador
  Friend WithEvents lblCastrado As System.Windows.Forms.Label
  Friend WithEvents pbCastrado As System.Windows.Forms.PictureBox
  Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
  Friend WithEvents pbMuerto As System.Windows.Forms.PictureBox
  Friend WithEvents TBMuerto As System.Windows.Forms.TextBox
  Friend WithEvents CheckMuerto As System.Windows.Forms.CheckBox
  Friend WithEvents fechaMuerto As System.Windows.Forms.DateTimePicker
  Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
  Friend WithEvents btnGuardarEstado As CommonUI.MGButton
  Friend WithEvents lblCustom1 As System.Windows.Forms.Label
  Friend WithEvents lblCustom2 As System.Windows.Forms.Label
  Friend WithEvents btnSalir As CommonUI.MGButton
  Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
  Friend WithEvents lblNuevoProp As System.Windows.Forms.Label
  Friend WithEvents MgSeparador6 As CommonUI.MGSeparador
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents MgSeparador5 As CommonUI.MGSeparador
  Friend WithEvents CheckActivo As System.Windows.Forms.CheckBox
  Friend WithEvents pbAyuda As System.Windows.Forms.PictureBox
  Friend WithEvents CheckCustom2 As System.Windows.Forms.CheckBox
  Friend WithEvents ComboPropietario As System.Windows.Forms.ComboBox
  Friend WithEvents fechaCustom2 As System.Windows.Forms.DateTimePicker
  Friend WithEvents TBCustom2 As System.Windows.Forms.TextBox
  Friend WithEvents CheckCustom1 As System.Windows.Forms.CheckBox
  Friend WithEvents fechaCustom1 As System.Windows.Forms.DateTimePicker
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents MgSeparador7 As CommonUI.MGSeparador
  Friend WithEvents UcHorseName1 As DorriNor.ucHorseName
  Friend WithEvents pbVendido As System.Windows.Forms.PictureBox
  Friend WithEvents TBVendido As System.Windows.Forms.TextBox
  Friend WithEvents CheckVendido As System.Windows.Forms.CheckBox
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents fechaVendido As System.Windows.Forms.DateTimePicker
  Friend WithEvents TBCustom1 As System.Windows.Forms.TextBox
  Friend WithEvents MgSeparador4 As CommonUI.MGSeparador

#Region "Codigo generado por el Diseñador de Windows Forms "

  'Form reemplaza a Dispose para limpiar la lista de componentes.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not components Is Nothing Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Requerido por el Diseñador de Windows Forms
  Private components As System.ComponentModel.IContainer

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEstadoActual))
    Me.TBMuerto = New System.Windows.Forms.TextBox()
    Me.CheckMuerto = New System.Windows.Forms.CheckBox()
    Me.fechaMuerto = New System.Windows.Forms.DateTimePicker()
    Me.lblComCastrado = New System.Windows.Forms.Label()
    Me.CheckCastrado = New System.Windows.Forms.CheckBox()
    Me.TBCastrado = New System.Windows.Forms.TextBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.CheckDomado = New System.Windows.Forms.CheckBox()
    Me.TBDomador = New System.Windows.Forms.TextBox()
    Me.btnGuardarEstado = New CommonUI.MGButton()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.MgSeparador1 = New CommonUI.MGSeparador()
    Me.SepCastrado = New CommonUI.MGSeparador()
    Me.lblCastrado = New System.Windows.Forms.Label()
    Me.MgSeparador3 = New CommonUI.MGSeparador()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.MgSeparador5 = New CommonUI.MGSeparador()
    Me.pbCastrado = New System.Windows.Forms.PictureBox()
    Me.pbMuerto = New System.Windows.Forms.PictureBox()
    Me.MgSeparador2 = New CommonUI.MGSeparador()
    Me.lblCustom1 = New System.Windows.Forms.Label()
    Me.TBCustom1 = New System.Windows.Forms.TextBox()
    Me.fechaCustom1 = New System.Windows.Forms.DateTimePicker()
    Me.CheckCustom1 = New System.Windows.Forms.CheckBox()
    Me.MgSeparador6 = New CommonUI.MGSeparador()
    Me.lblCustom2 = New System.Windows.Forms.Label()
    Me.TBCustom2 = New System.Windows.Forms.TextBox()
    Me.fechaCustom2 = New System.Windows.Forms.DateTimePicker()
    Me.CheckCustom2 = New System.Windows.Forms.CheckBox()
    Me.btnSalir = New CommonUI.MGButton()
    Me.btnAgregarPropietario = New CommonUI.MGButton()
    Me.ComboPropietario = New System.Windows.Forms.ComboBox()
    Me.lblNuevoProp = New System.Windows.Forms.Label()
    Me.pbVendido = New System.Windows.Forms.PictureBox()
    Me.MgSeparador4 = New CommonUI.MGSeparador()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.TBVendido = New System.Windows.Forms.TextBox()
    Me.CheckVendido = New System.Windows.Forms.CheckBox()
    Me.fechaVendido = New System.Windows.Forms.DateTimePicker()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.pbEstado = New System.Windows.Forms.PictureBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.MgSeparador7 = New CommonUI.MGSeparador()
    Me.CheckActivo = New System.Windows.Forms.CheckBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.pbAyuda = New System.Windows.Forms.PictureBox()
    Me.UcHorseName1 = New DorriNor.ucHorseName()
    Me.lnkCancelarTodos = New System.Windows.Forms.LinkLabel()
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TBMuerto
    '
    Me.TBMuerto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TBMuerto.Enabled = False
    Me.TBMuerto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TBMuerto.Location = New System.Drawing.Point(227, 353)
    Me.TBMuerto.MaxLength = 150
    Me.TBMuerto.Multiline = True
    Me.TBMuerto.Name = "TBMuerto"
    Me.TBMuerto.Size = New System.Drawing.Size(225, 32)
    Me.TBMuerto.TabIndex = 2
    Me.TBMuerto.Text = ""
    '
    'CheckMuerto
    '
    Me.CheckMuerto.BackColor = System.Drawing.Color.Transparent
    Me.CheckMuerto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CheckMuerto.Location = New System.Drawing.Point(66, 352)
    Me.CheckMuerto.Name = "CheckMuerto"
    Me.CheckMuerto.Size = New System.Drawing.Size(22, 24)
    Me.CheckMuerto.TabIndex = 1
    '
    'fechaMuerto
    '
    Me.fechaMuerto.Enabled = False
    Me.fechaMuerto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.fechaMuerto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.fechaMuerto.Location = New System.Drawing.Point(102, 354)
    Me.fechaMuerto.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
    Me.fechaMuerto.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
    Me.fechaMuerto.Name = "fechaMuerto"
    Me.fechaMuerto.Size = New System.Drawing.Size(112, 21)
    Me.fechaMuerto.TabIndex = 0
    Me.fechaMuerto.Value = New Date(1800, 1, 1, 0, 0, 0, 0)
    '
    'lblComCastrado
    '
    Me.lblComCastrado.BackColor = System.Drawing.Color.Transparent
    Me.lblComCastrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblComCastrado.Location = New System.Drawing.Point(95, 291)
    Me.lblComCastrado.Name = "lblComCastrado"
    Me.lblComCastrado.Size = New System.Drawing.Size(119, 16)
    Me.lblComCastrado.TabIndex = 10
    Me.lblComCastrado.Text = "_intl_State_Comentario:_"
    Me.lblComCastrado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'CheckCastrado
    '
    Me.CheckCastrado.BackColor = System.Drawing.Color.Transparent
    Me.CheckCastrado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CheckCastrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CheckCastrado.Location = New System.Drawing.Point(66, 287)
    Me.CheckCastrado.Name = "CheckCastrado"
    Me.CheckCastrado.Size = New System.Drawing.Size(22, 24)
    Me.CheckCastrado.TabIndex = 5
    '
    'TBCastrado
    '
    Me.TBCastrado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TBCastrado.Enabled = False
    Me.TBCastrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TBCastrado.Location = New System.Drawing.Point(227, 288)
    Me.TBCastrado.MaxLength = 150
    Me.TBCastrado.Multiline = True
    Me.TBCastrado.Name = "TBCastrado"
    Me.TBCastrado.Size = New System.Drawing.Size(225, 32)
    Me.TBCastrado.TabIndex = 6
    Me.TBCastrado.Text = ""
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(100, 237)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(114, 16)
    Me.Label1.TabIndex = 9
    Me.Label1.Text = "_intl_State_Domador:_"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'CheckDomado
    '
    Me.CheckDomado.BackColor = System.Drawing.Color.Transparent
    Me.CheckDomado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CheckDomado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CheckDomado.Location = New System.Drawing.Point(66, 233)
    Me.CheckDomado.Name = "CheckDomado"
    Me.CheckDomado.Size = New System.Drawing.Size(22, 24)
    Me.CheckDomado.TabIndex = 7
    '
    'TBDomador
    '
    Me.TBDomador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TBDomador.Enabled = False
    Me.TBDomador.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TBDomador.Location = New System.Drawing.Point(227, 235)
    Me.TBDomador.MaxLength = 150
    Me.TBDomador.Name = "TBDomador"
    Me.TBDomador.Size = New System.Drawing.Size(225, 21)
    Me.TBDomador.TabIndex = 8
    Me.TBDomador.Text = ""
    '
    'btnGuardarEstado
    '
    Me.btnGuardarEstado.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
    Me.btnGuardarEstado.ColorBorde = System.Drawing.Color.Black
    Me.btnGuardarEstado.ColorBordeFocus = System.Drawing.Color.Transparent
    Me.btnGuardarEstado.colorFinal = System.Drawing.Color.NavajoWhite
    Me.btnGuardarEstado.colorFinalDisabled = System.Drawing.Color.WhiteSmoke
    Me.btnGuardarEstado.colorFinalOver = System.Drawing.Color.Sienna
    Me.btnGuardarEstado.ColorInicial = System.Drawing.Color.Peru
    Me.btnGuardarEstado.colorInicialDisabled = System.Drawing.Color.SeaShell
    Me.btnGuardarEstado.colorInicialOver = System.Drawing.Color.Sienna
    Me.btnGuardarEstado.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnGuardarEstado.DialogResult = System.Windows.Forms.DialogResult.None
    Me.btnGuardarEstado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnGuardarEstado.Location = New System.Drawing.Point(226, 20)
    Me.btnGuardarEstado.Name = "btnGuardarEstado"
    Me.btnGuardarEstado.Size = New System.Drawing.Size(113, 35)
    Me.btnGuardarEstado.TabIndex = 3
    Me.btnGuardarEstado.Text = "_intl_State_GuardarEstado_"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(23, 212)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(156, 18)
    Me.Label3.TabIndex = 10
    Me.Label3.Text = "_intl_State_Domado_"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'MgSeparador1
    '
    Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
    Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
    Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
    Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
    Me.MgSeparador1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MgSeparador1.Location = New System.Drawing.Point(117, 216)
    Me.MgSeparador1.Name = "MgSeparador1"
    Me.MgSeparador1.Size = New System.Drawing.Size(394, 9)
    Me.MgSeparador1.TabIndex = 11
    '
    'SepCastrado
    '
    Me.SepCastrado.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
    Me.SepCastrado.BackColor = System.Drawing.Color.Transparent
    Me.SepCastrado.ColorDeshabilitado = System.Drawing.Color.Gainsboro
    Me.SepCastrado.ColorSeparador = System.Drawing.Color.Peru
    Me.SepCastrado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SepCastrado.Location = New System.Drawing.Point(131, 267)
    Me.SepCastrado.Name = "SepCastrado"
    Me.SepCastrado.Size = New System.Drawing.Size(380, 9)
    Me.SepCastrado.TabIndex = 13
    '
    'lblCastrado
    '
    Me.lblCastrado.AutoSize = True
    Me.lblCastrado.BackColor = System.Drawing.Color.Transparent
    Me.lblCastrado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCastrado.Location = New System.Drawing.Point(23, 263)
    Me.lblCastrado.Name = "lblCastrado"
    Me.lblCastrado.Size = New System.Drawing.Size(161, 18)
    Me.lblCastrado.TabIndex = 12
    Me.lblCastrado.Text = "_intl_State_Castrado_"
    Me.lblCastrado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'MgSeparador3
    '
    Me.MgSeparador3.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
    Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
    Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
    Me.MgSeparador3.ColorSeparador = System.Drawing.Color.Peru
    Me.MgSeparador3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MgSeparador3.Location = New System.Drawing.Point(114, 331)
    Me.MgSeparador3.Name = "MgSeparador3"
    Me.MgSeparador3.Size = New System.Drawing.Size(397, 9)
    Me.MgSeparador3.TabIndex = 15
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.BackColor = System.Drawing.Color.Transparent
    Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(23, 327)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(148, 18)
    Me.Label5.TabIndex = 14
    Me.Label5.Text = "_intl_State_Muerto_"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'MgSeparador5
    '
    Me.MgSeparador5.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
    Me.MgSeparador5.BackColor = System.Drawing.Color.Transparent
    Me.MgSeparador5.ColorDeshabilitado = System.Drawing.Color.Gainsboro
    Me.MgSeparador5.ColorSeparador = System.Drawing.Color.Peru
    Me.MgSeparador5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MgSeparador5.Location = New System.Drawing.Point(92, 3)
    Me.MgSeparador5.Name = "MgSeparador5"
    Me.MgSeparador5.Size = New System.Drawing.Size(391, 9)
    Me.MgSeparador5.TabIndex = 18
    '
    'pbCastrado
    '
    Me.pbCastrado.BackColor = System.Drawing.Color.Transparent
    Me.pbCastrado.Location = New System.Drawing.Point(19, 284)
    Me.pbCastrado.Name = "pbCastrado"
    Me.pbCastrado.Size = New System.Drawing.Size(30, 30)
    Me.pbCastrado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbCastrado.TabIndex = 47
    Me.pbCastrado.TabStop = False
    '
    'pbMuerto
    '
    Me.pbMuerto.BackColor = System.Drawing.Color.Transparent
    Me.pbMuerto.Location = New System.Drawing.Point(19, 349)
    Me.pbMuerto.Name = "pbMuerto"
    Me.pbMuerto.Size = New System.Drawing.Size(30, 30)
    Me.pbMuerto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbMuerto.TabIndex = 45
    Me.pbMuerto.TabStop = False
    '
    'MgSeparador2
    '
    Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
    Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
    Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
    Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
    Me.MgSeparador2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MgSeparador2.Location = New System.Drawing.Point(114, 395)
    Me.MgSeparador2.Name = "MgSeparador2"
    Me.MgSeparador2.Size = New System.Drawing.Size(397, 9)
    Me.MgSeparador2.TabIndex = 60
    '
    'lblCustom1
    '
    Me.lblCustom1.AutoSize = True
    Me.lblCustom1.BackColor = System.Drawing.Color.Transparent
    Me.lblCustom1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCustom1.Location = New System.Drawing.Point(23, 391)
    Me.lblCustom1.Name = "lblCustom1"
    Me.lblCustom1.Size = New System.Drawing.Size(160, 18)
    Me.lblCustom1.TabIndex = 59
    Me.lblCustom1.Text = "_intl_State_Custom1_"
    Me.lblCustom1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TBCustom1
    '
    Me.TBCustom1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TBCustom1.Enabled = False
    Me.TBCustom1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TBCustom1.Location = New System.Drawing.Point(227, 418)
    Me.TBCustom1.MaxLength = 150
    Me.TBCustom1.Multiline = True
    Me.TBCustom1.Name = "TBCustom1"
    Me.TBCustom1.Size = New System.Drawing.Size(225, 22)
    Me.TBCustom1.TabIndex = 58
    Me.TBCustom1.Text = ""
    '
    'fechaCustom1
    '
    Me.fechaCustom1.Enabled = False
    Me.fechaCustom1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.fechaCustom1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.fechaCustom1.Location = New System.Drawing.Point(102, 419)
    Me.fechaCustom1.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
    Me.fechaCustom1.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
    Me.fechaCustom1.Name = "fechaCustom1"
    Me.fechaCustom1.Size = New System.Drawing.Size(112, 21)
    Me.fechaCustom1.TabIndex = 56
    Me.fechaCustom1.Value = New Date(1800, 1, 1, 0, 0, 0, 0)
    '
    'CheckCustom1
    '
    Me.CheckCustom1.BackColor = System.Drawing.Color.Transparent
    Me.CheckCustom1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CheckCustom1.Location = New System.Drawing.Point(66, 417)
    Me.CheckCustom1.Name = "CheckCustom1"
    Me.CheckCustom1.Size = New System.Drawing.Size(22, 24)
    Me.CheckCustom1.TabIndex = 57
    '
    'MgSeparador6
    '
    Me.MgSeparador6.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
    Me.MgSeparador6.BackColor = System.Drawing.Color.Transparent
    Me.MgSeparador6.ColorDeshabilitado = System.Drawing.Color.Gainsboro
    Me.MgSeparador6.ColorSeparador = System.Drawing.Color.Peru
    Me.MgSeparador6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MgSeparador6.Location = New System.Drawing.Point(113, 450)
    Me.MgSeparador6.Name = "MgSeparador6"
    Me.MgSeparador6.Size = New System.Drawing.Size(397, 9)
    Me.MgSeparador6.TabIndex = 65
    '
    'lblCustom2
    '
    Me.lblCustom2.AutoSize = True
    Me.lblCustom2.BackColor = System.Drawing.Color.Transparent
    Me.lblCustom2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCustom2.Location = New System.Drawing.Point(23, 446)
    Me.lblCustom2.Name = "lblCustom2"
    Me.lblCustom2.Size = New System.Drawing.Size(160, 18)
    Me.lblCustom2.TabIndex = 64
    Me.lblCustom2.Text = "_intl_State_Custom2_"
    Me.lblCustom2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TBCustom2
    '
    Me.TBCustom2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TBCustom2.Enabled = False
    Me.TBCustom2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TBCustom2.Location = New System.Drawing.Point(227, 473)
    Me.TBCustom2.MaxLength = 150
    Me.TBCustom2.Multiline = True
    Me.TBCustom2.Name = "TBCustom2"
    Me.TBCustom2.Size = New System.Drawing.Size(225, 22)
    Me.TBCustom2.TabIndex = 63
    Me.TBCustom2.Text = ""
    '
    'fechaCustom2
    '
    Me.fechaCustom2.Enabled = False
    Me.fechaCustom2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.fechaCustom2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.fechaCustom2.Location = New System.Drawing.Point(102, 474)
    Me.fechaCustom2.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
    Me.fechaCustom2.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
    Me.fechaCustom2.Name = "fechaCustom2"
    Me.fechaCustom2.Size = New System.Drawing.Size(112, 21)
    Me.fechaCustom2.TabIndex = 61
    Me.fechaCustom2.Value = New Date(1800, 1, 1, 0, 0, 0, 0)
    '
    'CheckCustom2
    '
    Me.CheckCustom2.BackColor = System.Drawing.Color.Transparent
    Me.CheckCustom2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CheckCustom2.Location = New System.Drawing.Point(66, 472)
    Me.CheckCustom2.Name = "CheckCustom2"
    Me.CheckCustom2.Size = New System.Drawing.Size(22, 24)
    Me.CheckCustom2.TabIndex = 62
    '
    'btnSalir
    '
    Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
    Me.btnSalir.ColorBorde = System.Drawing.Color.Black
    Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Transparent
    Me.btnSalir.colorFinal = System.Drawing.Color.NavajoWhite
    Me.btnSalir.colorFinalDisabled = System.Drawing.Color.WhiteSmoke
    Me.btnSalir.colorFinalOver = System.Drawing.Color.Sienna
    Me.btnSalir.ColorInicial = System.Drawing.Color.Peru
    Me.btnSalir.colorInicialDisabled = System.Drawing.Color.SeaShell
    Me.btnSalir.colorInicialOver = System.Drawing.Color.Sienna
    Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
    Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnSalir.Location = New System.Drawing.Point(346, 20)
    Me.btnSalir.Name = "btnSalir"
    Me.btnSalir.Size = New System.Drawing.Size(105, 35)
    Me.btnSalir.TabIndex = 66
    Me.btnSalir.Text = "_intl_Salir_"
    '
    'btnAgregarPropietario
    '
    Me.btnAgregarPropietario.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
    Me.btnAgregarPropietario.ColorBorde = System.Drawing.Color.Black
    Me.btnAgregarPropietario.ColorBordeFocus = System.Drawing.Color.Transparent
    Me.btnAgregarPropietario.colorFinal = System.Drawing.Color.NavajoWhite
    Me.btnAgregarPropietario.colorFinalDisabled = System.Drawing.Color.WhiteSmoke
    Me.btnAgregarPropietario.colorFinalOver = System.Drawing.Color.Sienna
    Me.btnAgregarPropietario.ColorInicial = System.Drawing.Color.Peru
    Me.btnAgregarPropietario.colorInicialDisabled = System.Drawing.Color.SeaShell
    Me.btnAgregarPropietario.colorInicialOver = System.Drawing.Color.Sienna
    Me.btnAgregarPropietario.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnAgregarPropietario.DialogResult = System.Windows.Forms.DialogResult.None
    Me.btnAgregarPropietario.Enabled = False
    Me.btnAgregarPropietario.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnAgregarPropietario.ForeColor = System.Drawing.Color.White
    Me.btnAgregarPropietario.Location = New System.Drawing.Point(429, 182)
    Me.btnAgregarPropietario.Name = "btnAgregarPropietario"
    Me.btnAgregarPropietario.Size = New System.Drawing.Size(22, 22)
    Me.btnAgregarPropietario.TabIndex = 75
    Me.btnAgregarPropietario.Text = "+"
    '
    'ComboPropietario
    '
    Me.ComboPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.ComboPropietario.Enabled = False
    Me.ComboPropietario.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ComboPropietario.ForeColor = System.Drawing.Color.Black
    Me.ComboPropietario.Location = New System.Drawing.Point(227, 182)
    Me.ComboPropietario.Name = "ComboPropietario"
    Me.ComboPropietario.Size = New System.Drawing.Size(198, 22)
    Me.ComboPropietario.Sorted = True
    Me.ComboPropietario.TabIndex = 73
    '
    'lblNuevoProp
    '
    Me.lblNuevoProp.BackColor = System.Drawing.Color.Transparent
    Me.lblNuevoProp.Enabled = False
    Me.lblNuevoProp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblNuevoProp.ForeColor = System.Drawing.Color.Black
    Me.lblNuevoProp.Location = New System.Drawing.Point(19, 186)
    Me.lblNuevoProp.Name = "lblNuevoProp"
    Me.lblNuevoProp.Size = New System.Drawing.Size(195, 16)
    Me.lblNuevoProp.TabIndex = 74
    Me.lblNuevoProp.Text = "_intl_L_NuevoPropietario_"
    Me.lblNuevoProp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'pbVendido
    '
    Me.pbVendido.BackColor = System.Drawing.Color.Transparent
    Me.pbVendido.Location = New System.Drawing.Point(20, 147)
    Me.pbVendido.Name = "pbVendido"
    Me.pbVendido.Size = New System.Drawing.Size(30, 30)
    Me.pbVendido.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbVendido.TabIndex = 72
    Me.pbVendido.TabStop = False
    '
    'MgSeparador4
    '
    Me.MgSeparador4.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
    Me.MgSeparador4.BackColor = System.Drawing.Color.Transparent
    Me.MgSeparador4.ColorDeshabilitado = System.Drawing.Color.Gainsboro
    Me.MgSeparador4.ColorSeparador = System.Drawing.Color.Peru
    Me.MgSeparador4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MgSeparador4.Location = New System.Drawing.Point(113, 128)
    Me.MgSeparador4.Name = "MgSeparador4"
    Me.MgSeparador4.Size = New System.Drawing.Size(399, 9)
    Me.MgSeparador4.TabIndex = 71
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.BackColor = System.Drawing.Color.Transparent
    Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.Location = New System.Drawing.Point(23, 124)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(156, 18)
    Me.Label6.TabIndex = 70
    Me.Label6.Text = "_intl_State_Vendido_"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TBVendido
    '
    Me.TBVendido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TBVendido.Enabled = False
    Me.TBVendido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TBVendido.Location = New System.Drawing.Point(227, 152)
    Me.TBVendido.MaxLength = 150
    Me.TBVendido.Name = "TBVendido"
    Me.TBVendido.Size = New System.Drawing.Size(225, 21)
    Me.TBVendido.TabIndex = 69
    Me.TBVendido.Text = ""
    '
    'CheckVendido
    '
    Me.CheckVendido.BackColor = System.Drawing.Color.Transparent
    Me.CheckVendido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CheckVendido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CheckVendido.Location = New System.Drawing.Point(66, 150)
    Me.CheckVendido.Name = "CheckVendido"
    Me.CheckVendido.Size = New System.Drawing.Size(22, 24)
    Me.CheckVendido.TabIndex = 68
    '
    'fechaVendido
    '
    Me.fechaVendido.CalendarFont = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
    Me.fechaVendido.Enabled = False
    Me.fechaVendido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.fechaVendido.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.fechaVendido.Location = New System.Drawing.Point(102, 152)
    Me.fechaVendido.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
    Me.fechaVendido.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
    Me.fechaVendido.Name = "fechaVendido"
    Me.fechaVendido.Size = New System.Drawing.Size(112, 21)
    Me.fechaVendido.TabIndex = 67
    Me.fechaVendido.Value = New Date(1800, 1, 1, 0, 0, 0, 0)
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.Transparent
    Me.Panel1.Controls.Add(Me.lnkCancelarTodos)
    Me.Panel1.Controls.Add(Me.pbEstado)
    Me.Panel1.Controls.Add(Me.MgSeparador5)
    Me.Panel1.Controls.Add(Me.btnGuardarEstado)
    Me.Panel1.Controls.Add(Me.btnSalir)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Panel1.Location = New System.Drawing.Point(0, 502)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(481, 60)
    Me.Panel1.TabIndex = 76
    '
    'pbEstado
    '
    Me.pbEstado.Image = CType(resources.GetObject("pbEstado.Image"), System.Drawing.Image)
    Me.pbEstado.Location = New System.Drawing.Point(14, 1)
    Me.pbEstado.Name = "pbEstado"
    Me.pbEstado.Size = New System.Drawing.Size(51, 50)
    Me.pbEstado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbEstado.TabIndex = 67
    Me.pbEstado.TabStop = False
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(23, 73)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(142, 18)
    Me.Label2.TabIndex = 77
    Me.Label2.Text = "_intl_State_Activo_"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'MgSeparador7
    '
    Me.MgSeparador7.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
    Me.MgSeparador7.BackColor = System.Drawing.Color.Transparent
    Me.MgSeparador7.ColorDeshabilitado = System.Drawing.Color.Gainsboro
    Me.MgSeparador7.ColorSeparador = System.Drawing.Color.Peru
    Me.MgSeparador7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MgSeparador7.Location = New System.Drawing.Point(113, 77)
    Me.MgSeparador7.Name = "MgSeparador7"
    Me.MgSeparador7.Size = New System.Drawing.Size(399, 9)
    Me.MgSeparador7.TabIndex = 78
    '
    'CheckActivo
    '
    Me.CheckActivo.BackColor = System.Drawing.Color.Transparent
    Me.CheckActivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CheckActivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CheckActivo.Location = New System.Drawing.Point(66, 95)
    Me.CheckActivo.Name = "CheckActivo"
    Me.CheckActivo.Size = New System.Drawing.Size(22, 24)
    Me.CheckActivo.TabIndex = 79
    '
    'Label4
    '
    Me.Label4.BackColor = System.Drawing.Color.Transparent
    Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.Location = New System.Drawing.Point(104, 93)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(329, 28)
    Me.Label4.TabIndex = 80
    Me.Label4.Text = "Para identificar los caballos con los que se trabaja normalmente de los que están " & _
        "como referencia."
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'pbAyuda
    '
    Me.pbAyuda.BackColor = System.Drawing.Color.Transparent
    Me.pbAyuda.Location = New System.Drawing.Point(448, 92)
    Me.pbAyuda.Name = "pbAyuda"
    Me.pbAyuda.Size = New System.Drawing.Size(30, 30)
    Me.pbAyuda.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pbAyuda.TabIndex = 81
    Me.pbAyuda.TabStop = False
    '
    'UcHorseName1
    '
    Me.UcHorseName1.BackColor = System.Drawing.Color.Transparent
    Me.UcHorseName1.Caballo = Nothing
    Me.UcHorseName1.Dock = System.Windows.Forms.DockStyle.Top
    Me.UcHorseName1.DockPadding.Left = 5
    Me.UcHorseName1.DockPadding.Right = 5
    Me.UcHorseName1.DockPadding.Top = 5
    Me.UcHorseName1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UcHorseName1.Location = New System.Drawing.Point(0, 0)
    Me.UcHorseName1.Name = "UcHorseName1"
    Me.UcHorseName1.Size = New System.Drawing.Size(481, 61)
    Me.UcHorseName1.TabIndex = 82
    '
    'lnkCancelarTodos
    '
    Me.lnkCancelarTodos.BackColor = System.Drawing.Color.Transparent
    Me.lnkCancelarTodos.Location = New System.Drawing.Point(73, 39)
    Me.lnkCancelarTodos.Name = "lnkCancelarTodos"
    Me.lnkCancelarTodos.Size = New System.Drawing.Size(149, 16)
    Me.lnkCancelarTodos.TabIndex = 92
    Me.lnkCancelarTodos.TabStop = True
    Me.lnkCancelarTodos.Text = "_intl_Multiple_CancelarTodos..._"
    Me.lnkCancelarTodos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'frmEstadoActual
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
    Me.BackColor = System.Drawing.Color.LightGray
    Me.ClientSize = New System.Drawing.Size(481, 562)
    Me.Controls.Add(Me.UcHorseName1)
    Me.Controls.Add(Me.pbAyuda)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.CheckActivo)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.MgSeparador7)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.lblCastrado)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.lblCustom2)
    Me.Controls.Add(Me.lblCustom1)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.btnAgregarPropietario)
    Me.Controls.Add(Me.ComboPropietario)
    Me.Controls.Add(Me.lblNuevoProp)
    Me.Controls.Add(Me.pbVendido)
    Me.Controls.Add(Me.MgSeparador4)
    Me.Controls.Add(Me.TBVendido)
    Me.Controls.Add(Me.CheckVendido)
    Me.Controls.Add(Me.fechaVendido)
    Me.Controls.Add(Me.MgSeparador6)
    Me.Controls.Add(Me.TBCustom2)
    Me.Controls.Add(Me.fechaCustom2)
    Me.Controls.Add(Me.CheckCustom2)
    Me.Controls.Add(Me.MgSeparador2)
    Me.Controls.Add(Me.TBCustom1)
    Me.Controls.Add(Me.fechaCustom1)
    Me.Controls.Add(Me.CheckCustom1)
    Me.Controls.Add(Me.pbCastrado)
    Me.Controls.Add(Me.pbMuerto)
    Me.Controls.Add(Me.MgSeparador3)
    Me.Controls.Add(Me.SepCastrado)
    Me.Controls.Add(Me.MgSeparador1)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.CheckDomado)
    Me.Controls.Add(Me.TBDomador)
    Me.Controls.Add(Me.TBCastrado)
    Me.Controls.Add(Me.TBMuerto)
    Me.Controls.Add(Me.CheckCastrado)
    Me.Controls.Add(Me.lblComCastrado)
    Me.Controls.Add(Me.fechaMuerto)
    Me.Controls.Add(Me.CheckMuerto)
    Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Name = "frmEstadoActual"
    Me.Opacity = 1
    Me.Text = "_intl_State_TituloEstadoActualdelcaballo_"
    Me.Panel1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

#End Region

End Class
