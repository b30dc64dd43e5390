Partial Class frmPotreros
    Inherits CommonUI.VentanaBase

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

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents pnlPotreros As System.Windows.Forms.Panel
    Friend WithEvents btnEliminarPotrero As CommonUI.MGButton
    Friend WithEvents btnAgregarPotrero As CommonUI.MGButton
    Friend WithEvents btnModificarPotrero As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents btnImprimirResumen As CommonUI.MGButton
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlPotreros = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.btnModificarPotrero = New CommonUI.MGButton
        Me.btnImprimirResumen = New CommonUI.MGButton
        Me.btnEliminarPotrero = New CommonUI.MGButton
        Me.btnAgregarPotrero = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPotreros
        '
        Me.pnlPotreros.AutoScroll = True
        Me.pnlPotreros.BackColor = System.Drawing.Color.Transparent
        Me.pnlPotreros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPotreros.Location = New System.Drawing.Point(0, 59)
        Me.pnlPotreros.Name = "pnlPotreros"
        Me.pnlPotreros.Size = New System.Drawing.Size(924, 516)
        Me.pnlPotreros.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.MgSeparador2)
        Me.Panel3.Controls.Add(Me.btnModificarPotrero)
        Me.Panel3.Controls.Add(Me.btnImprimirResumen)
        Me.Panel3.Controls.Add(Me.btnEliminarPotrero)
        Me.Panel3.Controls.Add(Me.btnAgregarPotrero)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(924, 59)
        Me.Panel3.TabIndex = 4
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(-3, 48)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(686, 6)
        Me.MgSeparador2.TabIndex = 7
        '
        'btnModificarPotrero
        '
        Me.btnModificarPotrero.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarPotrero.ColorBorde = System.Drawing.Color.Black
        Me.btnModificarPotrero.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarPotrero.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnModificarPotrero.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnModificarPotrero.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnModificarPotrero.ColorInicial = System.Drawing.Color.Peru
        Me.btnModificarPotrero.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnModificarPotrero.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnModificarPotrero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarPotrero.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarPotrero.Enabled = False
        Me.btnModificarPotrero.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarPotrero.Location = New System.Drawing.Point(229, 9)
        Me.btnModificarPotrero.Name = "btnModificarPotrero"
        Me.btnModificarPotrero.Size = New System.Drawing.Size(217, 31)
        Me.btnModificarPotrero.TabIndex = 4
        Me.btnModificarPotrero.Text = "_intl_pot_ModificarPotrero_"
        '
        'btnImprimirResumen
        '
        Me.btnImprimirResumen.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImprimirResumen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimirResumen.ColorBorde = System.Drawing.Color.Black
        Me.btnImprimirResumen.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnImprimirResumen.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnImprimirResumen.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnImprimirResumen.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnImprimirResumen.ColorInicial = System.Drawing.Color.Peru
        Me.btnImprimirResumen.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnImprimirResumen.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnImprimirResumen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirResumen.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnImprimirResumen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirResumen.Location = New System.Drawing.Point(778, 9)
        Me.btnImprimirResumen.Name = "btnImprimirResumen"
        Me.btnImprimirResumen.Size = New System.Drawing.Size(137, 31)
        Me.btnImprimirResumen.TabIndex = 2
        Me.btnImprimirResumen.Text = "_intl_Pot_ImprimirResumen..._"
        '
        'btnEliminarPotrero
        '
        Me.btnEliminarPotrero.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminarPotrero.ColorBorde = System.Drawing.Color.Black
        Me.btnEliminarPotrero.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminarPotrero.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnEliminarPotrero.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnEliminarPotrero.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnEliminarPotrero.ColorInicial = System.Drawing.Color.Peru
        Me.btnEliminarPotrero.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEliminarPotrero.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnEliminarPotrero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarPotrero.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarPotrero.Enabled = False
        Me.btnEliminarPotrero.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarPotrero.Location = New System.Drawing.Point(451, 9)
        Me.btnEliminarPotrero.Name = "btnEliminarPotrero"
        Me.btnEliminarPotrero.Size = New System.Drawing.Size(217, 31)
        Me.btnEliminarPotrero.TabIndex = 1
        Me.btnEliminarPotrero.Text = "_intl_pot_EliminarPotrero_"
        '
        'btnAgregarPotrero
        '
        Me.btnAgregarPotrero.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarPotrero.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarPotrero.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarPotrero.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarPotrero.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarPotrero.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarPotrero.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarPotrero.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarPotrero.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarPotrero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarPotrero.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarPotrero.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarPotrero.Location = New System.Drawing.Point(7, 9)
        Me.btnAgregarPotrero.Name = "btnAgregarPotrero"
        Me.btnAgregarPotrero.Size = New System.Drawing.Size(217, 31)
        Me.btnAgregarPotrero.TabIndex = 0
        Me.btnAgregarPotrero.Text = "_intl_pot_AgregarPotrero_"
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnSalir.Location = New System.Drawing.Point(792, 15)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(123, 31)
        Me.btnSalir.TabIndex = 5
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.MgSeparador1)
        Me.Panel1.Controls.Add(Me.btnSalir)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 575)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(924, 53)
        Me.Panel1.TabIndex = 6
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(240, 5)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(686, 6)
        Me.MgSeparador1.TabIndex = 6
        '
        'frmPotreros
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(924, 628)
        Me.Controls.Add(Me.pnlPotreros)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = True
        Me.Name = "frmPotreros"
        Me.Opacity = 1
        Me.Text = "_intl_Pot_TituloPotreros_"
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
