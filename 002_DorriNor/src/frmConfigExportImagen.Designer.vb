Imports System.Drawing.Drawing2D

Partial Class frmConfigExportImagen
    Inherits CommonUI.VentanaBase

    Friend WithEvents MgBar1 As CommonUI.MGBar
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txbLinea1 As System.Windows.Forms.TextBox
    Friend WithEvents txbLinea2 As System.Windows.Forms.TextBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador4 As CommonUI.MGSeparador
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnlColor1 As System.Windows.Forms.Panel
    Friend WithEvents pnlColor2 As System.Windows.Forms.Panel
    Friend WithEvents btnElegirColor1 As CommonUI.MGButton
    Friend WithEvents btnElegirColor2 As CommonUI.MGButton
    Friend WithEvents rbGrande As System.Windows.Forms.RadioButton
    Friend WithEvents rbMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbPequeño As System.Windows.Forms.RadioButton
    Friend WithEvents pnlEjemplo As System.Windows.Forms.Panel


    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MgBar1 = New CommonUI.MGBar
        Me.btnAceptar = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Label1 = New System.Windows.Forms.Label
        Me.txbLinea1 = New System.Windows.Forms.TextBox
        Me.MgSeparador3 = New CommonUI.MGSeparador
        Me.btnCancelar = New CommonUI.MGButton
        Me.txbLinea2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.pnlColor1 = New System.Windows.Forms.Panel
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.MgSeparador4 = New CommonUI.MGSeparador
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnlColor2 = New System.Windows.Forms.Panel
        Me.btnElegirColor1 = New CommonUI.MGButton
        Me.btnElegirColor2 = New CommonUI.MGButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.rbGrande = New System.Windows.Forms.RadioButton
        Me.rbMedio = New System.Windows.Forms.RadioButton
        Me.rbPequeño = New System.Windows.Forms.RadioButton
        Me.pnlEjemplo = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'MgBar1
        '
        Me.MgBar1.BackColor = System.Drawing.Color.Transparent
        Me.MgBar1.ColorFinal = System.Drawing.Color.Sienna
        Me.MgBar1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.MgBar1.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.MgBar1.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.MgBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MgBar1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgBar1.Location = New System.Drawing.Point(0, 0)
        Me.MgBar1.Name = "MgBar1"
        Me.MgBar1.Size = New System.Drawing.Size(373, 35)
        Me.MgBar1.TabIndex = 0
        Me.MgBar1.Text = "_intl_ConfiguracionImagenExport_"
        '
        'btnAceptar
        '
        Me.btnAceptar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAceptar.ColorBorde = System.Drawing.Color.Black
        Me.btnAceptar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAceptar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAceptar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAceptar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAceptar.ColorInicial = System.Drawing.Color.Peru
        Me.btnAceptar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAceptar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(120, 280)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(114, 35)
        Me.btnAceptar.TabIndex = 8
        Me.btnAceptar.Text = "_intl_Aceptar_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(108, 45)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(264, 8)
        Me.MgSeparador1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "_intl_PR_TituloImagen_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txbLinea1
        '
        Me.txbLinea1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbLinea1.Location = New System.Drawing.Point(112, 65)
        Me.txbLinea1.MaxLength = 50
        Me.txbLinea1.Name = "txbLinea1"
        Me.txbLinea1.Size = New System.Drawing.Size(253, 20)
        Me.txbLinea1.TabIndex = 1
        Me.txbLinea1.Text = ""
        '
        'MgSeparador3
        '
        Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador3.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador3.Location = New System.Drawing.Point(92, 261)
        Me.MgSeparador3.Name = "MgSeparador3"
        Me.MgSeparador3.Size = New System.Drawing.Size(299, 7)
        Me.MgSeparador3.TabIndex = 9
        '
        'btnCancelar
        '
        Me.btnCancelar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancelar.ColorBorde = System.Drawing.Color.Black
        Me.btnCancelar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCancelar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCancelar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCancelar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCancelar.ColorInicial = System.Drawing.Color.Peru
        Me.btnCancelar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCancelar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(248, 280)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(114, 35)
        Me.btnCancelar.TabIndex = 9
        Me.btnCancelar.Text = "_intl_Cancelar_"
        '
        'txbLinea2
        '
        Me.txbLinea2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbLinea2.Location = New System.Drawing.Point(112, 88)
        Me.txbLinea2.MaxLength = 50
        Me.txbLinea2.Name = "txbLinea2"
        Me.txbLinea2.Size = New System.Drawing.Size(253, 20)
        Me.txbLinea2.TabIndex = 2
        Me.txbLinea2.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-71, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(178, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "_intl_PR_TituloLinea1_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(-71, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(178, 17)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "_intl_PR_TituloLinea2_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlColor1
        '
        Me.pnlColor1.BackColor = System.Drawing.Color.SteelBlue
        Me.pnlColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlColor1.Location = New System.Drawing.Point(112, 142)
        Me.pnlColor1.Name = "pnlColor1"
        Me.pnlColor1.Size = New System.Drawing.Size(27, 20)
        Me.pnlColor1.TabIndex = 15
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(100, 199)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(299, 7)
        Me.MgSeparador2.TabIndex = 9
        '
        'MgSeparador4
        '
        Me.MgSeparador4.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador4.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador4.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador4.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador4.Location = New System.Drawing.Point(119, 116)
        Me.MgSeparador4.Name = "MgSeparador4"
        Me.MgSeparador4.Size = New System.Drawing.Size(273, 7)
        Me.MgSeparador4.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "_intl_PR_Colores_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-71, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(178, 17)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "_intl_PR_Color1_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(-71, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(178, 17)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "_intl_PR_Color2_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlColor2
        '
        Me.pnlColor2.BackColor = System.Drawing.Color.Tan
        Me.pnlColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlColor2.Location = New System.Drawing.Point(112, 165)
        Me.pnlColor2.Name = "pnlColor2"
        Me.pnlColor2.Size = New System.Drawing.Size(27, 20)
        Me.pnlColor2.TabIndex = 19
        '
        'btnElegirColor1
        '
        Me.btnElegirColor1.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnElegirColor1.ColorBorde = System.Drawing.Color.Black
        Me.btnElegirColor1.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnElegirColor1.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnElegirColor1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnElegirColor1.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnElegirColor1.ColorInicial = System.Drawing.Color.Peru
        Me.btnElegirColor1.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnElegirColor1.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnElegirColor1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElegirColor1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnElegirColor1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElegirColor1.Location = New System.Drawing.Point(143, 142)
        Me.btnElegirColor1.Name = "btnElegirColor1"
        Me.btnElegirColor1.Size = New System.Drawing.Size(114, 20)
        Me.btnElegirColor1.TabIndex = 3
        Me.btnElegirColor1.Text = "_intl_Cambiar_"
        '
        'btnElegirColor2
        '
        Me.btnElegirColor2.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnElegirColor2.ColorBorde = System.Drawing.Color.Black
        Me.btnElegirColor2.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnElegirColor2.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnElegirColor2.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnElegirColor2.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnElegirColor2.ColorInicial = System.Drawing.Color.Peru
        Me.btnElegirColor2.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnElegirColor2.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnElegirColor2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElegirColor2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnElegirColor2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElegirColor2.Location = New System.Drawing.Point(143, 165)
        Me.btnElegirColor2.Name = "btnElegirColor2"
        Me.btnElegirColor2.Size = New System.Drawing.Size(114, 20)
        Me.btnElegirColor2.TabIndex = 4
        Me.btnElegirColor2.Text = "_intl_Cambiar_"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 194)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 17)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "_intl_PR_Sizes_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbGrande
        '
        Me.rbGrande.BackColor = System.Drawing.Color.Transparent
        Me.rbGrande.Checked = True
        Me.rbGrande.Location = New System.Drawing.Point(34, 223)
        Me.rbGrande.Name = "rbGrande"
        Me.rbGrande.Size = New System.Drawing.Size(90, 29)
        Me.rbGrande.TabIndex = 5
        Me.rbGrande.TabStop = True
        Me.rbGrande.Tag = "1"
        Me.rbGrande.Text = "Grande (1100x800)"
        Me.rbGrande.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbMedio
        '
        Me.rbMedio.BackColor = System.Drawing.Color.Transparent
        Me.rbMedio.Location = New System.Drawing.Point(141, 223)
        Me.rbMedio.Name = "rbMedio"
        Me.rbMedio.Size = New System.Drawing.Size(90, 29)
        Me.rbMedio.TabIndex = 6
        Me.rbMedio.Tag = "1.5"
        Me.rbMedio.Text = "Medio (733,533)"
        Me.rbMedio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbPequeño
        '
        Me.rbPequeño.BackColor = System.Drawing.Color.Transparent
        Me.rbPequeño.Location = New System.Drawing.Point(248, 223)
        Me.rbPequeño.Name = "rbPequeño"
        Me.rbPequeño.Size = New System.Drawing.Size(90, 29)
        Me.rbPequeño.TabIndex = 7
        Me.rbPequeño.Tag = "2"
        Me.rbPequeño.Text = "Pequeño (550,400)"
        Me.rbPequeño.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlEjemplo
        '
        Me.pnlEjemplo.BackColor = System.Drawing.Color.Transparent
        Me.pnlEjemplo.Location = New System.Drawing.Point(275, 135)
        Me.pnlEjemplo.Name = "pnlEjemplo"
        Me.pnlEjemplo.Size = New System.Drawing.Size(86, 57)
        Me.pnlEjemplo.TabIndex = 26
        '
        'frmConfigExportImagen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(373, 327)
        Me.Controls.Add(Me.pnlEjemplo)
        Me.Controls.Add(Me.rbPequeño)
        Me.Controls.Add(Me.rbMedio)
        Me.Controls.Add(Me.rbGrande)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnElegirColor2)
        Me.Controls.Add(Me.btnElegirColor1)
        Me.Controls.Add(Me.pnlColor2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pnlColor1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txbLinea2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txbLinea1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.MgSeparador3)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.MgBar1)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.MgSeparador4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmConfigExportImagen"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CRIO - Equine Software"
        Me.ResumeLayout(False)

    End Sub

End Class
