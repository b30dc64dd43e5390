Partial Class ucWzAccGrupalesP3
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbCopiar As System.Windows.Forms.RadioButton
    Friend WithEvents rbUnoAUno As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rPnlCopiar As CommonUI.MGRoundPanel
    Friend WithEvents rPnlUnoAUno As CommonUI.MGRoundPanel
    Friend WithEvents lblComentario As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgRoundPanel1 As CommonUI.MGRoundPanel
    Friend WithEvents lblCantCaballos As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rbCopiar = New System.Windows.Forms.RadioButton
        Me.rbUnoAUno = New System.Windows.Forms.RadioButton
        Me.rPnlCopiar = New CommonUI.MGRoundPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.rPnlUnoAUno = New CommonUI.MGRoundPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblComentario = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.MgRoundPanel1 = New CommonUI.MGRoundPanel
        Me.lblCantCaballos = New System.Windows.Forms.Label
        Me.rPnlCopiar.SuspendLayout()
        Me.rPnlUnoAUno.SuspendLayout()
        Me.MgRoundPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbCopiar
        '
        Me.rbCopiar.Checked = True
        Me.rbCopiar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCopiar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.rbCopiar.Location = New System.Drawing.Point(41, 54)
        Me.rbCopiar.Name = "rbCopiar"
        Me.rbCopiar.Size = New System.Drawing.Size(408, 24)
        Me.rbCopiar.TabIndex = 0
        Me.rbCopiar.TabStop = True
        Me.rbCopiar.Text = "Copiar información a todos los caballos"
        '
        'rbUnoAUno
        '
        Me.rbUnoAUno.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbUnoAUno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.rbUnoAUno.Location = New System.Drawing.Point(41, 181)
        Me.rbUnoAUno.Name = "rbUnoAUno"
        Me.rbUnoAUno.Size = New System.Drawing.Size(337, 24)
        Me.rbUnoAUno.TabIndex = 2
        Me.rbUnoAUno.Text = "Ingresar uno a uno"
        '
        'rPnlCopiar
        '
        Me.rPnlCopiar.BackColor = System.Drawing.Color.SeaShell
        Me.rPnlCopiar.BorderRadius = 32
        Me.rPnlCopiar.Controls.Add(Me.Label2)
        Me.rPnlCopiar.DockPadding.All = 15
        Me.rPnlCopiar.Location = New System.Drawing.Point(67, 80)
        Me.rPnlCopiar.Name = "rPnlCopiar"
        Me.rPnlCopiar.Size = New System.Drawing.Size(379, 66)
        Me.rPnlCopiar.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(15, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(347, 36)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "La información que ingrese será copiada a cada caballo, permitiéndole que solo la" & _
            " ingrese una vez."
        '
        'rPnlUnoAUno
        '
        Me.rPnlUnoAUno.BackColor = System.Drawing.Color.SeaShell
        Me.rPnlUnoAUno.BorderRadius = 32
        Me.rPnlUnoAUno.Controls.Add(Me.Label1)
        Me.rPnlUnoAUno.DockPadding.All = 15
        Me.rPnlUnoAUno.Location = New System.Drawing.Point(67, 208)
        Me.rPnlUnoAUno.Name = "rPnlUnoAUno"
        Me.rPnlUnoAUno.Size = New System.Drawing.Size(379, 69)
        Me.rPnlUnoAUno.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(349, 39)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Permite ingresar los datos a cada caballo de la lista independientemente, permiti" & _
            "endo ingresar para cada uno datos distintos."
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(20, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(433, 22)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Seleccione cual es el modo en el cual ingresará la información:"
        '
        'lblComentario
        '
        Me.lblComentario.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComentario.Location = New System.Drawing.Point(67, 154)
        Me.lblComentario.Name = "lblComentario"
        Me.lblComentario.Size = New System.Drawing.Size(404, 32)
        Me.lblComentario.TabIndex = 8
        Me.lblComentario.Text = "NOTA: Las medidas no se pueden copiar a todos los caballos"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(29, 294)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(443, 6)
        Me.MgSeparador1.TabIndex = 9
        '
        'MgRoundPanel1
        '
        Me.MgRoundPanel1.BackColor = System.Drawing.Color.White
        Me.MgRoundPanel1.BorderRadius = 32
        Me.MgRoundPanel1.Controls.Add(Me.lblCantCaballos)
        Me.MgRoundPanel1.DockPadding.Bottom = 6
        Me.MgRoundPanel1.DockPadding.Left = 10
        Me.MgRoundPanel1.DockPadding.Right = 8
        Me.MgRoundPanel1.DockPadding.Top = 6
        Me.MgRoundPanel1.Location = New System.Drawing.Point(64, 305)
        Me.MgRoundPanel1.Name = "MgRoundPanel1"
        Me.MgRoundPanel1.Size = New System.Drawing.Size(373, 36)
        Me.MgRoundPanel1.TabIndex = 10
        '
        'lblCantCaballos
        '
        Me.lblCantCaballos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCantCaballos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantCaballos.ForeColor = System.Drawing.Color.Firebrick
        Me.lblCantCaballos.Location = New System.Drawing.Point(10, 6)
        Me.lblCantCaballos.Name = "lblCantCaballos"
        Me.lblCantCaballos.Size = New System.Drawing.Size(355, 24)
        Me.lblCantCaballos.TabIndex = 0
        Me.lblCantCaballos.Text = "[Cant caballos]"
        Me.lblCantCaballos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucWzAccGrupalesP3
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.MgRoundPanel1)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.lblComentario)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.rPnlUnoAUno)
        Me.Controls.Add(Me.rPnlCopiar)
        Me.Controls.Add(Me.rbUnoAUno)
        Me.Controls.Add(Me.rbCopiar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucWzAccGrupalesP3"
        Me.Size = New System.Drawing.Size(500, 350)
        Me.rPnlCopiar.ResumeLayout(False)
        Me.rPnlUnoAUno.ResumeLayout(False)
        Me.MgRoundPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
