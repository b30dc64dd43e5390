Partial Class frmAgregarModificarControlReproductivo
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
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents pbRevision As System.Windows.Forms.PictureBox
    Friend WithEvents dtpFechaControl As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtOI As System.Windows.Forms.TextBox
    Friend WithEvents txtOD As System.Windows.Forms.TextBox
    Friend WithEvents txtUtero As System.Windows.Forms.TextBox
    Friend WithEvents txtVagina As System.Windows.Forms.TextBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents txtVeterinario As System.Windows.Forms.TextBox
    Friend WithEvents checkOvulo As System.Windows.Forms.CheckBox
    Friend WithEvents checkVacia As System.Windows.Forms.CheckBox
    Friend WithEvents checkPreñada As System.Windows.Forms.CheckBox
    Friend WithEvents checkAborto As System.Windows.Forms.CheckBox
    Friend WithEvents checkReabsorcion As System.Windows.Forms.CheckBox
    Friend WithEvents checkFoliculo As System.Windows.Forms.CheckBox
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtOI = New System.Windows.Forms.TextBox
        Me.txtOD = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtUtero = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtVagina = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtpFechaControl = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtVeterinario = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnAceptar = New CommonUI.MGButton
        Me.btnCancelar = New CommonUI.MGButton
        Me.pbRevision = New System.Windows.Forms.PictureBox
        Me.checkOvulo = New System.Windows.Forms.CheckBox
        Me.checkFoliculo = New System.Windows.Forms.CheckBox
        Me.checkVacia = New System.Windows.Forms.CheckBox
        Me.checkPreñada = New System.Windows.Forms.CheckBox
        Me.checkAborto = New System.Windows.Forms.CheckBox
        Me.checkReabsorcion = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(-39, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "_intl_REP_OvarioIzquierdo:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOI
        '
        Me.txtOI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOI.Location = New System.Drawing.Point(151, 42)
        Me.txtOI.MaxLength = 35
        Me.txtOI.Name = "txtOI"
        Me.txtOI.Size = New System.Drawing.Size(269, 21)
        Me.txtOI.TabIndex = 1
        Me.txtOI.Text = ""
        '
        'txtOD
        '
        Me.txtOD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOD.Location = New System.Drawing.Point(151, 68)
        Me.txtOD.MaxLength = 35
        Me.txtOD.Name = "txtOD"
        Me.txtOD.Size = New System.Drawing.Size(269, 21)
        Me.txtOD.TabIndex = 2
        Me.txtOD.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(-39, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "_intl_REP_OvarioDerecho:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUtero
        '
        Me.txtUtero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUtero.Location = New System.Drawing.Point(151, 94)
        Me.txtUtero.MaxLength = 35
        Me.txtUtero.Name = "txtUtero"
        Me.txtUtero.Size = New System.Drawing.Size(269, 21)
        Me.txtUtero.TabIndex = 3
        Me.txtUtero.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(-39, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(183, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "_intl_REP_Útero:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVagina
        '
        Me.txtVagina.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVagina.Location = New System.Drawing.Point(151, 120)
        Me.txtVagina.MaxLength = 35
        Me.txtVagina.Name = "txtVagina"
        Me.txtVagina.Size = New System.Drawing.Size(269, 21)
        Me.txtVagina.TabIndex = 4
        Me.txtVagina.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(-39, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(183, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "_intl_REP_Vagina:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObservaciones.Location = New System.Drawing.Point(151, 246)
        Me.txtObservaciones.MaxLength = 500
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(269, 70)
        Me.txtObservaciones.TabIndex = 12
        Me.txtObservaciones.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(-39, 251)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(183, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "_intl_REP_Observaciones:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFechaControl
        '
        Me.dtpFechaControl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaControl.Location = New System.Drawing.Point(151, 16)
        Me.dtpFechaControl.Name = "dtpFechaControl"
        Me.dtpFechaControl.Size = New System.Drawing.Size(110, 21)
        Me.dtpFechaControl.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(-39, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(183, 15)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "_intl_REP_Fecha:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVeterinario
        '
        Me.txtVeterinario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVeterinario.Location = New System.Drawing.Point(151, 146)
        Me.txtVeterinario.MaxLength = 30
        Me.txtVeterinario.Name = "txtVeterinario"
        Me.txtVeterinario.Size = New System.Drawing.Size(269, 21)
        Me.txtVeterinario.TabIndex = 5
        Me.txtVeterinario.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(-39, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(183, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "_intl_REP_Veterinario:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(60, 325)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(386, 8)
        Me.MgSeparador1.TabIndex = 14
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
        Me.btnAceptar.Location = New System.Drawing.Point(198, 340)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(109, 32)
        Me.btnAceptar.TabIndex = 13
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
        Me.btnCancelar.Location = New System.Drawing.Point(316, 340)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(109, 32)
        Me.btnCancelar.TabIndex = 14
        Me.btnCancelar.Text = "_intl_tr_Btn_Cancelar_"
        '
        'pbRevision
        '
        Me.pbRevision.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbRevision.BackColor = System.Drawing.Color.Transparent
        Me.pbRevision.Location = New System.Drawing.Point(6, 325)
        Me.pbRevision.Name = "pbRevision"
        Me.pbRevision.Size = New System.Drawing.Size(48, 48)
        Me.pbRevision.TabIndex = 29
        Me.pbRevision.TabStop = False
        '
        'checkOvulo
        '
        Me.checkOvulo.BackColor = System.Drawing.Color.Transparent
        Me.checkOvulo.Location = New System.Drawing.Point(293, 175)
        Me.checkOvulo.Name = "checkOvulo"
        Me.checkOvulo.Size = New System.Drawing.Size(125, 20)
        Me.checkOvulo.TabIndex = 7
        Me.checkOvulo.Text = "_intl_REP_Ovulo_"
        '
        'checkFoliculo
        '
        Me.checkFoliculo.BackColor = System.Drawing.Color.Transparent
        Me.checkFoliculo.Location = New System.Drawing.Point(151, 175)
        Me.checkFoliculo.Name = "checkFoliculo"
        Me.checkFoliculo.Size = New System.Drawing.Size(125, 20)
        Me.checkFoliculo.TabIndex = 6
        Me.checkFoliculo.Text = "_intl_REP_Folículo_"
        '
        'checkVacia
        '
        Me.checkVacia.BackColor = System.Drawing.Color.Transparent
        Me.checkVacia.Location = New System.Drawing.Point(293, 198)
        Me.checkVacia.Name = "checkVacia"
        Me.checkVacia.Size = New System.Drawing.Size(125, 20)
        Me.checkVacia.TabIndex = 9
        Me.checkVacia.Text = "_intl_REP_Vacía_"
        '
        'checkPreñada
        '
        Me.checkPreñada.BackColor = System.Drawing.Color.Transparent
        Me.checkPreñada.Location = New System.Drawing.Point(151, 198)
        Me.checkPreñada.Name = "checkPreñada"
        Me.checkPreñada.Size = New System.Drawing.Size(125, 20)
        Me.checkPreñada.TabIndex = 8
        Me.checkPreñada.Text = "_intl_REP_Preñada_"
        '
        'checkAborto
        '
        Me.checkAborto.BackColor = System.Drawing.Color.Transparent
        Me.checkAborto.Location = New System.Drawing.Point(293, 221)
        Me.checkAborto.Name = "checkAborto"
        Me.checkAborto.Size = New System.Drawing.Size(125, 20)
        Me.checkAborto.TabIndex = 11
        Me.checkAborto.Text = "_intl_REP_Aborto_"
        '
        'checkReabsorcion
        '
        Me.checkReabsorcion.BackColor = System.Drawing.Color.Transparent
        Me.checkReabsorcion.Location = New System.Drawing.Point(151, 221)
        Me.checkReabsorcion.Name = "checkReabsorcion"
        Me.checkReabsorcion.Size = New System.Drawing.Size(125, 20)
        Me.checkReabsorcion.TabIndex = 10
        Me.checkReabsorcion.Text = "_intl_REP_Reabsorción_"
        '
        'frmAgregarModificarControlReproductivo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(441, 379)
        Me.Controls.Add(Me.checkAborto)
        Me.Controls.Add(Me.checkReabsorcion)
        Me.Controls.Add(Me.checkVacia)
        Me.Controls.Add(Me.checkPreñada)
        Me.Controls.Add(Me.checkFoliculo)
        Me.Controls.Add(Me.checkOvulo)
        Me.Controls.Add(Me.txtOI)
        Me.Controls.Add(Me.pbRevision)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.txtVeterinario)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dtpFechaControl)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtUtero)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtVagina)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtOD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAgregarModificarControlReproductivo"
        Me.Opacity = 1
        Me.Text = "_intl_REP_TituloModificarControlReproductivo_"
        Me.ResumeLayout(False)

    End Sub

End Class
