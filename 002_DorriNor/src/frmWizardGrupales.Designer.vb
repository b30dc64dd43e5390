Partial Class frmWizardGrupales
    Inherits CommonUI.VentanaBase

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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTituloPaso As System.Windows.Forms.Label
    Friend WithEvents pbPaso As System.Windows.Forms.PictureBox
    Friend WithEvents lblDescPaso As System.Windows.Forms.Label
    Friend WithEvents pnlPasos As System.Windows.Forms.Panel
    Friend WithEvents btnSiguiente As CommonUI.MGButton
    Friend WithEvents btnAnterior As CommonUI.MGButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnAnterior = New CommonUI.MGButton
        Me.btnSiguiente = New CommonUI.MGButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblDescPaso = New System.Windows.Forms.Label
        Me.lblTituloPaso = New System.Windows.Forms.Label
        Me.pbPaso = New System.Windows.Forms.PictureBox
        Me.pnlPasos = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnAnterior)
        Me.Panel1.Controls.Add(Me.btnSiguiente)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 420)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 50)
        Me.Panel1.TabIndex = 0
        '
        'btnAnterior
        '
        Me.btnAnterior.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAnterior.ColorBorde = System.Drawing.Color.Black
        Me.btnAnterior.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAnterior.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAnterior.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAnterior.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAnterior.ColorInicial = System.Drawing.Color.Peru
        Me.btnAnterior.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAnterior.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAnterior.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnterior.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAnterior.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.Location = New System.Drawing.Point(238, 7)
        Me.btnAnterior.MargenIcono = 4
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(124, 34)
        Me.btnAnterior.TabIndex = 2
        Me.btnAnterior.Text = "_intl_Anterior_"
        '
        'btnSiguiente
        '
        Me.btnSiguiente.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSiguiente.ColorBorde = System.Drawing.Color.Black
        Me.btnSiguiente.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSiguiente.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSiguiente.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSiguiente.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSiguiente.ColorInicial = System.Drawing.Color.Peru
        Me.btnSiguiente.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSiguiente.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSiguiente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSiguiente.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSiguiente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.Location = New System.Drawing.Point(367, 7)
        Me.btnSiguiente.MargenIcono = 4
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(124, 34)
        Me.btnSiguiente.TabIndex = 1
        Me.btnSiguiente.Text = "_intl_Siguiente_"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblDescPaso)
        Me.Panel2.Controls.Add(Me.lblTituloPaso)
        Me.Panel2.Controls.Add(Me.pbPaso)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(500, 70)
        Me.Panel2.TabIndex = 1
        '
        'lblDescPaso
        '
        Me.lblDescPaso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescPaso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescPaso.Location = New System.Drawing.Point(84, 29)
        Me.lblDescPaso.Name = "lblDescPaso"
        Me.lblDescPaso.Size = New System.Drawing.Size(407, 32)
        Me.lblDescPaso.TabIndex = 2
        Me.lblDescPaso.Text = "Descripción"
        '
        'lblTituloPaso
        '
        Me.lblTituloPaso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTituloPaso.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloPaso.Location = New System.Drawing.Point(84, 7)
        Me.lblTituloPaso.Name = "lblTituloPaso"
        Me.lblTituloPaso.Size = New System.Drawing.Size(397, 16)
        Me.lblTituloPaso.TabIndex = 1
        Me.lblTituloPaso.Text = "Titulo"
        '
        'pbPaso
        '
        Me.pbPaso.Location = New System.Drawing.Point(16, 10)
        Me.pbPaso.Name = "pbPaso"
        Me.pbPaso.Size = New System.Drawing.Size(48, 48)
        Me.pbPaso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPaso.TabIndex = 0
        Me.pbPaso.TabStop = False
        '
        'pnlPasos
        '
        Me.pnlPasos.BackColor = System.Drawing.Color.Transparent
        Me.pnlPasos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPasos.Location = New System.Drawing.Point(0, 70)
        Me.pnlPasos.Name = "pnlPasos"
        Me.pnlPasos.Size = New System.Drawing.Size(500, 350)
        Me.pnlPasos.TabIndex = 2
        '
        'frmWizardGrupales
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(500, 470)
        Me.Controls.Add(Me.pnlPasos)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmWizardGrupales"
        Me.Opacity = 1
        Me.Text = "_intl_Multiple_TituloAsistenteAccionesGrupales_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
