<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIngresoMultiplePelos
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
    Friend WithEvents txtMasivo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnGuardarTodo As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents pbIconoMultiple As System.Windows.Forms.PictureBox
    Friend WithEvents btnSalir As CommonUI.MGButton

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtMasivo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnGuardarTodo = New CommonUI.MGButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.pbIconoMultiple = New System.Windows.Forms.PictureBox
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.btnSalir = New CommonUI.MGButton
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtMasivo
        '
        Me.txtMasivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMasivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMasivo.Location = New System.Drawing.Point(15, 111)
        Me.txtMasivo.Multiline = True
        Me.txtMasivo.Name = "txtMasivo"
        Me.txtMasivo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMasivo.Size = New System.Drawing.Size(406, 270)
        Me.txtMasivo.TabIndex = 0
        Me.txtMasivo.Text = ""
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(15, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(246, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_IngreseLosValoresUnoPorLinea:_"
        '
        'btnGuardarTodo
        '
        Me.btnGuardarTodo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardarTodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardarTodo.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardarTodo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardarTodo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGuardarTodo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGuardarTodo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGuardarTodo.ColorInicial = System.Drawing.Color.Peru
        Me.btnGuardarTodo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardarTodo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGuardarTodo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardarTodo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGuardarTodo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarTodo.Location = New System.Drawing.Point(134, 410)
        Me.btnGuardarTodo.Name = "btnGuardarTodo"
        Me.btnGuardarTodo.Size = New System.Drawing.Size(172, 31)
        Me.btnGuardarTodo.TabIndex = 1
        Me.btnGuardarTodo.Text = "_intl_GuardarTodos_"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.pbIconoMultiple)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(436, 83)
        Me.Panel1.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(81, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(342, 43)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "_intl_PelosDesc_"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Brown
        Me.Label2.Location = New System.Drawing.Point(81, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(341, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "_intl_Pelos_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbIconoMultiple
        '
        Me.pbIconoMultiple.Location = New System.Drawing.Point(8, 8)
        Me.pbIconoMultiple.Name = "pbIconoMultiple"
        Me.pbIconoMultiple.Size = New System.Drawing.Size(64, 64)
        Me.pbIconoMultiple.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbIconoMultiple.TabIndex = 0
        Me.pbIconoMultiple.TabStop = False
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(29, 279)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(382, 7)
        Me.MgSeparador1.TabIndex = 8
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(56, 391)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(382, 7)
        Me.MgSeparador2.TabIndex = 10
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
        Me.btnSalir.Location = New System.Drawing.Point(313, 410)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(108, 31)
        Me.btnSalir.TabIndex = 2
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'frmIngresoMultiplePelos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(436, 452)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnGuardarTodo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtMasivo)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(442, 484)
        Me.Name = "frmIngresoMultiplePelos"
        Me.Opacity = 1
        Me.Text = "_intl_MUL_TituloIngresoMultiple_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
