Partial Class frmAgregarModificarEntradaListaEspera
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
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents ntxtPrecioOfrecido As CommonUI.NumericTextControl
    Friend WithEvents cbTipoServicio As System.Windows.Forms.ComboBox
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbPendiente As System.Windows.Forms.RadioButton
    Friend WithEvents rbListo As System.Windows.Forms.RadioButton
    Friend WithEvents lblSimbolo As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCliente = New System.Windows.Forms.TextBox
        Me.ntxtPrecioOfrecido = New CommonUI.NumericTextControl
        Me.cbTipoServicio = New System.Windows.Forms.ComboBox
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Label2 = New System.Windows.Forms.Label
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.btnAceptar = New CommonUI.MGButton
        Me.btnCancelar = New CommonUI.MGButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbListo = New System.Windows.Forms.RadioButton
        Me.rbPendiente = New System.Windows.Forms.RadioButton
        Me.lblSimbolo = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 14)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "_intl_Rep_Fecha:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 14)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "_intl_Rep_Cliente:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(144, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 14)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "_intl_Rep_TipoDeServicio:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(327, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 14)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "_intl_Rep_PrecioOfrecido:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCliente
        '
        Me.txtCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCliente.Location = New System.Drawing.Point(16, 90)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(427, 21)
        Me.txtCliente.TabIndex = 3
        Me.txtCliente.Text = ""
        '
        'ntxtPrecioOfrecido
        '
        Me.ntxtPrecioOfrecido.GotFoucsColor = System.Drawing.Color.Ivory
        Me.ntxtPrecioOfrecido.Location = New System.Drawing.Point(327, 44)
        Me.ntxtPrecioOfrecido.LostFoucsColor = System.Drawing.Color.Empty
        Me.ntxtPrecioOfrecido.Max = CType(1000000000, Long)
        Me.ntxtPrecioOfrecido.MaxLength = CType(10, Long)
        Me.ntxtPrecioOfrecido.Min = CType(0, Long)
        Me.ntxtPrecioOfrecido.Name = "ntxtPrecioOfrecido"
        Me.ntxtPrecioOfrecido.Size = New System.Drawing.Size(113, 20)
        Me.ntxtPrecioOfrecido.TabIndex = 2
        Me.ntxtPrecioOfrecido.Value = 0
        '
        'cbTipoServicio
        '
        Me.cbTipoServicio.Location = New System.Drawing.Point(144, 44)
        Me.cbTipoServicio.Name = "cbTipoServicio"
        Me.cbTipoServicio.Size = New System.Drawing.Size(176, 21)
        Me.cbTipoServicio.TabIndex = 1
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFecha.Location = New System.Drawing.Point(16, 44)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(121, 21)
        Me.dtpFecha.TabIndex = 0
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(105, 11)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(395, 7)
        Me.MgSeparador1.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(536, 15)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "_intl_Rep_Detalle_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(107, 153)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(395, 7)
        Me.MgSeparador2.TabIndex = 24
        '
        'btnAceptar
        '
        Me.btnAceptar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnAceptar.Location = New System.Drawing.Point(232, 165)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(109, 32)
        Me.btnAceptar.TabIndex = 4
        Me.btnAceptar.Text = "_intl_OK_"
        '
        'btnCancelar
        '
        Me.btnCancelar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnCancelar.Location = New System.Drawing.Point(350, 165)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(109, 32)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "_intl_tr_Btn_Cancelar_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(-27, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 14)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "_intl_Rep_Estado:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.rbListo)
        Me.Panel1.Controls.Add(Me.rbPendiente)
        Me.Panel1.Location = New System.Drawing.Point(129, 116)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(320, 30)
        Me.Panel1.TabIndex = 28
        '
        'rbListo
        '
        Me.rbListo.Location = New System.Drawing.Point(134, 3)
        Me.rbListo.Name = "rbListo"
        Me.rbListo.Size = New System.Drawing.Size(148, 24)
        Me.rbListo.TabIndex = 1
        Me.rbListo.Text = "_intl_Rep_Listo_"
        '
        'rbPendiente
        '
        Me.rbPendiente.Checked = True
        Me.rbPendiente.Location = New System.Drawing.Point(9, 3)
        Me.rbPendiente.Name = "rbPendiente"
        Me.rbPendiente.Size = New System.Drawing.Size(150, 24)
        Me.rbPendiente.TabIndex = 0
        Me.rbPendiente.TabStop = True
        Me.rbPendiente.Text = "_intl_Rep_Pendiente_"
        '
        'lblSimbolo
        '
        Me.lblSimbolo.BackColor = System.Drawing.Color.Transparent
        Me.lblSimbolo.Location = New System.Drawing.Point(442, 45)
        Me.lblSimbolo.Name = "lblSimbolo"
        Me.lblSimbolo.Size = New System.Drawing.Size(30, 20)
        Me.lblSimbolo.TabIndex = 29
        Me.lblSimbolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAgregarModificarEntradaListaEspera
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(480, 203)
        Me.Controls.Add(Me.lblSimbolo)
        Me.Controls.Add(Me.txtCliente)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ntxtPrecioOfrecido)
        Me.Controls.Add(Me.cbTipoServicio)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAgregarModificarEntradaListaEspera"
        Me.Opacity = 1
        Me.Text = "_intl_REP_TituloAgregarModificarLista_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
