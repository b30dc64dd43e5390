Partial Class frmSelTipoArbol
    Inherits CommonUI.VentanaBase
    Friend WithEvents MgBar1 As CommonUI.MGBar
    Friend WithEvents btnArbol3ra As CommonUI.MGButton
    Friend WithEvents btnArbol5ta As CommonUI.MGButton
    Friend WithEvents checkUsarColores As System.Windows.Forms.CheckBox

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

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MgBar1 = New CommonUI.MGBar
        Me.btnArbol3ra = New CommonUI.MGButton
        Me.btnArbol5ta = New CommonUI.MGButton
        Me.checkUsarColores = New System.Windows.Forms.CheckBox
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
        Me.MgBar1.Size = New System.Drawing.Size(338, 38)
        Me.MgBar1.TabIndex = 0
        Me.MgBar1.Text = "_intl_TipoDeArbolAImprimir_"
        '
        'btnArbol3ra
        '
        Me.btnArbol3ra.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnArbol3ra.ColorBorde = System.Drawing.Color.Black
        Me.btnArbol3ra.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnArbol3ra.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnArbol3ra.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnArbol3ra.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnArbol3ra.ColorInicial = System.Drawing.Color.Peru
        Me.btnArbol3ra.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnArbol3ra.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnArbol3ra.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnArbol3ra.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArbol3ra.Location = New System.Drawing.Point(18, 50)
        Me.btnArbol3ra.Name = "btnArbol3ra"
        Me.btnArbol3ra.Size = New System.Drawing.Size(139, 38)
        Me.btnArbol3ra.TabIndex = 1
        Me.btnArbol3ra.Text = "_intl_Hasta3raGeneracion_"
        '
        'btnArbol5ta
        '
        Me.btnArbol5ta.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnArbol5ta.ColorBorde = System.Drawing.Color.Black
        Me.btnArbol5ta.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnArbol5ta.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnArbol5ta.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnArbol5ta.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnArbol5ta.ColorInicial = System.Drawing.Color.Peru
        Me.btnArbol5ta.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnArbol5ta.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnArbol5ta.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnArbol5ta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArbol5ta.Location = New System.Drawing.Point(181, 50)
        Me.btnArbol5ta.Name = "btnArbol5ta"
        Me.btnArbol5ta.Size = New System.Drawing.Size(139, 38)
        Me.btnArbol5ta.TabIndex = 2
        Me.btnArbol5ta.Text = "_intl_Hasta5taGeneracion_"
        '
        'checkUsarColores
        '
        Me.checkUsarColores.BackColor = System.Drawing.Color.Transparent
        Me.checkUsarColores.Checked = True
        Me.checkUsarColores.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkUsarColores.Location = New System.Drawing.Point(65, 97)
        Me.checkUsarColores.Name = "checkUsarColores"
        Me.checkUsarColores.Size = New System.Drawing.Size(200, 24)
        Me.checkUsarColores.TabIndex = 3
        Me.checkUsarColores.Text = "_intl_UsarColores_"
        '
        'frmSelTipoArbol
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(338, 125)
        Me.Controls.Add(Me.checkUsarColores)
        Me.Controls.Add(Me.btnArbol5ta)
        Me.Controls.Add(Me.btnArbol3ra)
        Me.Controls.Add(Me.MgBar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSelTipoArbol"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  dorriNor"
        Me.ResumeLayout(False)

    End Sub
End Class
