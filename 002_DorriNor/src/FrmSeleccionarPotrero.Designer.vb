Partial Class frmSeleccionarPotrero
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

    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnSeleccionar As CommonUI.MGButton
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tvwPotreros As System.Windows.Forms.TreeView
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tvwPotreros = New System.Windows.Forms.TreeView
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnSeleccionar = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'tvwPotreros
        '
        Me.tvwPotreros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvwPotreros.ImageIndex = -1
        Me.tvwPotreros.Location = New System.Drawing.Point(13, 30)
        Me.tvwPotreros.Name = "tvwPotreros"
        Me.tvwPotreros.SelectedImageIndex = -1
        Me.tvwPotreros.Size = New System.Drawing.Size(251, 214)
        Me.tvwPotreros.TabIndex = 6
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(8, 254)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(278, 7)
        Me.MgSeparador1.TabIndex = 9
        '
        'btnSeleccionar
        '
        Me.btnSeleccionar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSeleccionar.ColorBorde = System.Drawing.Color.Black
        Me.btnSeleccionar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSeleccionar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSeleccionar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSeleccionar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSeleccionar.ColorInicial = System.Drawing.Color.Peru
        Me.btnSeleccionar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSeleccionar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSeleccionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleccionar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSeleccionar.Enabled = False
        Me.btnSeleccionar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionar.Location = New System.Drawing.Point(13, 270)
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.Size = New System.Drawing.Size(132, 32)
        Me.btnSeleccionar.TabIndex = 7
        Me.btnSeleccionar.Text = "_intl_Pot_Seleccionar_"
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
        Me.btnSalir.Location = New System.Drawing.Point(150, 270)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(114, 32)
        Me.btnSalir.TabIndex = 8
        Me.btnSalir.Text = "_intl_Pot_Salir_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 21)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "_intl_Pot_Potreros:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSeleccionarPotrero
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(277, 312)
        Me.Controls.Add(Me.tvwPotreros)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnSeleccionar)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmSeleccionarPotrero"
        Me.Opacity = 1
        Me.Text = "_intl_Pot_TituloSeleccionPotrero_"
        Me.ResumeLayout(False)

    End Sub

End Class
