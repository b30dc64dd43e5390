Partial Class frmAbout
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ControlMiBoton1 As CommonUI.MGButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbout))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ControlMiBoton1 = New CommonUI.MGButton
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblVersion)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(6, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(547, 229)
        Me.Panel1.TabIndex = 0
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Brown
        Me.lblVersion.Location = New System.Drawing.Point(379, 1)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(165, 44)
        Me.lblVersion.TabIndex = 4
        Me.lblVersion.Text = "v. 2.1.3"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-11, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(560, 44)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "www.vendor-site.example"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(155, 189)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(378, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "info@vendor-site.example"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 190)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "_intl_about_CONTACTO_"
        '
        'ControlMiBoton1
        '
        Me.ControlMiBoton1.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.ControlMiBoton1.ColorBorde = System.Drawing.Color.Black
        Me.ControlMiBoton1.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.ControlMiBoton1.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.ControlMiBoton1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.ControlMiBoton1.ColorFinalOver = System.Drawing.Color.Sienna
        Me.ControlMiBoton1.ColorInicial = System.Drawing.Color.Peru
        Me.ControlMiBoton1.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.ControlMiBoton1.ColorInicialOver = System.Drawing.Color.Sienna
        Me.ControlMiBoton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ControlMiBoton1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ControlMiBoton1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ControlMiBoton1.Location = New System.Drawing.Point(420, 243)
        Me.ControlMiBoton1.Name = "ControlMiBoton1"
        Me.ControlMiBoton1.Size = New System.Drawing.Size(132, 39)
        Me.ControlMiBoton1.TabIndex = 1
        Me.ControlMiBoton1.Text = "_intl_About_VOLVER_"
        '
        'frmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(558, 290)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ControlMiBoton1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAbout"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_TituloAbout_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
