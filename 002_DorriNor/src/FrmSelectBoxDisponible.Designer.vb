Partial Class frmSelectBoxDisponible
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnSeleccionar As CommonUI.MGButton
    Friend WithEvents tvwBoxesDisponibles As System.Windows.Forms.TreeView
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSalir = New CommonUI.MGButton
        Me.btnSeleccionar = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.tvwBoxesDisponibles = New System.Windows.Forms.TreeView
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "_intl_Barn_BoxesDisponibles:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnSalir.Location = New System.Drawing.Point(156, 271)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(101, 32)
        Me.btnSalir.TabIndex = 2
        Me.btnSalir.Text = "_intl_BARN_Salir_"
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
        Me.btnSeleccionar.Location = New System.Drawing.Point(18, 271)
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.Size = New System.Drawing.Size(132, 32)
        Me.btnSeleccionar.TabIndex = 1
        Me.btnSeleccionar.Text = "_intl_BARN_Seleccionar_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(15, 255)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(262, 7)
        Me.MgSeparador1.TabIndex = 4
        '
        'tvwBoxesDisponibles
        '
        Me.tvwBoxesDisponibles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvwBoxesDisponibles.ImageIndex = -1
        Me.tvwBoxesDisponibles.Location = New System.Drawing.Point(12, 31)
        Me.tvwBoxesDisponibles.Name = "tvwBoxesDisponibles"
        Me.tvwBoxesDisponibles.SelectedImageIndex = -1
        Me.tvwBoxesDisponibles.Size = New System.Drawing.Size(251, 214)
        Me.tvwBoxesDisponibles.TabIndex = 0
        '
        'frmSelectBoxDisponible
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(275, 313)
        Me.Controls.Add(Me.tvwBoxesDisponibles)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnSeleccionar)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmSelectBoxDisponible"
        Me.Opacity = 1
        Me.Text = "_intl_Barn_TituloSeleccionBoxDisponible_"
        Me.ResumeLayout(False)

    End Sub

End Class
