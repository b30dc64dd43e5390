<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModificarPajilla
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbImagen = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpFechaEnvio = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDestinatario = New System.Windows.Forms.TextBox
        Me.ntxtPrecio = New CommonUI.NumericTextControl
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbDescartada = New System.Windows.Forms.RadioButton
        Me.rbEnviada = New System.Windows.Forms.RadioButton
        Me.rbDisponible = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnCancelar = New CommonUI.MGButton
        Me.btnAceptar = New CommonUI.MGButton
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbImagen
        '
        Me.pbImagen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbImagen.BackColor = System.Drawing.Color.Transparent
        Me.pbImagen.Location = New System.Drawing.Point(8, 238)
        Me.pbImagen.Name = "pbImagen"
        Me.pbImagen.Size = New System.Drawing.Size(42, 42)
        Me.pbImagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbImagen.TabIndex = 0
        Me.pbImagen.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(-35, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_REP_FechaDeEnvío:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFechaEnvio
        '
        Me.dtpFechaEnvio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaEnvio.Location = New System.Drawing.Point(122, 21)
        Me.dtpFechaEnvio.Name = "dtpFechaEnvio"
        Me.dtpFechaEnvio.Size = New System.Drawing.Size(98, 21)
        Me.dtpFechaEnvio.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(-33, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "_intl_REP_Destinatario:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(-33, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "_intl_REP_Precio:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDestinatario
        '
        Me.txtDestinatario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDestinatario.Location = New System.Drawing.Point(122, 48)
        Me.txtDestinatario.MaxLength = 50
        Me.txtDestinatario.Name = "txtDestinatario"
        Me.txtDestinatario.Size = New System.Drawing.Size(212, 21)
        Me.txtDestinatario.TabIndex = 1
        Me.txtDestinatario.Text = ""
        '
        'ntxtPrecio
        '
        Me.ntxtPrecio.AllowDecimal = True
        Me.ntxtPrecio.GotFoucsColor = System.Drawing.Color.Ivory
        Me.ntxtPrecio.Location = New System.Drawing.Point(122, 75)
        Me.ntxtPrecio.LostFoucsColor = System.Drawing.Color.Empty
        Me.ntxtPrecio.Max = CType(1000000000, Long)
        Me.ntxtPrecio.MaxLength = CType(10, Long)
        Me.ntxtPrecio.Min = CType(0, Long)
        Me.ntxtPrecio.Name = "ntxtPrecio"
        Me.ntxtPrecio.Size = New System.Drawing.Size(107, 20)
        Me.ntxtPrecio.TabIndex = 2
        Me.ntxtPrecio.Value = 0.0R
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObservaciones.Location = New System.Drawing.Point(123, 169)
        Me.txtObservaciones.MaxLength = 150
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(209, 50)
        Me.txtObservaciones.TabIndex = 3
        Me.txtObservaciones.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(-107, 169)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(226, 33)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "_intl_REP_Observaciones:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.rbDescartada)
        Me.Panel1.Controls.Add(Me.rbEnviada)
        Me.Panel1.Controls.Add(Me.rbDisponible)
        Me.Panel1.Location = New System.Drawing.Point(124, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(209, 64)
        Me.Panel1.TabIndex = 10
        '
        'rbDescartada
        '
        Me.rbDescartada.Location = New System.Drawing.Point(6, 44)
        Me.rbDescartada.Name = "rbDescartada"
        Me.rbDescartada.Size = New System.Drawing.Size(182, 15)
        Me.rbDescartada.TabIndex = 2
        Me.rbDescartada.Text = "_intl_REP_Descartada_"
        '
        'rbEnviada
        '
        Me.rbEnviada.Location = New System.Drawing.Point(6, 24)
        Me.rbEnviada.Name = "rbEnviada"
        Me.rbEnviada.Size = New System.Drawing.Size(182, 15)
        Me.rbEnviada.TabIndex = 1
        Me.rbEnviada.Text = "_intl_REP_Enviada_"
        '
        'rbDisponible
        '
        Me.rbDisponible.Checked = True
        Me.rbDisponible.Location = New System.Drawing.Point(6, 3)
        Me.rbDisponible.Name = "rbDisponible"
        Me.rbDisponible.Size = New System.Drawing.Size(182, 15)
        Me.rbDisponible.TabIndex = 0
        Me.rbDisponible.TabStop = True
        Me.rbDisponible.Text = "_intl_REP_Disponible_"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(-37, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 18)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "_intl_REP_Estado:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(73, 231)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(333, 8)
        Me.MgSeparador1.TabIndex = 12
        '
        'btnCancelar
        '
        Me.btnCancelar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancelar.ColorBorde = System.Drawing.Color.Black
        Me.btnCancelar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCancelar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCancelar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCancelar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCancelar.ColorInicial = System.Drawing.Color.Peru
        Me.btnCancelar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCancelar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Location = New System.Drawing.Point(234, 245)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 32)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "_intl_tr_Btn_Cancelar_"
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
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(120, 245)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(100, 32)
        Me.btnAceptar.TabIndex = 4
        Me.btnAceptar.Text = "_intl_Aceptar_"
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox1.Location = New System.Drawing.Point(231, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(113, 24)
        Me.CheckBox1.TabIndex = 15
        Me.CheckBox1.Text = "_intl_ADDH_SinFecha_"
        '
        'frmModificarPajilla
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(346, 284)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.ntxtPrecio)
        Me.Controls.Add(Me.txtDestinatario)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpFechaEnvio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbImagen)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmModificarPajilla"
        Me.Opacity = 1.0R
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpFechaEnvio As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDestinatario As System.Windows.Forms.TextBox
    Friend WithEvents ntxtPrecio As CommonUI.NumericTextControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rbDisponible As System.Windows.Forms.RadioButton
    Friend WithEvents rbEnviada As System.Windows.Forms.RadioButton
    Friend WithEvents rbDescartada As System.Windows.Forms.RadioButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents pbImagen As System.Windows.Forms.PictureBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents btnAceptar As CommonUI.MGButton
End Class
