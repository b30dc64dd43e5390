Option Explicit On 

Partial Class frmPrintPreview
    Inherits CommonUI.VentanaBase
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents MgButton1 As CommonUI.MGButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MgButton2 As CommonUI.MGButton
    Friend WithEvents pageSetupForm As System.Windows.Forms.PageSetupDialog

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.MgButton1 = New CommonUI.MGButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MgButton2 = New CommonUI.MGButton
        Me.pageSetupForm = New System.Windows.Forms.PageSetupDialog
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.BackColor = System.Drawing.Color.Sienna
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(10, 10)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(448, 468)
        Me.PrintPreviewControl1.TabIndex = 0
        Me.PrintPreviewControl1.Zoom = 0.3
        '
        'MgButton1
        '
        Me.MgButton1.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.MgButton1.ColorBorde = System.Drawing.Color.Black
        Me.MgButton1.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.MgButton1.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.MgButton1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.MgButton1.ColorFinalOver = System.Drawing.Color.Sienna
        Me.MgButton1.ColorInicial = System.Drawing.Color.Peru
        Me.MgButton1.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.MgButton1.ColorInicialOver = System.Drawing.Color.Sienna
        Me.MgButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MgButton1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.MgButton1.Location = New System.Drawing.Point(40, 421)
        Me.MgButton1.Name = "MgButton1"
        Me.MgButton1.Size = New System.Drawing.Size(150, 36)
        Me.MgButton1.TabIndex = 1
        Me.MgButton1.Text = "Imprimir!"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.MgButton2)
        Me.Panel1.Controls.Add(Me.MgButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(458, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(222, 468)
        Me.Panel1.TabIndex = 2
        '
        'MgButton2
        '
        Me.MgButton2.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.MgButton2.ColorBorde = System.Drawing.Color.Black
        Me.MgButton2.ColorBordeFocus = System.Drawing.Color.Black
        Me.MgButton2.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.MgButton2.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.MgButton2.ColorFinalOver = System.Drawing.Color.WhiteSmoke
        Me.MgButton2.ColorInicial = System.Drawing.Color.Peru
        Me.MgButton2.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.MgButton2.ColorInicialOver = System.Drawing.Color.Black
        Me.MgButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MgButton2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.MgButton2.Location = New System.Drawing.Point(53, 31)
        Me.MgButton2.Name = "MgButton2"
        Me.MgButton2.Size = New System.Drawing.Size(100, 50)
        Me.MgButton2.TabIndex = 2
        Me.MgButton2.Text = "Page setup..."
        '
        'frmPrintPreview
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(690, 488)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.DockPadding.All = 10
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmPrintPreview"
        Me.Opacity = 1
        Me.Text = "Vista previa"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
