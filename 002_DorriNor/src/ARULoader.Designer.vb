Imports CommonUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ARULoader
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

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BarraProgreso As CommonUI.MGBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblTiempoTranscurrido As System.Windows.Forms.Label
    Friend WithEvents lblCaballosModificados As System.Windows.Forms.Label
    Friend WithEvents lblCaballosNuevos As System.Windows.Forms.Label
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnComenzar As CommonUI.MGButton
    Friend WithEvents btnDetener As CommonUI.MGButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnExaminarAnimales As CommonUI.MGButton
    Friend WithEvents txtArchivoAnimales As System.Windows.Forms.TextBox
    Friend WithEvents btnExaminarCriadores As CommonUI.MGButton
    Friend WithEvents txtArchivoCriadores As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ARULoader))
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblTiempoTranscurrido = New System.Windows.Forms.Label
        Me.lblCaballosModificados = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnExaminarCriadores = New CommonUI.MGButton
        Me.txtArchivoCriadores = New System.Windows.Forms.TextBox
        Me.btnExaminarAnimales = New CommonUI.MGButton
        Me.txtArchivoAnimales = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BarraProgreso = New CommonUI.MGBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnComenzar = New CommonUI.MGButton
        Me.btnDetener = New CommonUI.MGButton
        Me.lblCaballosNuevos = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnSalir = New CommonUI.MGButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(241, 17)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Caballos Nuevos :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTiempoTranscurrido
        '
        Me.lblTiempoTranscurrido.BackColor = System.Drawing.Color.Transparent
        Me.lblTiempoTranscurrido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTiempoTranscurrido.ForeColor = System.Drawing.Color.Brown
        Me.lblTiempoTranscurrido.Location = New System.Drawing.Point(268, 70)
        Me.lblTiempoTranscurrido.Name = "lblTiempoTranscurrido"
        Me.lblTiempoTranscurrido.Size = New System.Drawing.Size(131, 15)
        Me.lblTiempoTranscurrido.TabIndex = 7
        Me.lblTiempoTranscurrido.Text = "00:00"
        '
        'lblCaballosModificados
        '
        Me.lblCaballosModificados.BackColor = System.Drawing.Color.Transparent
        Me.lblCaballosModificados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaballosModificados.ForeColor = System.Drawing.Color.Brown
        Me.lblCaballosModificados.Location = New System.Drawing.Point(268, 48)
        Me.lblCaballosModificados.Name = "lblCaballosModificados"
        Me.lblCaballosModificados.Size = New System.Drawing.Size(131, 15)
        Me.lblCaballosModificados.TabIndex = 8
        Me.lblCaballosModificados.Text = "0"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(244, 17)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Caballos Modificados :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnExaminarCriadores)
        Me.GroupBox1.Controls.Add(Me.txtArchivoCriadores)
        Me.GroupBox1.Controls.Add(Me.btnExaminarAnimales)
        Me.GroupBox1.Controls.Add(Me.txtArchivoAnimales)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 94)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(519, 127)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Selección de archivos de origen"
        '
        'btnExaminarCriadores
        '
        Me.btnExaminarCriadores.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExaminarCriadores.ColorBorde = System.Drawing.Color.Black
        Me.btnExaminarCriadores.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnExaminarCriadores.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnExaminarCriadores.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnExaminarCriadores.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnExaminarCriadores.ColorInicial = System.Drawing.Color.Peru
        Me.btnExaminarCriadores.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnExaminarCriadores.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnExaminarCriadores.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExaminarCriadores.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnExaminarCriadores.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminarCriadores.Location = New System.Drawing.Point(416, 83)
        Me.btnExaminarCriadores.MargenIcono = 0
        Me.btnExaminarCriadores.Name = "btnExaminarCriadores"
        Me.btnExaminarCriadores.Size = New System.Drawing.Size(89, 23)
        Me.btnExaminarCriadores.TabIndex = 3
        Me.btnExaminarCriadores.Text = "Examinar..."
        '
        'txtArchivoCriadores
        '
        Me.txtArchivoCriadores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtArchivoCriadores.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArchivoCriadores.Location = New System.Drawing.Point(19, 84)
        Me.txtArchivoCriadores.Name = "txtArchivoCriadores"
        Me.txtArchivoCriadores.Size = New System.Drawing.Size(395, 22)
        Me.txtArchivoCriadores.TabIndex = 2
        Me.txtArchivoCriadores.Text = ""
        '
        'btnExaminarAnimales
        '
        Me.btnExaminarAnimales.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExaminarAnimales.ColorBorde = System.Drawing.Color.Black
        Me.btnExaminarAnimales.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnExaminarAnimales.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnExaminarAnimales.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnExaminarAnimales.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnExaminarAnimales.ColorInicial = System.Drawing.Color.Peru
        Me.btnExaminarAnimales.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnExaminarAnimales.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnExaminarAnimales.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExaminarAnimales.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnExaminarAnimales.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminarAnimales.Location = New System.Drawing.Point(416, 37)
        Me.btnExaminarAnimales.MargenIcono = 0
        Me.btnExaminarAnimales.Name = "btnExaminarAnimales"
        Me.btnExaminarAnimales.Size = New System.Drawing.Size(89, 23)
        Me.btnExaminarAnimales.TabIndex = 1
        Me.btnExaminarAnimales.Text = "Examinar..."
        '
        'txtArchivoAnimales
        '
        Me.txtArchivoAnimales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtArchivoAnimales.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArchivoAnimales.Location = New System.Drawing.Point(19, 38)
        Me.txtArchivoAnimales.Name = "txtArchivoAnimales"
        Me.txtArchivoAnimales.Size = New System.Drawing.Size(395, 22)
        Me.txtArchivoAnimales.TabIndex = 0
        Me.txtArchivoAnimales.Text = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Archivos TXT | *.txt"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.BarraProgreso)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 273)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(518, 58)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Progreso"
        '
        'BarraProgreso
        '
        Me.BarraProgreso.BackColor = System.Drawing.Color.Transparent
        Me.BarraProgreso.ColorFinal = System.Drawing.Color.YellowGreen
        Me.BarraProgreso.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.BarraProgreso.ColorInicial = System.Drawing.Color.DarkOliveGreen
        Me.BarraProgreso.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.BarraProgreso.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraProgreso.Location = New System.Drawing.Point(9, 20)
        Me.BarraProgreso.Name = "BarraProgreso"
        Me.BarraProgreso.Size = New System.Drawing.Size(500, 26)
        Me.BarraProgreso.TabIndex = 0
        Me.BarraProgreso.Text = Nothing
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(10, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 26)
        Me.Panel1.TabIndex = 1
        '
        'btnComenzar
        '
        Me.btnComenzar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnComenzar.ColorBorde = System.Drawing.Color.Black
        Me.btnComenzar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnComenzar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnComenzar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnComenzar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnComenzar.ColorInicial = System.Drawing.Color.Peru
        Me.btnComenzar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnComenzar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnComenzar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnComenzar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnComenzar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComenzar.Location = New System.Drawing.Point(94, 231)
        Me.btnComenzar.Name = "btnComenzar"
        Me.btnComenzar.Size = New System.Drawing.Size(163, 37)
        Me.btnComenzar.TabIndex = 13
        Me.btnComenzar.Text = "Comenzar"
        '
        'btnDetener
        '
        Me.btnDetener.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDetener.ColorBorde = System.Drawing.Color.Black
        Me.btnDetener.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnDetener.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnDetener.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnDetener.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnDetener.ColorInicial = System.Drawing.Color.Peru
        Me.btnDetener.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnDetener.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnDetener.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDetener.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnDetener.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetener.Location = New System.Drawing.Point(271, 231)
        Me.btnDetener.Name = "btnDetener"
        Me.btnDetener.Size = New System.Drawing.Size(163, 37)
        Me.btnDetener.TabIndex = 14
        Me.btnDetener.Text = "Detener"
        '
        'lblCaballosNuevos
        '
        Me.lblCaballosNuevos.BackColor = System.Drawing.Color.Transparent
        Me.lblCaballosNuevos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaballosNuevos.ForeColor = System.Drawing.Color.Brown
        Me.lblCaballosNuevos.Location = New System.Drawing.Point(268, 28)
        Me.lblCaballosNuevos.Name = "lblCaballosNuevos"
        Me.lblCaballosNuevos.Size = New System.Drawing.Size(131, 15)
        Me.lblCaballosNuevos.TabIndex = 2
        Me.lblCaballosNuevos.Text = "0"
        Me.lblCaballosNuevos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.lblCaballosNuevos)
        Me.GroupBox3.Controls.Add(Me.lblTiempoTranscurrido)
        Me.GroupBox3.Controls.Add(Me.lblCaballosModificados)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 338)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(516, 104)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Reporte de carga"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(244, 17)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Tiempo Transcurrido :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.btnSalir.Location = New System.Drawing.Point(406, 447)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(116, 40)
        Me.btnSalir.TabIndex = 19
        Me.btnSalir.Text = "Salir"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(528, 87)
        Me.Panel2.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(85, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(425, 46)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Desde aquí podrá cargar la nómina de caballos registrados en Registros Genealógic" & _
            "os de la Asociación Rural del Uruguay. Se debe utilizar los archivos ""Animales." & _
            "txt"" y ""Criadore.txt"" provistos por RRGG."
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(85, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(431, 21)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Carga desde Registro Genealógicos (Uruguay)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(75, 69)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(162, 14)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Archivo ""Animales.txt"""
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(258, 14)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Archivo ""Criadore.txt"" o ""Criadores.txt"""
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ARULoader
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(528, 494)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnDetener)
        Me.Controls.Add(Me.btnComenzar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ARULoader"
        Me.Opacity = 1
        Me.Text = "CRIO :: Carga de caballos desde archivo de RR.GG."
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
