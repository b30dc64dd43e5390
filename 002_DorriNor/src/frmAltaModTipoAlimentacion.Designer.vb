Partial Public Class frmAltaModTipoAlimentacion
    Inherits CommonUI.VentanaBase

    'Code clean-up: The following procedure is necessary for the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnAgregar As CommonUI.MGButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents lblCategoria As System.Windows.Forms.Label
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents txtNombreTipo As System.Windows.Forms.TextBox

    Private components As System.ComponentModel.IContainer

    '[832] Proyecto Alimentación R2 / GAP 338
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnAgregar = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.lblCategoria = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNombreTipo = New System.Windows.Forms.TextBox
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.SuspendLayout()
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(14, 78)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(369, 6)
        Me.MgSeparador1.TabIndex = 37
        '
        'btnAgregar
        '
        Me.btnAgregar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregar.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregar.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar.Location = New System.Drawing.Point(144, 90)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(109, 31)
        Me.btnAgregar.TabIndex = 1
        Me.btnAgregar.Text = "_intl_Feed_Aceptar_"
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
        Me.btnSalir.Location = New System.Drawing.Point(261, 90)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(112, 31)
        Me.btnSalir.TabIndex = 2
        Me.btnSalir.Text = "_intl_Feed_Cancelar_"
        '
        'lblCategoria
        '
        Me.lblCategoria.BackColor = System.Drawing.Color.Transparent
        Me.lblCategoria.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoria.Location = New System.Drawing.Point(10, 9)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(179, 17)
        Me.lblCategoria.TabIndex = 47
        Me.lblCategoria.Text = "_intl_Feed_Feed_"
        Me.lblCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(-37, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 17)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "_intl_Feed_Nombre:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombreTipo
        '
        Me.txtNombreTipo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNombreTipo.Location = New System.Drawing.Point(119, 47)
        Me.txtNombreTipo.MaxLength = 30
        Me.txtNombreTipo.Name = "txtNombreTipo"
        Me.txtNombreTipo.Size = New System.Drawing.Size(216, 21)
        Me.txtNombreTipo.TabIndex = 0
        Me.txtNombreTipo.Text = ""
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(18, 29)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(369, 6)
        Me.MgSeparador2.TabIndex = 50
        '
        'frmAltaModTipoAlimentacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(383, 127)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.txtNombreTipo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCategoria)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnAgregar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAltaModTipoAlimentacion"
        Me.Opacity = 1
        Me.Text = "_intl_Feed_NuevoTipoAlimentacion_"
        Me.ResumeLayout(False)

    End Sub

End Class
