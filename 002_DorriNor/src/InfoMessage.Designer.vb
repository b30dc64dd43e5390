<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoMessage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents MgButton1 As CommonUI.MGButton
    Friend WithEvents panelArriba As System.Windows.Forms.Panel
    Friend WithEvents panelBotones As System.Windows.Forms.Panel
    Friend WithEvents BotonSI As CommonUI.MGButton
    Friend WithEvents BotonNO As CommonUI.MGButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTexto As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(InfoMessage))
        Me.panelArriba = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.panelBotones = New System.Windows.Forms.Panel
        Me.BotonNO = New CommonUI.MGButton
        Me.BotonSI = New CommonUI.MGButton
        Me.MgButton1 = New CommonUI.MGButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblTexto = New System.Windows.Forms.Label
        Me.panelArriba.SuspendLayout()
        Me.panelBotones.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelArriba
        '
        Me.panelArriba.BackColor = System.Drawing.Color.Peru
        Me.panelArriba.Controls.Add(Me.Label1)
        Me.panelArriba.Controls.Add(Me.PictureBox2)
        Me.panelArriba.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelArriba.Location = New System.Drawing.Point(0, 0)
        Me.panelArriba.Name = "panelArriba"
        Me.panelArriba.Size = New System.Drawing.Size(551, 20)
        Me.panelArriba.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SaddleBrown
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(531, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(531, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'panelBotones
        '
        Me.panelBotones.BackColor = System.Drawing.Color.Transparent
        Me.panelBotones.Controls.Add(Me.BotonNO)
        Me.panelBotones.Controls.Add(Me.BotonSI)
        Me.panelBotones.Controls.Add(Me.MgButton1)
        Me.panelBotones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelBotones.Location = New System.Drawing.Point(0, 173)
        Me.panelBotones.Name = "panelBotones"
        Me.panelBotones.Size = New System.Drawing.Size(551, 39)
        Me.panelBotones.TabIndex = 2
        '
        'BotonNO
        '
        Me.BotonNO.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BotonNO.ColorBorde = System.Drawing.Color.Black
        Me.BotonNO.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.BotonNO.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.BotonNO.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.BotonNO.ColorFinalOver = System.Drawing.Color.Sienna
        Me.BotonNO.ColorInicial = System.Drawing.Color.Peru
        Me.BotonNO.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.BotonNO.ColorInicialOver = System.Drawing.Color.Sienna
        Me.BotonNO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonNO.DialogResult = System.Windows.Forms.DialogResult.No
        Me.BotonNO.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonNO.Location = New System.Drawing.Point(198, 7)
        Me.BotonNO.Name = "BotonNO"
        Me.BotonNO.Size = New System.Drawing.Size(69, 24)
        Me.BotonNO.TabIndex = 2
        Me.BotonNO.Text = "_intl_NO_"
        Me.BotonNO.Visible = False
        '
        'BotonSI
        '
        Me.BotonSI.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BotonSI.ColorBorde = System.Drawing.Color.Black
        Me.BotonSI.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.BotonSI.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.BotonSI.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.BotonSI.ColorFinalOver = System.Drawing.Color.Sienna
        Me.BotonSI.ColorInicial = System.Drawing.Color.Peru
        Me.BotonSI.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.BotonSI.ColorInicialOver = System.Drawing.Color.Sienna
        Me.BotonSI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonSI.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.BotonSI.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSI.Location = New System.Drawing.Point(105, 7)
        Me.BotonSI.Name = "BotonSI"
        Me.BotonSI.Size = New System.Drawing.Size(69, 24)
        Me.BotonSI.TabIndex = 1
        Me.BotonSI.Text = "_intl_SI_"
        Me.BotonSI.Visible = False
        '
        'MgButton1
        '
        Me.MgButton1.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.MgButton1.ColorBorde = System.Drawing.Color.Black
        Me.MgButton1.ColorBordeFocus = System.Drawing.Color.Black
        Me.MgButton1.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.MgButton1.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.MgButton1.ColorFinalOver = System.Drawing.Color.WhiteSmoke
        Me.MgButton1.ColorInicial = System.Drawing.Color.Peru
        Me.MgButton1.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.MgButton1.ColorInicialOver = System.Drawing.Color.Black
        Me.MgButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MgButton1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.MgButton1.Location = New System.Drawing.Point(178, 8)
        Me.MgButton1.Name = "MgButton1"
        Me.MgButton1.Size = New System.Drawing.Size(0, 1)
        Me.MgButton1.TabIndex = 0
        Me.MgButton1.Text = "MgButton1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(55, 153)
        Me.Panel1.TabIndex = 4
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(10, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.lblTexto)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.DockPadding.Bottom = 5
        Me.Panel2.DockPadding.Right = 15
        Me.Panel2.DockPadding.Top = 10
        Me.Panel2.Location = New System.Drawing.Point(55, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(496, 153)
        Me.Panel2.TabIndex = 5
        '
        'lblTexto
        '
        Me.lblTexto.BackColor = System.Drawing.Color.Transparent
        Me.lblTexto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTexto.Location = New System.Drawing.Point(0, 10)
        Me.lblTexto.Name = "lblTexto"
        Me.lblTexto.Size = New System.Drawing.Size(481, 138)
        Me.lblTexto.TabIndex = 0
        Me.lblTexto.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'InfoMessage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(551, 212)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panelArriba)
        Me.Controls.Add(Me.panelBotones)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InfoMessage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "InfoMessage"
        Me.TopMost = True
        Me.panelArriba.ResumeLayout(False)
        Me.panelBotones.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
