<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModificarComentario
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
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents txtComentario As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label4 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnAceptar = New CommonUI.MGButton
        Me.btnCancelar = New CommonUI.MGButton
        Me.txtComentario = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(207, 16)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "_intl_Datos_Comentario:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(58, 132)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(283, 8)
        Me.MgSeparador1.TabIndex = 45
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
        Me.btnAceptar.Location = New System.Drawing.Point(116, 150)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(100, 30)
        Me.btnAceptar.TabIndex = 47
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
        Me.btnCancelar.Location = New System.Drawing.Point(225, 150)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 30)
        Me.btnCancelar.TabIndex = 46
        Me.btnCancelar.Text = "_intl_Cancelar_"
        '
        'txtComentario
        '
        Me.txtComentario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComentario.Location = New System.Drawing.Point(7, 37)
        Me.txtComentario.Multiline = True
        Me.txtComentario.Name = "txtComentario"
        Me.txtComentario.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComentario.Size = New System.Drawing.Size(315, 85)
        Me.txtComentario.TabIndex = 48
        Me.txtComentario.Text = ""
        '
        'frmModificarComentario
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(334, 192)
        Me.Controls.Add(Me.txtComentario)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmModificarComentario"
        Me.Opacity = 1
        Me.Text = "_intl_Titulo_ModificarComentario_"
        Me.ResumeLayout(False)

    End Sub

End Class
