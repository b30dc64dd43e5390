Partial Public Class frmAgregarModificarAdjunto
    Inherits CommonUI.VentanaBase

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnExaminar As CommonUI.MGButton
    Friend WithEvents tbRutaImagen As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnGuardar As CommonUI.MGButton
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents pbAdjunto As System.Windows.Forms.PictureBox
    Friend WithEvents txtNombreAMostrar As System.Windows.Forms.TextBox
    Friend WithEvents pbLogoArchivo As System.Windows.Forms.PictureBox
    Friend WithEvents lnkArchivo As System.Windows.Forms.LinkLabel

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnExaminar = New CommonUI.MGButton
        Me.tbRutaImagen = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNombreAMostrar = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.pbAdjunto = New System.Windows.Forms.PictureBox
        Me.btnGuardar = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.lnkArchivo = New System.Windows.Forms.LinkLabel
        Me.pbLogoArchivo = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'btnExaminar
        '
        Me.btnExaminar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnExaminar.Location = New System.Drawing.Point(224, 33)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(112, 21)
        Me.btnExaminar.TabIndex = 1
        Me.btnExaminar.Text = "_intl_Examinar_"
        '
        'tbRutaImagen
        '
        Me.tbRutaImagen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRutaImagen.Enabled = False
        Me.tbRutaImagen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRutaImagen.Location = New System.Drawing.Point(37, 33)
        Me.tbRutaImagen.Name = "tbRutaImagen"
        Me.tbRutaImagen.Size = New System.Drawing.Size(182, 20)
        Me.tbRutaImagen.TabIndex = 0
        Me.tbRutaImagen.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(37, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(302, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "_intl_Att_ArchivoAdjunto_"
        '
        'dtpFecha
        '
        Me.dtpFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFecha.Location = New System.Drawing.Point(60, 165)
        Me.dtpFecha.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.dtpFecha.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(116, 21)
        Me.dtpFecha.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(60, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "_intl_fecha_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNombreAMostrar
        '
        Me.txtNombreAMostrar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNombreAMostrar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreAMostrar.Location = New System.Drawing.Point(59, 120)
        Me.txtNombreAMostrar.MaxLength = 25
        Me.txtNombreAMostrar.Name = "txtNombreAMostrar"
        Me.txtNombreAMostrar.Size = New System.Drawing.Size(291, 20)
        Me.txtNombreAMostrar.TabIndex = 2
        Me.txtNombreAMostrar.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(59, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(245, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "_intl_att_NombreAMostrar_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Vertical
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(82, 200)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(296, 6)
        Me.MgSeparador1.TabIndex = 24
        '
        'pbAdjunto
        '
        Me.pbAdjunto.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.pbAdjunto.BackColor = System.Drawing.Color.Transparent
        Me.pbAdjunto.Location = New System.Drawing.Point(7, 197)
        Me.pbAdjunto.Name = "pbAdjunto"
        Me.pbAdjunto.Size = New System.Drawing.Size(48, 48)
        Me.pbAdjunto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbAdjunto.TabIndex = 31
        Me.pbAdjunto.TabStop = False
        '
        'btnGuardar
        '
        Me.btnGuardar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnGuardar.Location = New System.Drawing.Point(91, 214)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(130, 32)
        Me.btnGuardar.TabIndex = 4
        Me.btnGuardar.Text = "_intl_AgregarAdjunto_"
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnSalir.Location = New System.Drawing.Point(227, 214)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(130, 32)
        Me.btnSalir.TabIndex = 5
        Me.btnSalir.Text = "_intl_tr_Btn_Cancelar_"
        '
        'lnkArchivo
        '
        Me.lnkArchivo.BackColor = System.Drawing.Color.Transparent
        Me.lnkArchivo.Location = New System.Drawing.Point(59, 62)
        Me.lnkArchivo.Name = "lnkArchivo"
        Me.lnkArchivo.Size = New System.Drawing.Size(291, 30)
        Me.lnkArchivo.TabIndex = 32
        Me.lnkArchivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbLogoArchivo
        '
        Me.pbLogoArchivo.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoArchivo.Location = New System.Drawing.Point(19, 61)
        Me.pbLogoArchivo.Name = "pbLogoArchivo"
        Me.pbLogoArchivo.Size = New System.Drawing.Size(32, 32)
        Me.pbLogoArchivo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbLogoArchivo.TabIndex = 33
        Me.pbLogoArchivo.TabStop = False
        '
        'frmAgregarModificarAdjunto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(376, 253)
        Me.Controls.Add(Me.pbAdjunto)
        Me.Controls.Add(Me.pbLogoArchivo)
        Me.Controls.Add(Me.lnkArchivo)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNombreAMostrar)
        Me.Controls.Add(Me.tbRutaImagen)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnExaminar)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAgregarModificarAdjunto"
        Me.Opacity = 1
        Me.Text = "_intl_Adj_TituloAgregarModificarAdjunto_"
        Me.ResumeLayout(False)

    End Sub

End Class
