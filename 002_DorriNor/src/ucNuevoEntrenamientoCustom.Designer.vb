<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucNuevoEntrenamientoCustom
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnAgregarAlimentacion As CommonUI.MGButton
    Friend WithEvents comboAlimentaciones As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents FeedViewer1 As DorriNor.FeedViewer
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtpComienzoCustom As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboxTipoPruebaCustom As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnAgregarTipoPrueba2 As CommonUI.MGButton
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnNuevoEntrenamientoCustom As CommonUI.MGButton
    Friend WithEvents tbEntrenador As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bBoxDefiniciones As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnAgregarDefinicion As CommonUI.MGButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tvEjercicios As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    'REQUERIDO POR EL DISEªADOR DE WINDOWS FORMS
    'NO LO MODIFIQUE EN EL EDITOR DE CÓDIGO.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnAgregarAlimentacion = New CommonUI.MGButton
        Me.comboAlimentaciones = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.FeedViewer1 = New DorriNor.FeedViewer
        Me.Label18 = New System.Windows.Forms.Label
        Me.dtpComienzoCustom = New System.Windows.Forms.DateTimePicker
        Me.cboxTipoPruebaCustom = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.btnAgregarTipoPrueba2 = New CommonUI.MGButton
        Me.btnNuevoEntrenamientoCustom = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.tbEntrenador = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.bBoxDefiniciones = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnAgregarDefinicion = New CommonUI.MGButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tvEjercicios = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAgregarAlimentacion
        '
        Me.btnAgregarAlimentacion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarAlimentacion.BackColor = System.Drawing.Color.LightBlue
        Me.btnAgregarAlimentacion.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarAlimentacion.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnAgregarAlimentacion.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnAgregarAlimentacion.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnAgregarAlimentacion.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnAgregarAlimentacion.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnAgregarAlimentacion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarAlimentacion.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnAgregarAlimentacion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarAlimentacion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarAlimentacion.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarAlimentacion.ForeColor = System.Drawing.Color.White
        Me.btnAgregarAlimentacion.Location = New System.Drawing.Point(392, 114)
        Me.btnAgregarAlimentacion.Name = "btnAgregarAlimentacion"
        Me.btnAgregarAlimentacion.Size = New System.Drawing.Size(22, 20)
        Me.btnAgregarAlimentacion.TabIndex = 80
        Me.btnAgregarAlimentacion.Text = "+"
        '
        'comboAlimentaciones
        '
        Me.comboAlimentaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboAlimentaciones.Location = New System.Drawing.Point(143, 113)
        Me.comboAlimentaciones.Name = "comboAlimentaciones"
        Me.comboAlimentaciones.Size = New System.Drawing.Size(245, 21)
        Me.comboAlimentaciones.TabIndex = 79
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(-66, 113)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(203, 18)
        Me.Label12.TabIndex = 78
        Me.Label12.Text = "_intl_BARN_Alimentacion:_"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FeedViewer1
        '
        Me.FeedViewer1.BackColor = System.Drawing.Color.Transparent
        Me.FeedViewer1.CronogramaComidas = Nothing
        Me.FeedViewer1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FeedViewer1.Location = New System.Drawing.Point(142, 138)
        Me.FeedViewer1.MostrarHeader = False
        Me.FeedViewer1.Name = "FeedViewer1"
        Me.FeedViewer1.PermitirEditar = False
        Me.FeedViewer1.Size = New System.Drawing.Size(250, 161)
        Me.FeedViewer1.TabIndex = 77
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(-28, 90)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(165, 15)
        Me.Label18.TabIndex = 76
        Me.Label18.Text = "_intl_CE_Comienzo_"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpComienzoCustom
        '
        Me.dtpComienzoCustom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpComienzoCustom.Location = New System.Drawing.Point(143, 87)
        Me.dtpComienzoCustom.Name = "dtpComienzoCustom"
        Me.dtpComienzoCustom.Size = New System.Drawing.Size(117, 21)
        Me.dtpComienzoCustom.TabIndex = 75
        '
        'cboxTipoPruebaCustom
        '
        Me.cboxTipoPruebaCustom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxTipoPruebaCustom.Items.AddRange(New Object() {"Freno de Oro", "Integral"})
        Me.cboxTipoPruebaCustom.Location = New System.Drawing.Point(143, 32)
        Me.cboxTipoPruebaCustom.Name = "cboxTipoPruebaCustom"
        Me.cboxTipoPruebaCustom.Size = New System.Drawing.Size(245, 21)
        Me.cboxTipoPruebaCustom.TabIndex = 74
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(-28, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(165, 19)
        Me.Label14.TabIndex = 73
        Me.Label14.Text = "_intl_CE_TipoDePrueba_"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAgregarTipoPrueba2
        '
        Me.btnAgregarTipoPrueba2.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarTipoPrueba2.BackColor = System.Drawing.Color.LightBlue
        Me.btnAgregarTipoPrueba2.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarTipoPrueba2.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnAgregarTipoPrueba2.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnAgregarTipoPrueba2.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnAgregarTipoPrueba2.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnAgregarTipoPrueba2.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnAgregarTipoPrueba2.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarTipoPrueba2.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnAgregarTipoPrueba2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarTipoPrueba2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarTipoPrueba2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarTipoPrueba2.ForeColor = System.Drawing.Color.White
        Me.btnAgregarTipoPrueba2.Location = New System.Drawing.Point(392, 32)
        Me.btnAgregarTipoPrueba2.Name = "btnAgregarTipoPrueba2"
        Me.btnAgregarTipoPrueba2.Size = New System.Drawing.Size(22, 20)
        Me.btnAgregarTipoPrueba2.TabIndex = 81
        Me.btnAgregarTipoPrueba2.Text = "+"
        '
        'btnNuevoEntrenamientoCustom
        '
        Me.btnNuevoEntrenamientoCustom.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevoEntrenamientoCustom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuevoEntrenamientoCustom.ColorBorde = System.Drawing.Color.Black
        Me.btnNuevoEntrenamientoCustom.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnNuevoEntrenamientoCustom.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnNuevoEntrenamientoCustom.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnNuevoEntrenamientoCustom.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnNuevoEntrenamientoCustom.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnNuevoEntrenamientoCustom.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNuevoEntrenamientoCustom.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnNuevoEntrenamientoCustom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevoEntrenamientoCustom.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevoEntrenamientoCustom.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevoEntrenamientoCustom.Location = New System.Drawing.Point(350, 6)
        Me.btnNuevoEntrenamientoCustom.Name = "btnNuevoEntrenamientoCustom"
        Me.btnNuevoEntrenamientoCustom.Size = New System.Drawing.Size(219, 35)
        Me.btnNuevoEntrenamientoCustom.TabIndex = 87
        Me.btnNuevoEntrenamientoCustom.Text = "_intl_CE_CrearEntrenamientoCustom_"
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnSalir.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnSalir.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(577, 6)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(115, 35)
        Me.btnSalir.TabIndex = 86
        Me.btnSalir.Text = "_intl_CE_Salir_"
        '
        'tbEntrenador
        '
        Me.tbEntrenador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEntrenador.Location = New System.Drawing.Point(143, 59)
        Me.tbEntrenador.MaxLength = 80
        Me.tbEntrenador.Multiline = True
        Me.tbEntrenador.Name = "tbEntrenador"
        Me.tbEntrenador.Size = New System.Drawing.Size(245, 21)
        Me.tbEntrenador.TabIndex = 90
        Me.tbEntrenador.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(-74, 60)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(211, 18)
        Me.Label15.TabIndex = 89
        Me.Label15.Text = "_intl_CE_Entrenador_"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnNuevoEntrenamientoCustom)
        Me.Panel1.Controls.Add(Me.btnSalir)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 307)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(703, 46)
        Me.Panel1.TabIndex = 91
        '
        'bBoxDefiniciones
        '
        Me.bBoxDefiniciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bBoxDefiniciones.Items.AddRange(New Object() {"Freno de Oro", "Integral"})
        Me.bBoxDefiniciones.Location = New System.Drawing.Point(143, 5)
        Me.bBoxDefiniciones.Name = "bBoxDefiniciones"
        Me.bBoxDefiniciones.Size = New System.Drawing.Size(245, 21)
        Me.bBoxDefiniciones.TabIndex = 93
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-120, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(257, 19)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "_intl_CE_Definicion_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAgregarDefinicion
        '
        Me.btnAgregarDefinicion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarDefinicion.BackColor = System.Drawing.Color.LightBlue
        Me.btnAgregarDefinicion.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarDefinicion.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnAgregarDefinicion.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnAgregarDefinicion.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnAgregarDefinicion.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnAgregarDefinicion.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnAgregarDefinicion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarDefinicion.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnAgregarDefinicion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarDefinicion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarDefinicion.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarDefinicion.ForeColor = System.Drawing.Color.White
        Me.btnAgregarDefinicion.Location = New System.Drawing.Point(392, 5)
        Me.btnAgregarDefinicion.Name = "btnAgregarDefinicion"
        Me.btnAgregarDefinicion.Size = New System.Drawing.Size(22, 20)
        Me.btnAgregarDefinicion.TabIndex = 94
        Me.btnAgregarDefinicion.Text = "+"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.tvEjercicios)
        Me.GroupBox1.Location = New System.Drawing.Point(431, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(262, 302)
        Me.GroupBox1.TabIndex = 95
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "_intl_CE_DefinicionDeEntrenamiento_"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(225, 20)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "_intl_CE_Ejercicios:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tvEjercicios
        '
        Me.tvEjercicios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvEjercicios.FullRowSelect = True
        Me.tvEjercicios.HideSelection = False
        Me.tvEjercicios.ImageList = Me.ImageList1
        Me.tvEjercicios.Location = New System.Drawing.Point(16, 40)
        Me.tvEjercicios.Name = "tvEjercicios"
        Me.tvEjercicios.Size = New System.Drawing.Size(230, 255)
        Me.tvEjercicios.TabIndex = 18
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ucNuevoEntrenamientoCustom
        '
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bBoxDefiniciones)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnAgregarDefinicion)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tbEntrenador)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnAgregarAlimentacion)
        Me.Controls.Add(Me.comboAlimentaciones)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.FeedViewer1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.dtpComienzoCustom)
        Me.Controls.Add(Me.cboxTipoPruebaCustom)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.btnAgregarTipoPrueba2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucNuevoEntrenamientoCustom"
        Me.Size = New System.Drawing.Size(703, 353)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
