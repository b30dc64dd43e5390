<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetalleBox
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    Friend WithEvents txbResponsable As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAntecedentesSanit As CommonUI.MGButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCambiarCaballeriza As CommonUI.MGButton
    Friend WithEvents btnGuardarDatos As CommonUI.MGButton
    Friend WithEvents pnlNumeroCaballeriza As System.Windows.Forms.Panel
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnImprimirDetalle As CommonUI.MGButton
    Friend WithEvents btnDesempeño As CommonUI.MGButton
    Friend WithEvents btnVaciarBox As CommonUI.MGButton
    Friend WithEvents FeedViewer1 As FeedViewer
    Friend WithEvents MgPicture1 As CommonUI.MGPicture
    Friend WithEvents comboAlimentaciones As System.Windows.Forms.ComboBox
    Friend WithEvents btnAgregarAlimentacion As CommonUI.MGButton
    Friend WithEvents lblNombre As CommonUI.MGBar
    Friend WithEvents btnDatosCompletos As CommonUI.MGButton
    Friend WithEvents dtpFechaEntrada As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFechaSalida As System.Windows.Forms.DateTimePicker
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents pbEstablo As System.Windows.Forms.PictureBox
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDetalleBox))
        Me.btnSalir = New CommonUI.MGButton
        Me.txbResponsable = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAntecedentesSanit = New CommonUI.MGButton
        Me.dtpFechaEntrada = New System.Windows.Forms.DateTimePicker
        Me.dtpFechaSalida = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnCambiarCaballeriza = New CommonUI.MGButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnGuardarDatos = New CommonUI.MGButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.btnImprimirDetalle = New CommonUI.MGButton
        Me.btnDesempeño = New CommonUI.MGButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.pnlNumeroCaballeriza = New System.Windows.Forms.Panel
        Me.btnVaciarBox = New CommonUI.MGButton
        Me.FeedViewer1 = New FeedViewer
        Me.comboAlimentaciones = New System.Windows.Forms.ComboBox
        Me.MgPicture1 = New CommonUI.MGPicture
        Me.btnAgregarAlimentacion = New CommonUI.MGButton
        Me.lblNombre = New CommonUI.MGBar
        Me.btnDatosCompletos = New CommonUI.MGButton
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.pbEstablo = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(507, 470)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(118, 32)
        Me.btnSalir.TabIndex = 10
        Me.btnSalir.Text = "_intl_BARN_Salir_"
        '
        'txbResponsable
        '
        Me.txbResponsable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbResponsable.Location = New System.Drawing.Point(104, 170)
        Me.txbResponsable.MaxLength = 100
        Me.txbResponsable.Name = "txbResponsable"
        Me.txbResponsable.Size = New System.Drawing.Size(245, 21)
        Me.txbResponsable.TabIndex = 0
        Me.txbResponsable.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 201)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "_intl_BARN_Alimentacion:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(2, 171)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 18)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "_intl_BARN_Responsable:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAntecedentesSanit
        '
        Me.btnAntecedentesSanit.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAntecedentesSanit.ColorBorde = System.Drawing.Color.Black
        Me.btnAntecedentesSanit.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAntecedentesSanit.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAntecedentesSanit.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAntecedentesSanit.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAntecedentesSanit.ColorInicial = System.Drawing.Color.Peru
        Me.btnAntecedentesSanit.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAntecedentesSanit.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAntecedentesSanit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAntecedentesSanit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAntecedentesSanit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAntecedentesSanit.Location = New System.Drawing.Point(451, 377)
        Me.btnAntecedentesSanit.Name = "btnAntecedentesSanit"
        Me.btnAntecedentesSanit.Size = New System.Drawing.Size(174, 31)
        Me.btnAntecedentesSanit.TabIndex = 8
        Me.btnAntecedentesSanit.Text = "_intl_Barn_Sanidad_"
        '
        'dtpFechaEntrada
        '
        Me.dtpFechaEntrada.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaEntrada.Location = New System.Drawing.Point(75, 7)
        Me.dtpFechaEntrada.Name = "dtpFechaEntrada"
        Me.dtpFechaEntrada.Size = New System.Drawing.Size(114, 21)
        Me.dtpFechaEntrada.TabIndex = 0
        '
        'dtpFechaSalida
        '
        Me.dtpFechaSalida.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaSalida.Location = New System.Drawing.Point(251, 7)
        Me.dtpFechaSalida.Name = "dtpFechaSalida"
        Me.dtpFechaSalida.Size = New System.Drawing.Size(114, 21)
        Me.dtpFechaSalida.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(5, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 18)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "_intl_BARN_Desde:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(190, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 18)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "_intl_BARN_Hasta:_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCambiarCaballeriza
        '
        Me.btnCambiarCaballeriza.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCambiarCaballeriza.ColorBorde = System.Drawing.Color.Black
        Me.btnCambiarCaballeriza.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCambiarCaballeriza.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCambiarCaballeriza.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCambiarCaballeriza.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCambiarCaballeriza.ColorInicial = System.Drawing.Color.Peru
        Me.btnCambiarCaballeriza.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCambiarCaballeriza.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCambiarCaballeriza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCambiarCaballeriza.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCambiarCaballeriza.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiarCaballeriza.Location = New System.Drawing.Point(451, 78)
        Me.btnCambiarCaballeriza.Name = "btnCambiarCaballeriza"
        Me.btnCambiarCaballeriza.Size = New System.Drawing.Size(174, 31)
        Me.btnCambiarCaballeriza.TabIndex = 4
        Me.btnCambiarCaballeriza.Text = "_intl_Barn_CambiarDeBox_"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.dtpFechaEntrada)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.dtpFechaSalida)
        Me.Panel1.Location = New System.Drawing.Point(19, 128)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(374, 37)
        Me.Panel1.TabIndex = 41
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(1, 113)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(618, 8)
        Me.MgSeparador1.TabIndex = 42
        '
        'btnGuardarDatos
        '
        Me.btnGuardarDatos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardarDatos.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardarDatos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardarDatos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGuardarDatos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGuardarDatos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGuardarDatos.ColorInicial = System.Drawing.Color.Peru
        Me.btnGuardarDatos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardarDatos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGuardarDatos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardarDatos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnGuardarDatos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarDatos.Location = New System.Drawing.Point(451, 414)
        Me.btnGuardarDatos.Name = "btnGuardarDatos"
        Me.btnGuardarDatos.Size = New System.Drawing.Size(174, 31)
        Me.btnGuardarDatos.TabIndex = 9
        Me.btnGuardarDatos.Text = "_intl_Barn_GuardarDatosBox_"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Location = New System.Drawing.Point(433, 126)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(3, 325)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(149, 456)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(507, 8)
        Me.MgSeparador2.TabIndex = 45
        '
        'btnImprimirDetalle
        '
        Me.btnImprimirDetalle.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImprimirDetalle.ColorBorde = System.Drawing.Color.Black
        Me.btnImprimirDetalle.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnImprimirDetalle.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnImprimirDetalle.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnImprimirDetalle.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnImprimirDetalle.ColorInicial = System.Drawing.Color.Peru
        Me.btnImprimirDetalle.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnImprimirDetalle.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnImprimirDetalle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirDetalle.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnImprimirDetalle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirDetalle.Location = New System.Drawing.Point(451, 303)
        Me.btnImprimirDetalle.Name = "btnImprimirDetalle"
        Me.btnImprimirDetalle.Size = New System.Drawing.Size(174, 31)
        Me.btnImprimirDetalle.TabIndex = 6
        Me.btnImprimirDetalle.Text = "_intl_Barn_ImprimirDetalleBox_"
        '
        'btnDesempeño
        '
        Me.btnDesempeño.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDesempeño.ColorBorde = System.Drawing.Color.Black
        Me.btnDesempeño.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnDesempeño.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnDesempeño.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnDesempeño.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnDesempeño.ColorInicial = System.Drawing.Color.Peru
        Me.btnDesempeño.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnDesempeño.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnDesempeño.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDesempeño.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDesempeño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesempeño.Location = New System.Drawing.Point(451, 340)
        Me.btnDesempeño.Name = "btnDesempeño"
        Me.btnDesempeño.Size = New System.Drawing.Size(174, 31)
        Me.btnDesempeño.TabIndex = 7
        Me.btnDesempeño.Text = "_intl_Barn_VerDesempeño_"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(351, 168)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(26, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 49
        Me.PictureBox2.TabStop = False
        '
        'pnlNumeroCaballeriza
        '
        Me.pnlNumeroCaballeriza.BackColor = System.Drawing.Color.Transparent
        Me.pnlNumeroCaballeriza.Location = New System.Drawing.Point(12, 450)
        Me.pnlNumeroCaballeriza.Name = "pnlNumeroCaballeriza"
        Me.pnlNumeroCaballeriza.Size = New System.Drawing.Size(53, 50)
        Me.pnlNumeroCaballeriza.TabIndex = 54
        '
        'btnVaciarBox
        '
        Me.btnVaciarBox.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVaciarBox.ColorBorde = System.Drawing.Color.Black
        Me.btnVaciarBox.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVaciarBox.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnVaciarBox.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnVaciarBox.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnVaciarBox.ColorInicial = System.Drawing.Color.Peru
        Me.btnVaciarBox.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVaciarBox.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnVaciarBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVaciarBox.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnVaciarBox.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVaciarBox.Location = New System.Drawing.Point(451, 41)
        Me.btnVaciarBox.Name = "btnVaciarBox"
        Me.btnVaciarBox.Size = New System.Drawing.Size(174, 31)
        Me.btnVaciarBox.TabIndex = 3
        Me.btnVaciarBox.Text = "_intl_Barn_VaciarBox_"
        '
        'FeedViewer1
        '
        Me.FeedViewer1.BackColor = System.Drawing.Color.Transparent
        Me.FeedViewer1.CronogramaComidas = Nothing
        Me.FeedViewer1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FeedViewer1.Location = New System.Drawing.Point(11, 224)
        Me.FeedViewer1.MostrarHeader = False
        Me.FeedViewer1.Name = "FeedViewer1"
        Me.FeedViewer1.PermitirEditar = False
        Me.FeedViewer1.Size = New System.Drawing.Size(415, 223)
        Me.FeedViewer1.TabIndex = 2
        '
        'comboAlimentaciones
        '
        Me.comboAlimentaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboAlimentaciones.Location = New System.Drawing.Point(105, 198)
        Me.comboAlimentaciones.Name = "comboAlimentaciones"
        Me.comboAlimentaciones.Size = New System.Drawing.Size(245, 21)
        Me.comboAlimentaciones.TabIndex = 1
        '
        'MgPicture1
        '
        Me.MgPicture1.BackColor = System.Drawing.Color.Brown
        Me.MgPicture1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgPicture1.Imagen = Nothing
        Me.MgPicture1.Location = New System.Drawing.Point(3, 3)
        Me.MgPicture1.Name = "MgPicture1"
        Me.MgPicture1.Size = New System.Drawing.Size(144, 106)
        Me.MgPicture1.TabIndex = 51
        '
        'btnAgregarAlimentacion
        '
        Me.btnAgregarAlimentacion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarAlimentacion.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarAlimentacion.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarAlimentacion.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarAlimentacion.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarAlimentacion.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarAlimentacion.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarAlimentacion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarAlimentacion.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarAlimentacion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarAlimentacion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarAlimentacion.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarAlimentacion.ForeColor = System.Drawing.Color.White
        Me.btnAgregarAlimentacion.Location = New System.Drawing.Point(354, 198)
        Me.btnAgregarAlimentacion.Name = "btnAgregarAlimentacion"
        Me.btnAgregarAlimentacion.Size = New System.Drawing.Size(22, 22)
        Me.btnAgregarAlimentacion.TabIndex = 58
        Me.btnAgregarAlimentacion.Text = "+"
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Transparent
        Me.lblNombre.ColorFinal = System.Drawing.Color.Sienna
        Me.lblNombre.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.lblNombre.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.lblNombre.ColorInicialDisabled = System.Drawing.Color.Maroon
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(151, 4)
        Me.lblNombre.MargenIcono = 7
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(476, 34)
        Me.lblNombre.TabIndex = 59
        Me.lblNombre.Text = Nothing
        '
        'btnDatosCompletos
        '
        Me.btnDatosCompletos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDatosCompletos.ColorBorde = System.Drawing.Color.Black
        Me.btnDatosCompletos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnDatosCompletos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnDatosCompletos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnDatosCompletos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnDatosCompletos.ColorInicial = System.Drawing.Color.Peru
        Me.btnDatosCompletos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnDatosCompletos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnDatosCompletos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDatosCompletos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnDatosCompletos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDatosCompletos.Location = New System.Drawing.Point(451, 266)
        Me.btnDatosCompletos.MargenIcono = 4
        Me.btnDatosCompletos.Name = "btnDatosCompletos"
        Me.btnDatosCompletos.Size = New System.Drawing.Size(174, 31)
        Me.btnDatosCompletos.TabIndex = 5
        Me.btnDatosCompletos.Text = "_intl_B_DatosCompletos_"
        '
        'pbEstablo
        '
        Me.pbEstablo.BackColor = System.Drawing.Color.Transparent
        Me.pbEstablo.Location = New System.Drawing.Point(504, 130)
        Me.pbEstablo.Name = "pbEstablo"
        Me.pbEstablo.Size = New System.Drawing.Size(64, 64)
        Me.pbEstablo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbEstablo.TabIndex = 62
        Me.pbEstablo.TabStop = False
        '
        'frmDetalleBox
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(639, 508)
        Me.Controls.Add(Me.pbEstablo)
        Me.Controls.Add(Me.btnDatosCompletos)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.btnAgregarAlimentacion)
        Me.Controls.Add(Me.comboAlimentaciones)
        Me.Controls.Add(Me.FeedViewer1)
        Me.Controls.Add(Me.btnVaciarBox)
        Me.Controls.Add(Me.pnlNumeroCaballeriza)
        Me.Controls.Add(Me.MgPicture1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btnDesempeño)
        Me.Controls.Add(Me.btnImprimirDetalle)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnGuardarDatos)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCambiarCaballeriza)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txbResponsable)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnAntecedentesSanit)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmDetalleBox"
        Me.Opacity = 1
        Me.Text = "_intl_BARN_TituloDetalleBox_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
