<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeleccionDeGrupo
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
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbGrupos As System.Windows.Forms.ComboBox
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents btnAddGrupo As CommonUI.MGButton
    Friend WithEvents lblDesGrupo As System.Windows.Forms.Label
    Friend WithEvents pbIconoAsignarGrupo As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbGrupos = New System.Windows.Forms.ComboBox
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnAceptar = New CommonUI.MGButton
        Me.btnCancelar = New CommonUI.MGButton
        Me.pbIconoAsignarGrupo = New System.Windows.Forms.PictureBox
        Me.btnAddGrupo = New CommonUI.MGButton
        Me.lblDesGrupo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(17, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 17)
        Me.Label13.TabIndex = 74
        Me.Label13.Text = "_intl_L_Grupo_"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbGrupos
        '
        Me.cbGrupos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrupos.Location = New System.Drawing.Point(124, 9)
        Me.cbGrupos.Name = "cbGrupos"
        Me.cbGrupos.Size = New System.Drawing.Size(181, 21)
        Me.cbGrupos.TabIndex = 73
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(68, 75)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(279, 6)
        Me.MgSeparador1.TabIndex = 75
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
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(98, 91)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(106, 31)
        Me.btnAceptar.TabIndex = 77
        Me.btnAceptar.Text = "_intl_OK_"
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
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(212, 91)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 31)
        Me.btnCancelar.TabIndex = 76
        Me.btnCancelar.Text = "_intl_Cancelar_"
        '
        'pbIconoAsignarGrupo
        '
        Me.pbIconoAsignarGrupo.BackColor = System.Drawing.Color.Transparent
        Me.pbIconoAsignarGrupo.Location = New System.Drawing.Point(3, 63)
        Me.pbIconoAsignarGrupo.Name = "pbIconoAsignarGrupo"
        Me.pbIconoAsignarGrupo.Size = New System.Drawing.Size(64, 64)
        Me.pbIconoAsignarGrupo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbIconoAsignarGrupo.TabIndex = 78
        Me.pbIconoAsignarGrupo.TabStop = False
        '
        'btnAddGrupo
        '
        Me.btnAddGrupo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAddGrupo.ColorBorde = System.Drawing.Color.Black
        Me.btnAddGrupo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAddGrupo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAddGrupo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAddGrupo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAddGrupo.ColorInicial = System.Drawing.Color.Peru
        Me.btnAddGrupo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAddGrupo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAddGrupo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddGrupo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddGrupo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddGrupo.ForeColor = System.Drawing.Color.White
        Me.btnAddGrupo.Location = New System.Drawing.Point(309, 9)
        Me.btnAddGrupo.Name = "btnAddGrupo"
        Me.btnAddGrupo.Size = New System.Drawing.Size(22, 22)
        Me.btnAddGrupo.TabIndex = 79
        Me.btnAddGrupo.Text = "+"
        '
        'lblDesGrupo
        '
        Me.lblDesGrupo.BackColor = System.Drawing.Color.Transparent
        Me.lblDesGrupo.Location = New System.Drawing.Point(71, 37)
        Me.lblDesGrupo.Name = "lblDesGrupo"
        Me.lblDesGrupo.Size = New System.Drawing.Size(264, 35)
        Me.lblDesGrupo.TabIndex = 80
        '
        'frmSeleccionDeGrupo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(346, 128)
        Me.Controls.Add(Me.lblDesGrupo)
        Me.Controls.Add(Me.btnAddGrupo)
        Me.Controls.Add(Me.pbIconoAsignarGrupo)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cbGrupos)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSeleccionDeGrupo"
        Me.Opacity = 1
        Me.Text = "_intl_GRP_SeleccioneGrupo..._"
        Me.ResumeLayout(False)

    End Sub

End Class
