<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgregarModificarHerrado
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtHerrero As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MgRoundPanel1 As CommonUI.MGRoundPanel
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
    Friend WithEvents checkHerrajeEsp As System.Windows.Forms.CheckBox
    Friend WithEvents CheckProximaFecha As System.Windows.Forms.CheckBox
    Friend WithEvents dtpProximaFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckAnteriores As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPosteriores As System.Windows.Forms.CheckBox
    Friend WithEvents CheckCorreccion As System.Windows.Forms.CheckBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents txtHerrajeEsp As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents pbHerrajes As System.Windows.Forms.PictureBox
    Friend WithEvents UcHorseName1 As DorriNor.ucHorseName
    Friend WithEvents lnkCancelarTodos As System.Windows.Forms.LinkLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker
        Me.CheckAnteriores = New System.Windows.Forms.CheckBox
        Me.CheckPosteriores = New System.Windows.Forms.CheckBox
        Me.CheckCorreccion = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.checkHerrajeEsp = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtHerrero = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.CheckProximaFecha = New System.Windows.Forms.CheckBox
        Me.dtpProximaFecha = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.MgRoundPanel1 = New CommonUI.MGRoundPanel
        Me.txtHerrajeEsp = New System.Windows.Forms.TextBox
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnCancelar = New CommonUI.MGButton
        Me.btnAceptar = New CommonUI.MGButton
        Me.MgSeparador3 = New CommonUI.MGSeparador
        Me.pbHerrajes = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.UcHorseName1 = New DorriNor.ucHorseName
        Me.lnkCancelarTodos = New System.Windows.Forms.LinkLabel
        Me.MgRoundPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtpFecha
        '
        Me.dtpFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFecha.Location = New System.Drawing.Point(115, 77)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(98, 21)
        Me.dtpFecha.TabIndex = 0
        '
        'CheckAnteriores
        '
        Me.CheckAnteriores.BackColor = System.Drawing.Color.Transparent
        Me.CheckAnteriores.Location = New System.Drawing.Point(55, 30)
        Me.CheckAnteriores.Name = "CheckAnteriores"
        Me.CheckAnteriores.Size = New System.Drawing.Size(104, 18)
        Me.CheckAnteriores.TabIndex = 1
        Me.CheckAnteriores.Text = "_intl_H_Anteriores_"
        '
        'CheckPosteriores
        '
        Me.CheckPosteriores.BackColor = System.Drawing.Color.Transparent
        Me.CheckPosteriores.Location = New System.Drawing.Point(166, 30)
        Me.CheckPosteriores.Name = "CheckPosteriores"
        Me.CheckPosteriores.Size = New System.Drawing.Size(124, 18)
        Me.CheckPosteriores.TabIndex = 2
        Me.CheckPosteriores.Text = "_intl_H_Posteriores_"
        '
        'CheckCorreccion
        '
        Me.CheckCorreccion.BackColor = System.Drawing.Color.Transparent
        Me.CheckCorreccion.Location = New System.Drawing.Point(55, 82)
        Me.CheckCorreccion.Name = "CheckCorreccion"
        Me.CheckCorreccion.Size = New System.Drawing.Size(221, 20)
        Me.CheckCorreccion.TabIndex = 4
        Me.CheckCorreccion.Text = "_intl_H_CorrecciónDeAplomos_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "_intl_H_Herraje_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'checkHerrajeEsp
        '
        Me.checkHerrajeEsp.BackColor = System.Drawing.Color.Transparent
        Me.checkHerrajeEsp.Location = New System.Drawing.Point(55, 105)
        Me.checkHerrajeEsp.Name = "checkHerrajeEsp"
        Me.checkHerrajeEsp.Size = New System.Drawing.Size(213, 18)
        Me.checkHerrajeEsp.TabIndex = 5
        Me.checkHerrajeEsp.Text = "_intl_H_HerrajeEspecial_"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "_intl_H_Otros_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHerrero
        '
        Me.txtHerrero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtHerrero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHerrero.Location = New System.Drawing.Point(113, 312)
        Me.txtHerrero.MaxLength = 100
        Me.txtHerrero.Name = "txtHerrero"
        Me.txtHerrero.Size = New System.Drawing.Size(299, 21)
        Me.txtHerrero.TabIndex = 1
        Me.txtHerrero.Text = ""
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(5, 315)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "_intl_H_Herrador:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(5, 341)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 18)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "_intl_H_Observaciones:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObservaciones.Location = New System.Drawing.Point(113, 337)
        Me.txtObservaciones.MaxLength = 255
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(299, 55)
        Me.txtObservaciones.TabIndex = 2
        Me.txtObservaciones.Text = ""
        '
        'CheckProximaFecha
        '
        Me.CheckProximaFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckProximaFecha.BackColor = System.Drawing.Color.Transparent
        Me.CheckProximaFecha.Location = New System.Drawing.Point(115, 399)
        Me.CheckProximaFecha.Name = "CheckProximaFecha"
        Me.CheckProximaFecha.Size = New System.Drawing.Size(184, 17)
        Me.CheckProximaFecha.TabIndex = 3
        Me.CheckProximaFecha.Text = "_intl_H_PróximaFecha_"
        '
        'dtpProximaFecha
        '
        Me.dtpProximaFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpProximaFecha.Enabled = False
        Me.dtpProximaFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpProximaFecha.Location = New System.Drawing.Point(151, 422)
        Me.dtpProximaFecha.Name = "dtpProximaFecha"
        Me.dtpProximaFecha.Size = New System.Drawing.Size(114, 21)
        Me.dtpProximaFecha.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "_intl_H_Fecha:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MgRoundPanel1
        '
        Me.MgRoundPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgRoundPanel1.BackColor = System.Drawing.Color.OldLace
        Me.MgRoundPanel1.BorderRadius = 10
        Me.MgRoundPanel1.Controls.Add(Me.CheckAnteriores)
        Me.MgRoundPanel1.Controls.Add(Me.CheckPosteriores)
        Me.MgRoundPanel1.Controls.Add(Me.CheckCorreccion)
        Me.MgRoundPanel1.Controls.Add(Me.Label1)
        Me.MgRoundPanel1.Controls.Add(Me.checkHerrajeEsp)
        Me.MgRoundPanel1.Controls.Add(Me.Label2)
        Me.MgRoundPanel1.Controls.Add(Me.txtHerrajeEsp)
        Me.MgRoundPanel1.Location = New System.Drawing.Point(112, 103)
        Me.MgRoundPanel1.Name = "MgRoundPanel1"
        Me.MgRoundPanel1.Size = New System.Drawing.Size(300, 199)
        Me.MgRoundPanel1.TabIndex = 14
        '
        'txtHerrajeEsp
        '
        Me.txtHerrajeEsp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHerrajeEsp.Enabled = False
        Me.txtHerrajeEsp.Location = New System.Drawing.Point(75, 129)
        Me.txtHerrajeEsp.MaxLength = 255
        Me.txtHerrajeEsp.Multiline = True
        Me.txtHerrajeEsp.Name = "txtHerrajeEsp"
        Me.txtHerrajeEsp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHerrajeEsp.Size = New System.Drawing.Size(211, 57)
        Me.txtHerrajeEsp.TabIndex = 6
        Me.txtHerrajeEsp.Text = ""
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(54, 449)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(380, 7)
        Me.MgSeparador1.TabIndex = 15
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
        Me.btnCancelar.Location = New System.Drawing.Point(294, 466)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(117, 33)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "_intl_tr_Btn_Cancelar_"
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
        Me.btnAceptar.Location = New System.Drawing.Point(171, 466)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(117, 33)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "_intl_H_Guardar_"
        '
        'MgSeparador3
        '
        Me.MgSeparador3.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador3.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador3.Location = New System.Drawing.Point(246, 404)
        Me.MgSeparador3.Name = "MgSeparador3"
        Me.MgSeparador3.Size = New System.Drawing.Size(187, 7)
        Me.MgSeparador3.TabIndex = 20
        '
        'pbHerrajes
        '
        Me.pbHerrajes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbHerrajes.BackColor = System.Drawing.Color.Transparent
        Me.pbHerrajes.Location = New System.Drawing.Point(5, 398)
        Me.pbHerrajes.Name = "pbHerrajes"
        Me.pbHerrajes.Size = New System.Drawing.Size(64, 64)
        Me.pbHerrajes.TabIndex = 21
        Me.pbHerrajes.TabStop = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "_intl_H_Detalle:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.UcHorseName1.Size = New System.Drawing.Size(430, 62)
        Me.UcHorseName1.TabIndex = 23
        '
        'lnkCancelarTodos
        '
        Me.lnkCancelarTodos.BackColor = System.Drawing.Color.Transparent
        Me.lnkCancelarTodos.Location = New System.Drawing.Point(6, 476)
        Me.lnkCancelarTodos.Name = "lnkCancelarTodos"
        Me.lnkCancelarTodos.Size = New System.Drawing.Size(152, 23)
        Me.lnkCancelarTodos.TabIndex = 24
        Me.lnkCancelarTodos.TabStop = True
        Me.lnkCancelarTodos.Text = "_intl_Multiple_CancelarTodos..._"
        Me.lnkCancelarTodos.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frmAgregarModificarHerrado
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Sienna
        Me.ClientSize = New System.Drawing.Size(430, 503)
        Me.Controls.Add(Me.lnkCancelarTodos)
        Me.Controls.Add(Me.UcHorseName1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.pbHerrajes)
        Me.Controls.Add(Me.MgSeparador3)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.MgRoundPanel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dtpProximaFecha)
        Me.Controls.Add(Me.CheckProximaFecha)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.txtHerrero)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpFecha)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAgregarModificarHerrado"
        Me.Opacity = 1
        Me.Text = "_intl_H_TituloNuevoHerraje_"
        Me.MgRoundPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
