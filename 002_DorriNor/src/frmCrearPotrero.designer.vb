Partial Class frmCrearPotrero
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pboxPastura As System.Windows.Forms.PictureBox
    Friend WithEvents rbPasturaBajo As System.Windows.Forms.RadioButton
    Friend WithEvents rbPasturaMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbPasturaAlto As System.Windows.Forms.RadioButton
    Friend WithEvents pboxAgua As System.Windows.Forms.PictureBox
    Friend WithEvents rbAguaBajo As System.Windows.Forms.RadioButton
    Friend WithEvents rbAguaMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbAguaAlto As System.Windows.Forms.RadioButton
    Friend WithEvents pboxSombra As System.Windows.Forms.PictureBox
    Friend WithEvents rbSombraBajo As System.Windows.Forms.RadioButton
    Friend WithEvents rbSombraMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbSombraAlto As System.Windows.Forms.RadioButton
    Friend WithEvents txtTopografia As System.Windows.Forms.TextBox
    Friend WithEvents numTxtSuperficie As CommonUI.NumericTextControl
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPastura As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pboxPastura = New System.Windows.Forms.PictureBox
        Me.rbPasturaBajo = New System.Windows.Forms.RadioButton
        Me.rbPasturaMedio = New System.Windows.Forms.RadioButton
        Me.rbPasturaAlto = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pboxAgua = New System.Windows.Forms.PictureBox
        Me.rbAguaBajo = New System.Windows.Forms.RadioButton
        Me.rbAguaMedio = New System.Windows.Forms.RadioButton
        Me.rbAguaAlto = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pboxSombra = New System.Windows.Forms.PictureBox
        Me.rbSombraBajo = New System.Windows.Forms.RadioButton
        Me.rbSombraMedio = New System.Windows.Forms.RadioButton
        Me.rbSombraAlto = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtTopografia = New System.Windows.Forms.TextBox
        Me.numTxtSuperficie = New CommonUI.NumericTextControl
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.btnSalir = New CommonUI.MGButton
        Me.btnAceptar = New CommonUI.MGButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPastura = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtNombre
        '
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNombre.Location = New System.Drawing.Point(140, 31)
        Me.txtNombre.MaxLength = 255
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(261, 21)
        Me.txtNombre.TabIndex = 0
        Me.txtNombre.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-1, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_L_Nombre_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.pboxPastura)
        Me.Panel1.Controls.Add(Me.rbPasturaBajo)
        Me.Panel1.Controls.Add(Me.rbPasturaMedio)
        Me.Panel1.Controls.Add(Me.rbPasturaAlto)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(-49, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 28)
        Me.Panel1.TabIndex = 14
        '
        'pboxPastura
        '
        Me.pboxPastura.Dock = System.Windows.Forms.DockStyle.Right
        Me.pboxPastura.Location = New System.Drawing.Point(380, 0)
        Me.pboxPastura.Name = "pboxPastura"
        Me.pboxPastura.Size = New System.Drawing.Size(28, 28)
        Me.pboxPastura.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxPastura.TabIndex = 12
        Me.pboxPastura.TabStop = False
        '
        'rbPasturaBajo
        '
        Me.rbPasturaBajo.Checked = True
        Me.rbPasturaBajo.Location = New System.Drawing.Point(308, 5)
        Me.rbPasturaBajo.Name = "rbPasturaBajo"
        Me.rbPasturaBajo.Size = New System.Drawing.Size(58, 22)
        Me.rbPasturaBajo.TabIndex = 2
        Me.rbPasturaBajo.TabStop = True
        Me.rbPasturaBajo.Text = "_intl_pot_Bajo_"
        '
        'rbPasturaMedio
        '
        Me.rbPasturaMedio.Location = New System.Drawing.Point(245, 5)
        Me.rbPasturaMedio.Name = "rbPasturaMedio"
        Me.rbPasturaMedio.Size = New System.Drawing.Size(58, 22)
        Me.rbPasturaMedio.TabIndex = 1
        Me.rbPasturaMedio.Text = "_intl_pot_Medio_"
        '
        'rbPasturaAlto
        '
        Me.rbPasturaAlto.Location = New System.Drawing.Point(190, 5)
        Me.rbPasturaAlto.Name = "rbPasturaAlto"
        Me.rbPasturaAlto.Size = New System.Drawing.Size(50, 22)
        Me.rbPasturaAlto.TabIndex = 0
        Me.rbPasturaAlto.Text = "_intl_pot_Alto_"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(37, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(147, 21)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "_intl_pot_NivelDePastura:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.pboxAgua)
        Me.Panel2.Controls.Add(Me.rbAguaBajo)
        Me.Panel2.Controls.Add(Me.rbAguaMedio)
        Me.Panel2.Controls.Add(Me.rbAguaAlto)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(-49, 94)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(408, 28)
        Me.Panel2.TabIndex = 15
        '
        'pboxAgua
        '
        Me.pboxAgua.Dock = System.Windows.Forms.DockStyle.Right
        Me.pboxAgua.Location = New System.Drawing.Point(380, 0)
        Me.pboxAgua.Name = "pboxAgua"
        Me.pboxAgua.Size = New System.Drawing.Size(28, 28)
        Me.pboxAgua.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxAgua.TabIndex = 13
        Me.pboxAgua.TabStop = False
        '
        'rbAguaBajo
        '
        Me.rbAguaBajo.Checked = True
        Me.rbAguaBajo.Location = New System.Drawing.Point(308, 3)
        Me.rbAguaBajo.Name = "rbAguaBajo"
        Me.rbAguaBajo.Size = New System.Drawing.Size(58, 22)
        Me.rbAguaBajo.TabIndex = 2
        Me.rbAguaBajo.TabStop = True
        Me.rbAguaBajo.Text = "_intl_pot_Bajo_"
        '
        'rbAguaMedio
        '
        Me.rbAguaMedio.Location = New System.Drawing.Point(245, 3)
        Me.rbAguaMedio.Name = "rbAguaMedio"
        Me.rbAguaMedio.Size = New System.Drawing.Size(58, 22)
        Me.rbAguaMedio.TabIndex = 1
        Me.rbAguaMedio.Text = "_intl_pot_Medio_"
        '
        'rbAguaAlto
        '
        Me.rbAguaAlto.Location = New System.Drawing.Point(190, 3)
        Me.rbAguaAlto.Name = "rbAguaAlto"
        Me.rbAguaAlto.Size = New System.Drawing.Size(50, 22)
        Me.rbAguaAlto.TabIndex = 0
        Me.rbAguaAlto.Text = "_intl_pot_Alto_"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(37, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(147, 21)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "_intl_pot_NivelDeAgua:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.pboxSombra)
        Me.Panel3.Controls.Add(Me.rbSombraBajo)
        Me.Panel3.Controls.Add(Me.rbSombraMedio)
        Me.Panel3.Controls.Add(Me.rbSombraAlto)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Location = New System.Drawing.Point(-49, 126)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(408, 28)
        Me.Panel3.TabIndex = 16
        '
        'pboxSombra
        '
        Me.pboxSombra.Dock = System.Windows.Forms.DockStyle.Right
        Me.pboxSombra.Location = New System.Drawing.Point(380, 0)
        Me.pboxSombra.Name = "pboxSombra"
        Me.pboxSombra.Size = New System.Drawing.Size(28, 28)
        Me.pboxSombra.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxSombra.TabIndex = 13
        Me.pboxSombra.TabStop = False
        '
        'rbSombraBajo
        '
        Me.rbSombraBajo.Checked = True
        Me.rbSombraBajo.Location = New System.Drawing.Point(308, 5)
        Me.rbSombraBajo.Name = "rbSombraBajo"
        Me.rbSombraBajo.Size = New System.Drawing.Size(58, 22)
        Me.rbSombraBajo.TabIndex = 2
        Me.rbSombraBajo.TabStop = True
        Me.rbSombraBajo.Text = "_intl_pot_Bajo_"
        '
        'rbSombraMedio
        '
        Me.rbSombraMedio.Location = New System.Drawing.Point(245, 5)
        Me.rbSombraMedio.Name = "rbSombraMedio"
        Me.rbSombraMedio.Size = New System.Drawing.Size(58, 22)
        Me.rbSombraMedio.TabIndex = 1
        Me.rbSombraMedio.Text = "_intl_pot_Medio_"
        '
        'rbSombraAlto
        '
        Me.rbSombraAlto.Location = New System.Drawing.Point(190, 5)
        Me.rbSombraAlto.Name = "rbSombraAlto"
        Me.rbSombraAlto.Size = New System.Drawing.Size(50, 22)
        Me.rbSombraAlto.TabIndex = 0
        Me.rbSombraAlto.Text = "_intl_pot_Alto_"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(37, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(147, 21)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "_intl_pot_NivelDeSombra:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-26, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 21)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "_intl_pot_Superficie:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(241, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 21)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Hás."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(-31, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(166, 21)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "_intl_pot_Topografía:_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTopografia
        '
        Me.txtTopografia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTopografia.Location = New System.Drawing.Point(141, 184)
        Me.txtTopografia.MaxLength = 255
        Me.txtTopografia.Name = "txtTopografia"
        Me.txtTopografia.Size = New System.Drawing.Size(261, 21)
        Me.txtTopografia.TabIndex = 2
        Me.txtTopografia.Text = ""
        '
        'numTxtSuperficie
        '
        Me.numTxtSuperficie.AllowDecimal = True
        Me.numTxtSuperficie.GotFoucsColor = System.Drawing.Color.Ivory
        Me.numTxtSuperficie.Location = New System.Drawing.Point(141, 160)
        Me.numTxtSuperficie.LostFoucsColor = System.Drawing.Color.Empty
        Me.numTxtSuperficie.Max = CType(1000000000, Long)
        Me.numTxtSuperficie.MaxLength = CType(10, Long)
        Me.numTxtSuperficie.Min = CType(0, Long)
        Me.numTxtSuperficie.Name = "numTxtSuperficie"
        Me.numTxtSuperficie.Size = New System.Drawing.Size(100, 20)
        Me.numTxtSuperficie.TabIndex = 1
        Me.numTxtSuperficie.Value = 0
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Vertical
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(94, 318)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(329, 6)
        Me.MgSeparador1.TabIndex = 23
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Vertical
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(123, 10)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(300, 6)
        Me.MgSeparador2.TabIndex = 24
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.btnSalir.Location = New System.Drawing.Point(312, 332)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(100, 34)
        Me.btnSalir.TabIndex = 4
        Me.btnSalir.Text = "_intl_pot_Volver_"
        '
        'btnAceptar
        '
        Me.btnAceptar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.btnAceptar.Location = New System.Drawing.Point(207, 332)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(100, 34)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "_intl_Aceptar_"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 21)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "_intl_pot_DatosDelPotrero_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(-31, 211)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(166, 21)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "_intl_pot_Pastura:_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPastura
        '
        Me.txtPastura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPastura.Location = New System.Drawing.Point(141, 211)
        Me.txtPastura.MaxLength = 255
        Me.txtPastura.Multiline = True
        Me.txtPastura.Name = "txtPastura"
        Me.txtPastura.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPastura.Size = New System.Drawing.Size(261, 45)
        Me.txtPastura.TabIndex = 28
        Me.txtPastura.Text = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(-31, 260)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(166, 21)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "_intl_pot_Observaciones:_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObservaciones.Location = New System.Drawing.Point(141, 260)
        Me.txtObservaciones.MaxLength = 255
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(261, 45)
        Me.txtObservaciones.TabIndex = 30
        Me.txtObservaciones.Text = ""
        '
        'frmCrearPotrero
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(423, 372)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtPastura)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.numTxtSuperficie)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtTopografia)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNombre)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCrearPotrero"
        Me.Opacity = 1
        Me.Text = "_intl_pot_TituloCreacionPotreros_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
