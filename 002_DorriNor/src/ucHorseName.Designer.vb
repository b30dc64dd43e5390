<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucHorseName
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblNombre As CommonUI.MGBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblRP As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPelo As System.Windows.Forms.Label
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblNombre = New CommonUI.MGBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblPelo = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblRP = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblID = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Transparent
        Me.lblNombre.ColorFinal = System.Drawing.Color.Sienna
        Me.lblNombre.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.lblNombre.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.lblNombre.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.lblNombre.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(5, 5)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(402, 28)
        Me.lblNombre.TabIndex = 0
        Me.lblNombre.Text = "[nombre]"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblPelo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblRP)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblID)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.DockPadding.All = 3
        Me.Panel1.Location = New System.Drawing.Point(5, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(402, 24)
        Me.Panel1.TabIndex = 2
        '
        'lblPelo
        '
        Me.lblPelo.AutoSize = True
        Me.lblPelo.BackColor = System.Drawing.Color.Transparent
        Me.lblPelo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPelo.Location = New System.Drawing.Point(176, 3)
        Me.lblPelo.Name = "lblPelo"
        Me.lblPelo.Size = New System.Drawing.Size(38, 17)
        Me.lblPelo.TabIndex = 5
        Me.lblPelo.Text = "[Pelo]"
        Me.lblPelo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(123, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "_intl_L_Pelo_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRP
        '
        Me.lblRP.AutoSize = True
        Me.lblRP.BackColor = System.Drawing.Color.Transparent
        Me.lblRP.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRP.Location = New System.Drawing.Point(94, 3)
        Me.lblRP.Name = "lblRP"
        Me.lblRP.Size = New System.Drawing.Size(29, 17)
        Me.lblRP.TabIndex = 3
        Me.lblRP.Text = "[RP]"
        Me.lblRP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(65, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "_intl_L_RP_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.BackColor = System.Drawing.Color.Transparent
        Me.lblID.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblID.Location = New System.Drawing.Point(37, 3)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(28, 17)
        Me.lblID.TabIndex = 1
        Me.lblID.Text = "[ID]"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "_intl_L_BU_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MgSeparador1
        '
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MgSeparador1.Location = New System.Drawing.Point(5, 57)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(402, 4)
        Me.MgSeparador1.TabIndex = 3
        '
        'ucHorseName
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.lblNombre)
        Me.DockPadding.Left = 5
        Me.DockPadding.Right = 5
        Me.DockPadding.Top = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucHorseName"
        Me.Size = New System.Drawing.Size(412, 61)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
