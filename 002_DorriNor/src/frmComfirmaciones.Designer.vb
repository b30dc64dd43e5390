Partial Class frmComfirmacionPreñez
    Inherits CommonUI.VentanaBase


#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSi As CommonUI.MGButton
    Friend WithEvents btnNo As CommonUI.MGButton
    Friend WithEvents UcHorseName1 As ucHorseName

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSi = New CommonUI.MGButton()
        Me.btnNo = New CommonUI.MGButton()
        Me.UcHorseName1 = New ucHorseName()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(63, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(231, 23)
        Me.Label1.TabIndex = 23
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 23)
        Me.Label2.TabIndex = 24
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSi
        '
        Me.btnSi.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSi.ColorBorde = System.Drawing.Color.Black
        Me.btnSi.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSi.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSi.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSi.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSi.ColorInicial = System.Drawing.Color.Peru
        Me.btnSi.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSi.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSi.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSi.Location = New System.Drawing.Point(50, 138)
        Me.btnSi.Name = "btnSi"
        Me.btnSi.Size = New System.Drawing.Size(118, 32)
        Me.btnSi.TabIndex = 25
        Me.btnSi.Text = "_intl_SI_"
        '
        'btnNo
        '
        Me.btnNo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNo.ColorBorde = System.Drawing.Color.Black
        Me.btnNo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnNo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnNo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnNo.ColorInicial = System.Drawing.Color.Peru
        Me.btnNo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.Location = New System.Drawing.Point(189, 138)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(118, 32)
        Me.btnNo.TabIndex = 26
        Me.btnNo.Text = "_intl_NO_"
        '
        'UcHorseName1
        '
        Me.UcHorseName1.BackColor = System.Drawing.Color.Transparent
        Me.UcHorseName1.Caballo = Nothing
        Me.UcHorseName1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcHorseName1.DockPadding.Left = 5
        Me.UcHorseName1.DockPadding.Right = 5
        Me.UcHorseName1.DockPadding.Top = 5
        Me.UcHorseName1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcHorseName1.Location = New System.Drawing.Point(0, 0)
        Me.UcHorseName1.Name = "UcHorseName1"
        Me.UcHorseName1.Size = New System.Drawing.Size(357, 61)
        Me.UcHorseName1.TabIndex = 27
        '
        'frmComfirmacionPreñez
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(357, 177)
        Me.ControlBox = False
        Me.Controls.Add(Me.UcHorseName1)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnSi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmComfirmacionPreñez"
        Me.Opacity = 1
        Me.Text = "_intl_Preñez_TituloPreñez_"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
