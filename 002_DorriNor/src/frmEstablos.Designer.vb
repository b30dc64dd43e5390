<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEstablos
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
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbEstablos As System.Windows.Forms.ComboBox
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents pnlContenedor As System.Windows.Forms.Panel
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
    Friend WithEvents btnConfigurar As CommonUI.MGButton
    Friend WithEvents btnImprimir As CommonUI.MGButton
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents pbEstablo As System.Windows.Forms.PictureBox

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbEstablos = New System.Windows.Forms.ComboBox()
        Me.pnlContenedor = New System.Windows.Forms.Panel()
        Me.btnSalir = New CommonUI.MGButton()
        Me.MgSeparador2 = New CommonUI.MGSeparador()
        Me.MgSeparador3 = New CommonUI.MGSeparador()
        Me.btnConfigurar = New CommonUI.MGButton()
        Me.btnImprimir = New CommonUI.MGButton()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.pbEstablo = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(3, 50)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(719, 7)
        Me.MgSeparador1.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(213, 16)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "_intl_BARN_Establos:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEstablos
        '
        Me.cbEstablos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstablos.Location = New System.Drawing.Point(18, 21)
        Me.cbEstablos.Name = "cbEstablos"
        Me.cbEstablos.Size = New System.Drawing.Size(265, 21)
        Me.cbEstablos.TabIndex = 22
        '
        'pnlContenedor
        '
        Me.pnlContenedor.AutoScroll = True
        Me.pnlContenedor.BackColor = System.Drawing.Color.Transparent
        Me.pnlContenedor.Location = New System.Drawing.Point(4, 60)
        Me.pnlContenedor.Name = "pnlContenedor"
        Me.pnlContenedor.Size = New System.Drawing.Size(785, 462)
        Me.pnlContenedor.TabIndex = 25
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(662, 534)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(126, 35)
        Me.btnSalir.TabIndex = 26
        Me.btnSalir.Text = "_intl_BARN_Salir_"
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(3, 50)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(719, 7)
        Me.MgSeparador2.TabIndex = 24
        '
        'MgSeparador3
        '
        Me.MgSeparador3.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Vertical
        Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador3.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador3.Location = New System.Drawing.Point(79, 522)
        Me.MgSeparador3.Name = "MgSeparador3"
        Me.MgSeparador3.Size = New System.Drawing.Size(719, 7)
        Me.MgSeparador3.TabIndex = 28
        '
        'btnConfigurar
        '
        Me.btnConfigurar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnConfigurar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfigurar.ColorBorde = System.Drawing.Color.Black
        Me.btnConfigurar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnConfigurar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnConfigurar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnConfigurar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnConfigurar.ColorInicial = System.Drawing.Color.Peru
        Me.btnConfigurar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnConfigurar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnConfigurar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfigurar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnConfigurar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfigurar.Location = New System.Drawing.Point(661, 12)
        Me.btnConfigurar.Name = "btnConfigurar"
        Me.btnConfigurar.Size = New System.Drawing.Size(126, 35)
        Me.btnConfigurar.TabIndex = 29
        Me.btnConfigurar.Text = "_intl_BARN_Config..._"
        '
        'btnImprimir
        '
        Me.btnImprimir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimir.ColorBorde = System.Drawing.Color.Black
        Me.btnImprimir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnImprimir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnImprimir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnImprimir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnImprimir.ColorInicial = System.Drawing.Color.Peru
        Me.btnImprimir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnImprimir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Location = New System.Drawing.Point(531, 12)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(126, 35)
        Me.btnImprimir.TabIndex = 30
        Me.btnImprimir.Text = "_intl_BARN_Imprimir_"
        '
        'pbEstablo
        '
        Me.pbEstablo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbEstablo.BackColor = System.Drawing.Color.Transparent
        Me.pbEstablo.Location = New System.Drawing.Point(7, 523)
        Me.pbEstablo.Name = "pbEstablo"
        Me.pbEstablo.Size = New System.Drawing.Size(48, 48)
        Me.pbEstablo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbEstablo.TabIndex = 63
        Me.pbEstablo.TabStop = False
        '
        'frmEstablos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(794, 575)
        Me.Controls.Add(Me.pbEstablo)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnConfigurar)
        Me.Controls.Add(Me.MgSeparador3)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.pnlContenedor)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbEstablos)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEstablos"
        Me.Opacity = 1
        Me.Text = "_intl_BARN_TituloManagerEstablos_"
        Me.ResumeLayout(False)

    End Sub

End Class
