Partial Public Class ucNuevoEntrenamientoResistencia
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboxTipoPrueba As System.Windows.Forms.ComboBox
    Friend WithEvents btnAgregarTipoPrueba As CommonUI.MGButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtpComienzo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbEntrenador As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbCentro As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nupDistancia As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nupPulsaciones As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents comboAlimentaciones As System.Windows.Forms.ComboBox
    Friend WithEvents btnAgregarAlimentacion As CommonUI.MGButton
    Friend WithEvents FeedViewer1 As DorriNor.FeedViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnNuevoEntrenamiento As CommonUI.MGButton
    Friend WithEvents btnSalir As CommonUI.MGButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboxTipoPrueba = New System.Windows.Forms.ComboBox()
        Me.btnAgregarTipoPrueba = New CommonUI.MGButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dtpComienzo = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbEntrenador = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbCentro = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nupDistancia = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nupPulsaciones = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.comboAlimentaciones = New System.Windows.Forms.ComboBox()
        Me.btnAgregarAlimentacion = New CommonUI.MGButton()
        Me.FeedViewer1 = New DorriNor.FeedViewer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnNuevoEntrenamiento = New CommonUI.MGButton()
        Me.btnSalir = New CommonUI.MGButton()
        CType(Me.nupDistancia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupPulsaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(0, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(137, 18)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "_intl_CE_TipoDePrueba_"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboxTipoPrueba
        '
        Me.cboxTipoPrueba.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxTipoPrueba.Location = New System.Drawing.Point(143, 5)
        Me.cboxTipoPrueba.Name = "cboxTipoPrueba"
        Me.cboxTipoPrueba.Size = New System.Drawing.Size(245, 21)
        Me.cboxTipoPrueba.TabIndex = 1
        '
        'btnAgregarTipoPrueba
        '
        Me.btnAgregarTipoPrueba.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarTipoPrueba.BackColor = System.Drawing.Color.LightBlue
        Me.btnAgregarTipoPrueba.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarTipoPrueba.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnAgregarTipoPrueba.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnAgregarTipoPrueba.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnAgregarTipoPrueba.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnAgregarTipoPrueba.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnAgregarTipoPrueba.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarTipoPrueba.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnAgregarTipoPrueba.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarTipoPrueba.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarTipoPrueba.ForeColor = System.Drawing.Color.White
        Me.btnAgregarTipoPrueba.Location = New System.Drawing.Point(392, 5)
        Me.btnAgregarTipoPrueba.Name = "btnAgregarTipoPrueba"
        Me.btnAgregarTipoPrueba.Size = New System.Drawing.Size(22, 20)
        Me.btnAgregarTipoPrueba.TabIndex = 2
        Me.btnAgregarTipoPrueba.Text = "+"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(0, 33)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(137, 18)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "_intl_CE_FechaDeComienzo_"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpComienzo
        '
        Me.dtpComienzo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpComienzo.Location = New System.Drawing.Point(143, 32)
        Me.dtpComienzo.Name = "dtpComienzo"
        Me.dtpComienzo.Size = New System.Drawing.Size(120, 21)
        Me.dtpComienzo.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(0, 60)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(137, 18)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "_intl_CE_Entrenador_"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbEntrenador
        '
        Me.tbEntrenador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEntrenador.MaxLength = 80
        Me.tbEntrenador.Location = New System.Drawing.Point(143, 59)
        Me.tbEntrenador.Name = "tbEntrenador"
        Me.tbEntrenador.Size = New System.Drawing.Size(245, 21)
        Me.tbEntrenador.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(0, 87)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(137, 18)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "_intl_CE_CentroDeEntrenamiento_"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbCentro
        '
        Me.tbCentro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCentro.MaxLength = 80
        Me.tbCentro.Location = New System.Drawing.Point(143, 86)
        Me.tbCentro.Name = "tbCentro"
        Me.tbCentro.Size = New System.Drawing.Size(245, 21)
        Me.tbCentro.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(0, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 18)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "_intl_CE_Distancia_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nupDistancia
        '
        Me.nupDistancia.DecimalPlaces = 2
        Me.nupDistancia.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nupDistancia.Location = New System.Drawing.Point(143, 113)
        Me.nupDistancia.Name = "nupDistancia"
        Me.nupDistancia.Size = New System.Drawing.Size(100, 21)
        Me.nupDistancia.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(0, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 18)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "_intl_CE_PulsacionesReglamentarias_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nupPulsaciones
        '
        Me.nupPulsaciones.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nupPulsaciones.Location = New System.Drawing.Point(143, 140)
        Me.nupPulsaciones.Name = "nupPulsaciones"
        Me.nupPulsaciones.Size = New System.Drawing.Size(100, 21)
        Me.nupPulsaciones.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(0, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(137, 18)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "_intl_BARN_Alimentacion:_"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboAlimentaciones
        '
        Me.comboAlimentaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboAlimentaciones.Location = New System.Drawing.Point(143, 167)
        Me.comboAlimentaciones.Name = "comboAlimentaciones"
        Me.comboAlimentaciones.Size = New System.Drawing.Size(245, 21)
        Me.comboAlimentaciones.TabIndex = 14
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
        Me.btnAgregarAlimentacion.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarAlimentacion.ForeColor = System.Drawing.Color.White
        Me.btnAgregarAlimentacion.Location = New System.Drawing.Point(392, 167)
        Me.btnAgregarAlimentacion.Name = "btnAgregarAlimentacion"
        Me.btnAgregarAlimentacion.Size = New System.Drawing.Size(22, 20)
        Me.btnAgregarAlimentacion.TabIndex = 15
        Me.btnAgregarAlimentacion.Text = "+"
        '
        'FeedViewer1
        '
        Me.FeedViewer1.BackColor = System.Drawing.Color.Transparent
        Me.FeedViewer1.CronogramaComidas = Nothing
        Me.FeedViewer1.MostrarHeader = False
        Me.FeedViewer1.PermitirEditar = False
        Me.FeedViewer1.Location = New System.Drawing.Point(430, 5)
        Me.FeedViewer1.Name = "FeedViewer1"
        Me.FeedViewer1.Size = New System.Drawing.Size(250, 161)
        Me.FeedViewer1.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnNuevoEntrenamiento)
        Me.Panel1.Controls.Add(Me.btnSalir)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 307)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(703, 46)
        Me.Panel1.TabIndex = 17
        '
        'btnNuevoEntrenamiento
        '
        Me.btnNuevoEntrenamiento.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevoEntrenamiento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuevoEntrenamiento.ColorBorde = System.Drawing.Color.Black
        Me.btnNuevoEntrenamiento.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnNuevoEntrenamiento.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnNuevoEntrenamiento.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnNuevoEntrenamiento.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnNuevoEntrenamiento.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnNuevoEntrenamiento.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNuevoEntrenamiento.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnNuevoEntrenamiento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevoEntrenamiento.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevoEntrenamiento.Location = New System.Drawing.Point(350, 6)
        Me.btnNuevoEntrenamiento.Name = "btnNuevoEntrenamiento"
        Me.btnNuevoEntrenamiento.Size = New System.Drawing.Size(219, 35)
        Me.btnNuevoEntrenamiento.TabIndex = 0
        Me.btnNuevoEntrenamiento.Text = "_intl_CE_CrearEntrenamientoResistencia_"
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(577, 6)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(115, 35)
        Me.btnSalir.TabIndex = 0
        Me.btnSalir.Text = "_intl_CE_Salir_"
        '
        'ucNuevoEntrenamientoResistencia
        '
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Size = New System.Drawing.Size(703, 353)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cboxTipoPrueba)
        Me.Controls.Add(Me.btnAgregarTipoPrueba)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.dtpComienzo)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.tbEntrenador)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.tbCentro)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nupDistancia)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nupPulsaciones)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.comboAlimentaciones)
        Me.Controls.Add(Me.btnAgregarAlimentacion)
        Me.Controls.Add(Me.FeedViewer1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ucNuevoEntrenamientoResistencia"
        CType(Me.nupDistancia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupPulsaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
