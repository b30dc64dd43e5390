<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgregarModificarImagen
    Inherits CommonUI.VentanaBase

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnExaminar As CommonUI.MGButton
    Friend WithEvents tbRutaImagen As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbComentarioImagen As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnGuardar As CommonUI.MGButton
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbNombre As System.Windows.Forms.TextBox
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents pbImagen As System.Windows.Forms.PictureBox
    Friend WithEvents UcHorseName1 As DorriNor.ucHorseName
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnExaminar = New CommonUI.MGButton
        Me.tbRutaImagen = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbComentarioImagen = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbNombre = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.pbImagen = New System.Windows.Forms.PictureBox
        Me.btnGuardar = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.UcHorseName1 = New DorriNor.ucHorseName
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(296, 139)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(212, 150)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'btnExaminar
        '
        Me.btnExaminar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnExaminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExaminar.ColorBorde = System.Drawing.Color.Black
        Me.btnExaminar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnExaminar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnExaminar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnExaminar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnExaminar.ColorInicial = System.Drawing.Color.Peru
        Me.btnExaminar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnExaminar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnExaminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExaminar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnExaminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminar.Location = New System.Drawing.Point(395, 94)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(112, 21)
        Me.btnExaminar.TabIndex = 1
        Me.btnExaminar.Text = "_intl_Examinar_"
        '
        'tbRutaImagen
        '
        Me.tbRutaImagen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbRutaImagen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRutaImagen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRutaImagen.Location = New System.Drawing.Point(118, 94)
        Me.tbRutaImagen.Name = "tbRutaImagen"
        Me.tbRutaImagen.Size = New System.Drawing.Size(274, 20)
        Me.tbRutaImagen.TabIndex = 0
        Me.tbRutaImagen.Text = ""
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(118, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(277, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "_intl_imagenes_ArchivoDeImagen_"
        '
        'tbComentarioImagen
        '
        Me.tbComentarioImagen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbComentarioImagen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbComentarioImagen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbComentarioImagen.Location = New System.Drawing.Point(9, 199)
        Me.tbComentarioImagen.MaxLength = 250
        Me.tbComentarioImagen.Multiline = True
        Me.tbComentarioImagen.Name = "tbComentarioImagen"
        Me.tbComentarioImagen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbComentarioImagen.Size = New System.Drawing.Size(264, 54)
        Me.tbComentarioImagen.TabIndex = 3
        Me.tbComentarioImagen.Text = ""
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 181)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(245, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "_intl_imagenes_Comentarios_"
        '
        'dtpFecha
        '
        Me.dtpFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFecha.Location = New System.Drawing.Point(9, 276)
        Me.dtpFecha.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.dtpFecha.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(116, 21)
        Me.dtpFecha.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 259)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "_intl_fecha_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbNombre
        '
        Me.tbNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNombre.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNombre.Location = New System.Drawing.Point(9, 154)
        Me.tbNombre.MaxLength = 25
        Me.tbNombre.Name = "tbNombre"
        Me.tbNombre.Size = New System.Drawing.Size(265, 20)
        Me.tbNombre.TabIndex = 2
        Me.tbNombre.Text = ""
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(245, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "_intl_imagenes_Nombre_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(52, 310)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(477, 6)
        Me.MgSeparador1.TabIndex = 24
        '
        'pbImagen
        '
        Me.pbImagen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbImagen.BackColor = System.Drawing.Color.Transparent
        Me.pbImagen.Location = New System.Drawing.Point(25, 64)
        Me.pbImagen.Name = "pbImagen"
        Me.pbImagen.Size = New System.Drawing.Size(70, 65)
        Me.pbImagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbImagen.TabIndex = 31
        Me.pbImagen.TabStop = False
        '
        'btnGuardar
        '
        Me.btnGuardar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGuardar.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGuardar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGuardar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGuardar.ColorInicial = System.Drawing.Color.Peru
        Me.btnGuardar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGuardar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Location = New System.Drawing.Point(242, 324)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(130, 32)
        Me.btnGuardar.TabIndex = 5
        Me.btnGuardar.Text = "_intl_AgregarModificarFoto_"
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(378, 324)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(130, 32)
        Me.btnSalir.TabIndex = 6
        Me.btnSalir.Text = "_intl_Salir_"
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
        Me.UcHorseName1.Size = New System.Drawing.Size(528, 61)
        Me.UcHorseName1.TabIndex = 32
        '
        'frmAgregarModificarImagen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(528, 362)
        Me.Controls.Add(Me.UcHorseName1)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.pbImagen)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbNombre)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbComentarioImagen)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnExaminar)
        Me.Controls.Add(Me.tbRutaImagen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "frmAgregarModificarImagen"
        Me.Opacity = 1
        Me.Text = "_intl_Imagenes_TituloAgregarModificar_"
        Me.ResumeLayout(False)

    End Sub

End Class
