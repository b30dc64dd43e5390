<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeleccionarPotEst
    Inherits CommonUI.VentanaBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnVerEstablos As CommonUI.MGButton
    Friend WithEvents btnVerPotreros As CommonUI.MGButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnVerEstablos = New CommonUI.MGButton
        Me.btnVerPotreros = New CommonUI.MGButton
        Me.SuspendLayout()
        '
        'btnVerEstablos
        '
        Me.btnVerEstablos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVerEstablos.ColorBorde = System.Drawing.Color.Black
        Me.btnVerEstablos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVerEstablos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnVerEstablos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnVerEstablos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnVerEstablos.ColorInicial = System.Drawing.Color.Peru
        Me.btnVerEstablos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVerEstablos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnVerEstablos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerEstablos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVerEstablos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerEstablos.Location = New System.Drawing.Point(20, 13)
        Me.btnVerEstablos.Name = "btnVerEstablos"
        Me.btnVerEstablos.Size = New System.Drawing.Size(168, 50)
        Me.btnVerEstablos.TabIndex = 2
        Me.btnVerEstablos.Text = "Ver Establos"
        '
        'btnVerPotreros
        '
        Me.btnVerPotreros.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVerPotreros.ColorBorde = System.Drawing.Color.Black
        Me.btnVerPotreros.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVerPotreros.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnVerPotreros.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnVerPotreros.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnVerPotreros.ColorInicial = System.Drawing.Color.Peru
        Me.btnVerPotreros.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVerPotreros.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnVerPotreros.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerPotreros.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVerPotreros.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerPotreros.Location = New System.Drawing.Point(214, 13)
        Me.btnVerPotreros.Name = "btnVerPotreros"
        Me.btnVerPotreros.Size = New System.Drawing.Size(168, 50)
        Me.btnVerPotreros.TabIndex = 3
        Me.btnVerPotreros.Text = "Ver Potreros"
        '
        'frmSeleccionarPotEst
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(402, 77)
        Me.Controls.Add(Me.btnVerPotreros)
        Me.Controls.Add(Me.btnVerEstablos)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSeleccionarPotEst"
        Me.Opacity = 1
        Me.Text = "Seleccione Potreros o Establos"
        Me.ResumeLayout(False)

    End Sub

End Class
