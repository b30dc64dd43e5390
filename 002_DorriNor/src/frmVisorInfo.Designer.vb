<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisorInfo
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lnkVerHermanos As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkVerHijos As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkVerInfoCompleta As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkVerArbol As System.Windows.Forms.LinkLabel
    Friend WithEvents pbVerArbol As System.Windows.Forms.PictureBox
    Friend WithEvents pbInfoCompleta As System.Windows.Forms.PictureBox
    Friend WithEvents pbVerHijos As System.Windows.Forms.PictureBox
    Friend WithEvents pbVerHermanos As System.Windows.Forms.PictureBox
    Friend WithEvents panelFunciones As CommonUI.MGRoundPanel
    Friend WithEvents lnkVerAdjuntos As System.Windows.Forms.LinkLabel
    Friend WithEvents pbAdjuntos As System.Windows.Forms.PictureBox
    Friend WithEvents UcDatosCaballo1 As ucDatosCaballo
    Friend WithEvents MgNavegador1 As MGNavegador
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lnkModificarDatos As System.Windows.Forms.LinkLabel
    Friend WithEvents pbModificar As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.panelFunciones = New CommonUI.MGRoundPanel()
        Me.pbAdjuntos = New System.Windows.Forms.PictureBox()
        Me.lnkVerAdjuntos = New System.Windows.Forms.LinkLabel()
        Me.pbVerHermanos = New System.Windows.Forms.PictureBox()
        Me.pbVerHijos = New System.Windows.Forms.PictureBox()
        Me.pbInfoCompleta = New System.Windows.Forms.PictureBox()
        Me.lnkVerHermanos = New System.Windows.Forms.LinkLabel()
        Me.lnkVerHijos = New System.Windows.Forms.LinkLabel()
        Me.lnkVerInfoCompleta = New System.Windows.Forms.LinkLabel()
        Me.pbVerArbol = New System.Windows.Forms.PictureBox()
        Me.lnkVerArbol = New System.Windows.Forms.LinkLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.UcDatosCaballo1 = New ucDatosCaballo()
        Me.MgNavegador1 = New MGNavegador()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.MgSeparador2 = New CommonUI.MGSeparador()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pbModificar = New System.Windows.Forms.PictureBox()
        Me.lnkModificarDatos = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.panelFunciones.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelFunciones
        '
        Me.panelFunciones.BackColor = System.Drawing.Color.Bisque
        Me.panelFunciones.BorderRadius = 32
        Me.panelFunciones.Controls.Add(Me.pbAdjuntos)
        Me.panelFunciones.Controls.Add(Me.lnkVerAdjuntos)
        Me.panelFunciones.Controls.Add(Me.pbVerHermanos)
        Me.panelFunciones.Controls.Add(Me.pbVerHijos)
        Me.panelFunciones.Controls.Add(Me.pbInfoCompleta)
        Me.panelFunciones.Controls.Add(Me.lnkVerHermanos)
        Me.panelFunciones.Controls.Add(Me.lnkVerHijos)
        Me.panelFunciones.Controls.Add(Me.lnkVerInfoCompleta)
        Me.panelFunciones.Location = New System.Drawing.Point(14, 502)
        Me.panelFunciones.Name = "panelFunciones"
        Me.panelFunciones.Size = New System.Drawing.Size(240, 113)
        Me.panelFunciones.TabIndex = 21
        Me.panelFunciones.Visible = False
        '
        'pbAdjuntos
        '
        Me.pbAdjuntos.Location = New System.Drawing.Point(18, 92)
        Me.pbAdjuntos.Name = "pbAdjuntos"
        Me.pbAdjuntos.Size = New System.Drawing.Size(20, 20)
        Me.pbAdjuntos.TabIndex = 9
        Me.pbAdjuntos.TabStop = False
        '
        'lnkVerAdjuntos
        '
        Me.lnkVerAdjuntos.Location = New System.Drawing.Point(46, 93)
        Me.lnkVerAdjuntos.Name = "lnkVerAdjuntos"
        Me.lnkVerAdjuntos.Size = New System.Drawing.Size(180, 17)
        Me.lnkVerAdjuntos.TabIndex = 8
        Me.lnkVerAdjuntos.TabStop = True
        Me.lnkVerAdjuntos.Text = "_intl_Info_Adjuntos_"
        '
        'pbVerHermanos
        '
        Me.pbVerHermanos.Location = New System.Drawing.Point(18, 71)
        Me.pbVerHermanos.Name = "pbVerHermanos"
        Me.pbVerHermanos.Size = New System.Drawing.Size(20, 20)
        Me.pbVerHermanos.TabIndex = 7
        Me.pbVerHermanos.TabStop = False
        '
        'pbVerHijos
        '
        Me.pbVerHijos.Location = New System.Drawing.Point(18, 50)
        Me.pbVerHijos.Name = "pbVerHijos"
        Me.pbVerHijos.Size = New System.Drawing.Size(20, 20)
        Me.pbVerHijos.TabIndex = 6
        Me.pbVerHijos.TabStop = False
        '
        'pbInfoCompleta
        '
        Me.pbInfoCompleta.Location = New System.Drawing.Point(18, 28)
        Me.pbInfoCompleta.Name = "pbInfoCompleta"
        Me.pbInfoCompleta.Size = New System.Drawing.Size(20, 20)
        Me.pbInfoCompleta.TabIndex = 5
        Me.pbInfoCompleta.TabStop = False
        '
        'lnkVerHermanos
        '
        Me.lnkVerHermanos.Location = New System.Drawing.Point(46, 72)
        Me.lnkVerHermanos.Name = "lnkVerHermanos"
        Me.lnkVerHermanos.Size = New System.Drawing.Size(180, 17)
        Me.lnkVerHermanos.TabIndex = 3
        Me.lnkVerHermanos.TabStop = True
        Me.lnkVerHermanos.Text = "_intl_Info_Hermanos_"
        '
        'lnkVerHijos
        '
        Me.lnkVerHijos.Location = New System.Drawing.Point(46, 51)
        Me.lnkVerHijos.Name = "lnkVerHijos"
        Me.lnkVerHijos.Size = New System.Drawing.Size(180, 17)
        Me.lnkVerHijos.TabIndex = 2
        Me.lnkVerHijos.TabStop = True
        Me.lnkVerHijos.Text = "_intl_Info_Hijos_"
        '
        'lnkVerInfoCompleta
        '
        Me.lnkVerInfoCompleta.Location = New System.Drawing.Point(46, 30)
        Me.lnkVerInfoCompleta.Name = "lnkVerInfoCompleta"
        Me.lnkVerInfoCompleta.Size = New System.Drawing.Size(180, 17)
        Me.lnkVerInfoCompleta.TabIndex = 1
        Me.lnkVerInfoCompleta.TabStop = True
        Me.lnkVerInfoCompleta.Text = "_intl_Info_Info.Completa_"
        '
        'pbVerArbol
        '
        Me.pbVerArbol.Location = New System.Drawing.Point(39, 11)
        Me.pbVerArbol.Name = "pbVerArbol"
        Me.pbVerArbol.Size = New System.Drawing.Size(20, 20)
        Me.pbVerArbol.TabIndex = 4
        Me.pbVerArbol.TabStop = False
        '
        'lnkVerArbol
        '
        Me.lnkVerArbol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkVerArbol.Location = New System.Drawing.Point(67, 13)
        Me.lnkVerArbol.Name = "lnkVerArbol"
        Me.lnkVerArbol.Size = New System.Drawing.Size(180, 17)
        Me.lnkVerArbol.TabIndex = 0
        Me.lnkVerArbol.TabStop = True
        Me.lnkVerArbol.Text = "_intl_Info_VerArbol_"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 20
        '
        'UcDatosCaballo1
        '
        Me.UcDatosCaballo1.BackColor = System.Drawing.Color.Transparent
        Me.UcDatosCaballo1.CaballoAMostrar = Nothing
        Me.UcDatosCaballo1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcDatosCaballo1.DockPadding.Left = 5
        Me.UcDatosCaballo1.DockPadding.Right = 5
        Me.UcDatosCaballo1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcDatosCaballo1.Location = New System.Drawing.Point(0, 5)
        Me.UcDatosCaballo1.Name = "UcDatosCaballo1"
        Me.UcDatosCaballo1.Size = New System.Drawing.Size(480, 388)
        Me.UcDatosCaballo1.TabIndex = 22
        '
        'MgNavegador1
        '
        Me.MgNavegador1.BackColor = System.Drawing.Color.Transparent
        Me.MgNavegador1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MgNavegador1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgNavegador1.Location = New System.Drawing.Point(30, 2)
        Me.MgNavegador1.Name = "MgNavegador1"
        Me.MgNavegador1.Size = New System.Drawing.Size(420, 31)
        Me.MgNavegador1.TabIndex = 23
        '
        'MgSeparador1
        '
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MgSeparador1.Location = New System.Drawing.Point(0, 393)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(480, 6)
        Me.MgSeparador1.TabIndex = 24
        '
        'MgSeparador2
        '
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MgSeparador2.Location = New System.Drawing.Point(0, 436)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(480, 6)
        Me.MgSeparador2.TabIndex = 25
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.pbModificar)
        Me.Panel1.Controls.Add(Me.lnkModificarDatos)
        Me.Panel1.Controls.Add(Me.pbVerArbol)
        Me.Panel1.Controls.Add(Me.lnkVerArbol)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 399)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(480, 37)
        Me.Panel1.TabIndex = 26
        '
        'pbModificar
        '
        Me.pbModificar.Location = New System.Drawing.Point(259, 11)
        Me.pbModificar.Name = "pbModificar"
        Me.pbModificar.Size = New System.Drawing.Size(20, 20)
        Me.pbModificar.TabIndex = 6
        Me.pbModificar.TabStop = False
        '
        'lnkModificarDatos
        '
        Me.lnkModificarDatos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkModificarDatos.Location = New System.Drawing.Point(283, 13)
        Me.lnkModificarDatos.Name = "lnkModificarDatos"
        Me.lnkModificarDatos.Size = New System.Drawing.Size(180, 17)
        Me.lnkModificarDatos.TabIndex = 5
        Me.lnkModificarDatos.TabStop = True
        Me.lnkModificarDatos.Text = "_intl_Info_ModificarDatos..._"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.MgNavegador1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.DockPadding.Bottom = 2
        Me.Panel2.DockPadding.Left = 30
        Me.Panel2.DockPadding.Right = 30
        Me.Panel2.DockPadding.Top = 2
        Me.Panel2.Location = New System.Drawing.Point(0, 442)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(480, 35)
        Me.Panel2.TabIndex = 28
        '
        'frmVisorInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(480, 482)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.UcDatosCaballo1)
        Me.Controls.Add(Me.panelFunciones)
        Me.DockPadding.Top = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmVisorInfo"
        Me.Opacity = 1.0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "CRIO :: Datos del caballo"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.panelFunciones.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
