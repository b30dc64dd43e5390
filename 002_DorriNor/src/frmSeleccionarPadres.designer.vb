<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeleccionarPadres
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LinkMadreS As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkPadreS As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnAsignarPadres As CommonUI.MGButton
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents pboxHembra As System.Windows.Forms.PictureBox
    Friend WithEvents pBoxMacho As System.Windows.Forms.PictureBox
    Friend WithEvents linkAgregarMadre As System.Windows.Forms.LinkLabel
    Friend WithEvents linkAgregarPadre As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSeleccionarPadrillo As CommonUI.MGButton
    Friend WithEvents btnSeleccionarYegua As CommonUI.MGButton
    Friend WithEvents lblPadrillo As System.Windows.Forms.Label
    Friend WithEvents lblYegua As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgRoundPanel1 As CommonUI.MGRoundPanel
    Friend WithEvents MgRoundPanel2 As CommonUI.MGRoundPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LinkMadreS = New System.Windows.Forms.LinkLabel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pboxHembra = New System.Windows.Forms.PictureBox
        Me.LinkPadreS = New System.Windows.Forms.LinkLabel
        Me.pBoxMacho = New System.Windows.Forms.PictureBox
        Me.btnSalir = New CommonUI.MGButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAsignarPadres = New CommonUI.MGButton
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.linkAgregarMadre = New System.Windows.Forms.LinkLabel
        Me.linkAgregarPadre = New System.Windows.Forms.LinkLabel
        Me.btnSeleccionarPadrillo = New CommonUI.MGButton
        Me.btnSeleccionarYegua = New CommonUI.MGButton
        Me.lblPadrillo = New System.Windows.Forms.Label
        Me.lblYegua = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.MgRoundPanel1 = New CommonUI.MGRoundPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.MgRoundPanel2 = New CommonUI.MGRoundPanel
        Me.MgRoundPanel1.SuspendLayout()
        Me.MgRoundPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LinkMadreS
        '
        Me.LinkMadreS.Enabled = False
        Me.LinkMadreS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkMadreS.Location = New System.Drawing.Point(153, 3)
        Me.LinkMadreS.Name = "LinkMadreS"
        Me.LinkMadreS.Size = New System.Drawing.Size(140, 18)
        Me.LinkMadreS.TabIndex = 0
        Me.LinkMadreS.TabStop = True
        Me.LinkMadreS.Text = "_intl_SelP_Quitar_"
        Me.LinkMadreS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Brown
        Me.Label11.Location = New System.Drawing.Point(101, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 13)
        Me.Label11.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Brown
        Me.Label10.Location = New System.Drawing.Point(101, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 12)
        Me.Label10.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "_intl_SelP_RP:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "_intl_SelP_BU:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pboxHembra
        '
        Me.pboxHembra.BackColor = System.Drawing.Color.Transparent
        Me.pboxHembra.Location = New System.Drawing.Point(351, 26)
        Me.pboxHembra.Name = "pboxHembra"
        Me.pboxHembra.Size = New System.Drawing.Size(36, 36)
        Me.pboxHembra.TabIndex = 15
        Me.pboxHembra.TabStop = False
        '
        'LinkPadreS
        '
        Me.LinkPadreS.Enabled = False
        Me.LinkPadreS.Location = New System.Drawing.Point(160, 2)
        Me.LinkPadreS.Name = "LinkPadreS"
        Me.LinkPadreS.Size = New System.Drawing.Size(140, 18)
        Me.LinkPadreS.TabIndex = 0
        Me.LinkPadreS.TabStop = True
        Me.LinkPadreS.Text = "_intl_SelP_Quitar_"
        Me.LinkPadreS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pBoxMacho
        '
        Me.pBoxMacho.BackColor = System.Drawing.Color.Transparent
        Me.pBoxMacho.Location = New System.Drawing.Point(20, 26)
        Me.pBoxMacho.Name = "pBoxMacho"
        Me.pBoxMacho.Size = New System.Drawing.Size(36, 36)
        Me.pBoxMacho.TabIndex = 16
        Me.pBoxMacho.TabStop = False
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(340, 208)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(201, 39)
        Me.btnSalir.TabIndex = 5
        Me.btnSalir.Text = "_intl_SelP_SALIR_"
        '
        'btnAsignarPadres
        '
        Me.btnAsignarPadres.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAsignarPadres.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAsignarPadres.ColorBorde = System.Drawing.Color.Black
        Me.btnAsignarPadres.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAsignarPadres.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAsignarPadres.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAsignarPadres.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAsignarPadres.ColorInicial = System.Drawing.Color.Peru
        Me.btnAsignarPadres.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAsignarPadres.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAsignarPadres.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAsignarPadres.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAsignarPadres.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAsignarPadres.Location = New System.Drawing.Point(130, 208)
        Me.btnAsignarPadres.Name = "btnAsignarPadres"
        Me.btnAsignarPadres.Size = New System.Drawing.Size(201, 39)
        Me.btnAsignarPadres.TabIndex = 4
        Me.btnAsignarPadres.Text = "_intl_SelP_AsignarPADRESySalir_"
        '
        'MgSeparador2
        '
        Me.MgSeparador2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(27, 193)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(617, 7)
        Me.MgSeparador2.TabIndex = 28
        '
        'linkAgregarMadre
        '
        Me.linkAgregarMadre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkAgregarMadre.BackColor = System.Drawing.Color.Transparent
        Me.linkAgregarMadre.Location = New System.Drawing.Point(491, 163)
        Me.linkAgregarMadre.Name = "linkAgregarMadre"
        Me.linkAgregarMadre.Size = New System.Drawing.Size(161, 12)
        Me.linkAgregarMadre.TabIndex = 3
        Me.linkAgregarMadre.TabStop = True
        Me.linkAgregarMadre.Text = "_intl_oIngresarNueva..._"
        Me.linkAgregarMadre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'linkAgregarPadre
        '
        Me.linkAgregarPadre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkAgregarPadre.BackColor = System.Drawing.Color.Transparent
        Me.linkAgregarPadre.Location = New System.Drawing.Point(173, 163)
        Me.linkAgregarPadre.Name = "linkAgregarPadre"
        Me.linkAgregarPadre.Size = New System.Drawing.Size(153, 12)
        Me.linkAgregarPadre.TabIndex = 1
        Me.linkAgregarPadre.TabStop = True
        Me.linkAgregarPadre.Text = "_intl_oIngresarNuevo..._"
        Me.linkAgregarPadre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSeleccionarPadrillo
        '
        Me.btnSeleccionarPadrillo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSeleccionarPadrillo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSeleccionarPadrillo.ColorBorde = System.Drawing.Color.Black
        Me.btnSeleccionarPadrillo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSeleccionarPadrillo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSeleccionarPadrillo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSeleccionarPadrillo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarPadrillo.ColorInicial = System.Drawing.Color.Peru
        Me.btnSeleccionarPadrillo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSeleccionarPadrillo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarPadrillo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleccionarPadrillo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSeleccionarPadrillo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarPadrillo.Location = New System.Drawing.Point(18, 129)
        Me.btnSeleccionarPadrillo.Name = "btnSeleccionarPadrillo"
        Me.btnSeleccionarPadrillo.Size = New System.Drawing.Size(308, 32)
        Me.btnSeleccionarPadrillo.TabIndex = 0
        Me.btnSeleccionarPadrillo.Text = "_intl_SelP_SeleccioneElPadre_"
        '
        'btnSeleccionarYegua
        '
        Me.btnSeleccionarYegua.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSeleccionarYegua.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSeleccionarYegua.ColorBorde = System.Drawing.Color.Black
        Me.btnSeleccionarYegua.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSeleccionarYegua.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSeleccionarYegua.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSeleccionarYegua.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarYegua.ColorInicial = System.Drawing.Color.Peru
        Me.btnSeleccionarYegua.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSeleccionarYegua.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarYegua.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleccionarYegua.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSeleccionarYegua.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarYegua.Location = New System.Drawing.Point(349, 129)
        Me.btnSeleccionarYegua.Name = "btnSeleccionarYegua"
        Me.btnSeleccionarYegua.Size = New System.Drawing.Size(303, 32)
        Me.btnSeleccionarYegua.TabIndex = 2
        Me.btnSeleccionarYegua.Text = "_intl_SelP_SeleccioneLaMadre_"
        '
        'lblPadrillo
        '
        Me.lblPadrillo.BackColor = System.Drawing.Color.Transparent
        Me.lblPadrillo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPadrillo.Location = New System.Drawing.Point(64, 31)
        Me.lblPadrillo.Name = "lblPadrillo"
        Me.lblPadrillo.Size = New System.Drawing.Size(262, 23)
        Me.lblPadrillo.TabIndex = 61
        Me.lblPadrillo.Text = "<<NOMBRE PADRILLO>>"
        Me.lblPadrillo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYegua
        '
        Me.lblYegua.BackColor = System.Drawing.Color.Transparent
        Me.lblYegua.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYegua.Location = New System.Drawing.Point(390, 31)
        Me.lblYegua.Name = "lblYegua"
        Me.lblYegua.Size = New System.Drawing.Size(262, 23)
        Me.lblYegua.TabIndex = 60
        Me.lblYegua.Text = "<<NOMBRE YEGUA>>"
        Me.lblYegua.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 17)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "_intl_Padres_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(112, 14)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(561, 7)
        Me.MgSeparador1.TabIndex = 66
        '
        'MgRoundPanel1
        '
        Me.MgRoundPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MgRoundPanel1.BorderRadius = 15
        Me.MgRoundPanel1.Controls.Add(Me.Label4)
        Me.MgRoundPanel1.Controls.Add(Me.Label12)
        Me.MgRoundPanel1.Controls.Add(Me.Label13)
        Me.MgRoundPanel1.Controls.Add(Me.Label5)
        Me.MgRoundPanel1.Controls.Add(Me.LinkPadreS)
        Me.MgRoundPanel1.Location = New System.Drawing.Point(18, 60)
        Me.MgRoundPanel1.Name = "MgRoundPanel1"
        Me.MgRoundPanel1.Size = New System.Drawing.Size(308, 64)
        Me.MgRoundPanel1.TabIndex = 68
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "_intl_SelP_RP:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Brown
        Me.Label12.Location = New System.Drawing.Point(111, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 12)
        Me.Label12.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Brown
        Me.Label13.Location = New System.Drawing.Point(111, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 12)
        Me.Label13.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "_intl_SelP_BU:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MgRoundPanel2
        '
        Me.MgRoundPanel2.BackColor = System.Drawing.Color.Transparent
        Me.MgRoundPanel2.BorderRadius = 15
        Me.MgRoundPanel2.Controls.Add(Me.LinkMadreS)
        Me.MgRoundPanel2.Controls.Add(Me.Label3)
        Me.MgRoundPanel2.Controls.Add(Me.Label6)
        Me.MgRoundPanel2.Controls.Add(Me.Label11)
        Me.MgRoundPanel2.Controls.Add(Me.Label10)
        Me.MgRoundPanel2.Location = New System.Drawing.Point(349, 60)
        Me.MgRoundPanel2.Name = "MgRoundPanel2"
        Me.MgRoundPanel2.Size = New System.Drawing.Size(303, 64)
        Me.MgRoundPanel2.TabIndex = 69
        '
        'frmSeleccionarPadres
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(671, 256)
        Me.Controls.Add(Me.MgRoundPanel2)
        Me.Controls.Add(Me.MgRoundPanel1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.linkAgregarMadre)
        Me.Controls.Add(Me.linkAgregarPadre)
        Me.Controls.Add(Me.btnSeleccionarPadrillo)
        Me.Controls.Add(Me.btnSeleccionarYegua)
        Me.Controls.Add(Me.lblPadrillo)
        Me.Controls.Add(Me.lblYegua)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnAsignarPadres)
        Me.Controls.Add(Me.pboxHembra)
        Me.Controls.Add(Me.pBoxMacho)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmSeleccionarPadres"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_SelP_TituloSeleccionarPadres_"
        Me.MgRoundPanel1.ResumeLayout(False)
        Me.MgRoundPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
