Partial Class frmAgregarModificarAsociacion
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
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txbNombre = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCancelar = New CommonUI.MGButton
        Me.btnAceptar = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.SuspendLayout()
        '
        'txbNombre
        '
        Me.txbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbNombre.Location = New System.Drawing.Point(152, 12)
        Me.txbNombre.MaxLength = 50
        Me.txbNombre.Name = "txbNombre"
        Me.txbNombre.Size = New System.Drawing.Size(188, 21)
        Me.txbNombre.TabIndex = 0
        Me.txbNombre.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "_intl_L_Asociacion_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Alineartexto = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnCancelar.Location = New System.Drawing.Point(252, 61)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 27)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "_intl_Cancelar_"
        '
        'btnAceptar
        '
        Me.btnAceptar.Alineartexto = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnAceptar.Location = New System.Drawing.Point(144, 61)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(100, 27)
        Me.btnAceptar.TabIndex = 6
        Me.btnAceptar.Text = "_intl_OK_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(116, 49)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(242, 6)
        Me.MgSeparador1.TabIndex = 7
        '
        'frmAgregarModificarAsociacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(357, 97)
        Me.Controls.Add(Me.txbNombre)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmAgregarModificarAsociacion"
        Me.Opacity = 1
        Me.Text = "_intl_Asoc_TituloAgregarModificarAsoc_"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents txbNombre As System.Windows.Forms.TextBox
End Class
