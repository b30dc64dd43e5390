<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgregarModificarCompetencia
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

    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBActuacion As System.Windows.Forms.TextBox
    Friend WithEvents TBDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents cbTipoCompetencia As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnGuardarCompetencia As CommonUI.MGButton
    Friend WithEvents btnAddTipoCompetencia As CommonUI.MGButton
    Friend WithEvents txtJinete As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents UcHorseName1 As DorriNor.ucHorseName
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TBActuacion = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbTipoCompetencia = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TBDescr = New System.Windows.Forms.TextBox
        Me.btnSalir = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.MgSeparador3 = New CommonUI.MGSeparador
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnGuardarCompetencia = New CommonUI.MGButton
        Me.btnAddTipoCompetencia = New CommonUI.MGButton
        Me.txtJinete = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.UcHorseName1 = New DorriNor.ucHorseName
        Me.SuspendLayout()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.DateTimePicker1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(226, 108)
        Me.DateTimePicker1.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker1.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(116, 21)
        Me.DateTimePicker1.TabIndex = 0
        '
        'TBActuacion
        '
        Me.TBActuacion.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TBActuacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBActuacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBActuacion.Location = New System.Drawing.Point(226, 164)
        Me.TBActuacion.MaxLength = 50
        Me.TBActuacion.Name = "TBActuacion"
        Me.TBActuacion.Size = New System.Drawing.Size(255, 21)
        Me.TBActuacion.TabIndex = 3
        Me.TBActuacion.Text = ""
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(27, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "_intl_COMP_Tipo_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoCompetencia
        '
        Me.cbTipoCompetencia.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cbTipoCompetencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCompetencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoCompetencia.Location = New System.Drawing.Point(226, 136)
        Me.cbTipoCompetencia.Name = "cbTipoCompetencia"
        Me.cbTipoCompetencia.Size = New System.Drawing.Size(255, 21)
        Me.cbTipoCompetencia.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 218)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(205, 14)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "_intl_COMP_Descripción_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 166)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(215, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "_intl_COMP_Actuación_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "_intl_COMP_Fecha_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBDescr
        '
        Me.TBDescr.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TBDescr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBDescr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBDescr.Location = New System.Drawing.Point(226, 216)
        Me.TBDescr.MaxLength = 255
        Me.TBDescr.Multiline = True
        Me.TBDescr.Name = "TBDescr"
        Me.TBDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TBDescr.Size = New System.Drawing.Size(255, 73)
        Me.TBDescr.TabIndex = 5
        Me.TBDescr.Text = ""
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSalir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSalir.ColorInicial = System.Drawing.Color.Peru
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(370, 324)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(123, 33)
        Me.btnSalir.TabIndex = 7
        Me.btnSalir.Text = "_intl_tr_Btn_Cancelar_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(33, 309)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(482, 7)
        Me.MgSeparador1.TabIndex = 9
        '
        'MgSeparador3
        '
        Me.MgSeparador3.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador3.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador3.Location = New System.Drawing.Point(165, 80)
        Me.MgSeparador3.Name = "MgSeparador3"
        Me.MgSeparador3.Size = New System.Drawing.Size(350, 7)
        Me.MgSeparador3.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(236, 18)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "_intl_COMP_NuevaCompetencia_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(15, 100)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'btnGuardarCompetencia
        '
        Me.btnGuardarCompetencia.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardarCompetencia.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnGuardarCompetencia.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardarCompetencia.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardarCompetencia.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGuardarCompetencia.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGuardarCompetencia.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGuardarCompetencia.ColorInicial = System.Drawing.Color.Peru
        Me.btnGuardarCompetencia.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardarCompetencia.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGuardarCompetencia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardarCompetencia.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnGuardarCompetencia.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarCompetencia.Location = New System.Drawing.Point(239, 324)
        Me.btnGuardarCompetencia.Name = "btnGuardarCompetencia"
        Me.btnGuardarCompetencia.Size = New System.Drawing.Size(123, 33)
        Me.btnGuardarCompetencia.TabIndex = 6
        Me.btnGuardarCompetencia.Text = "_intl_COMP_Guardar_"
        '
        'btnAddTipoCompetencia
        '
        Me.btnAddTipoCompetencia.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAddTipoCompetencia.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAddTipoCompetencia.ColorBorde = System.Drawing.Color.Black
        Me.btnAddTipoCompetencia.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAddTipoCompetencia.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAddTipoCompetencia.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAddTipoCompetencia.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAddTipoCompetencia.ColorInicial = System.Drawing.Color.Peru
        Me.btnAddTipoCompetencia.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAddTipoCompetencia.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAddTipoCompetencia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddTipoCompetencia.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddTipoCompetencia.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTipoCompetencia.ForeColor = System.Drawing.Color.White
        Me.btnAddTipoCompetencia.Location = New System.Drawing.Point(485, 136)
        Me.btnAddTipoCompetencia.Name = "btnAddTipoCompetencia"
        Me.btnAddTipoCompetencia.Size = New System.Drawing.Size(22, 22)
        Me.btnAddTipoCompetencia.TabIndex = 2
        Me.btnAddTipoCompetencia.Text = "+"
        '
        'txtJinete
        '
        Me.txtJinete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtJinete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtJinete.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJinete.Location = New System.Drawing.Point(226, 190)
        Me.txtJinete.MaxLength = 50
        Me.txtJinete.Name = "txtJinete"
        Me.txtJinete.Size = New System.Drawing.Size(255, 21)
        Me.txtJinete.TabIndex = 4
        Me.txtJinete.Text = ""
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(2, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(215, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "_intl_COMP_Jinete_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.UcHorseName1.Size = New System.Drawing.Size(514, 61)
        Me.UcHorseName1.TabIndex = 16
        '
        'frmAgregarModificarCompetencia
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(514, 367)
        Me.Controls.Add(Me.UcHorseName1)
        Me.Controls.Add(Me.txtJinete)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnAddTipoCompetencia)
        Me.Controls.Add(Me.btnGuardarCompetencia)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MgSeparador3)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.TBActuacion)
        Me.Controls.Add(Me.cbTipoCompetencia)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TBDescr)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAgregarModificarCompetencia"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_COMP_TituloAgregarCompetencias_"
        Me.ResumeLayout(False)

    End Sub

End Class
