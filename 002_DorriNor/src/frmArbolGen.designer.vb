<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArbolGen
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelPropietario As System.Windows.Forms.Label
    Friend WithEvents LabelCriador As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LabelRP As System.Windows.Forms.Label
    Friend WithEvents LabelBU As System.Windows.Forms.Label
    Friend WithEvents LabelFecha As System.Windows.Forms.Label
    Friend WithEvents LabelPelo As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents LabelNombre As CommonUI.MGBar
    Friend WithEvents LabelAños As System.Windows.Forms.Label
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnImprimirArbol As CommonUI.MGButton
    Friend WithEvents btnVolverAnterior As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnDerecha As CommonUI.MGButton
    Friend WithEvents PanelListaCaballos As System.Windows.Forms.Panel
    Friend WithEvents lblTotalCaballos As System.Windows.Forms.Label
    Friend WithEvents lblNroCaballo As System.Windows.Forms.Label
    Friend WithEvents btnIzquierda As CommonUI.MGButton
    Friend WithEvents UCMadre As NodoArbolGenealogico
    Friend WithEvents UCPadre As NodoArbolGenealogico
    Friend WithEvents UCAbueloP As NodoArbolGenealogico
    Friend WithEvents UCAbuelaP As NodoArbolGenealogico
    Friend WithEvents UCAbueloM As NodoArbolGenealogico
    Friend WithEvents UCAbuelaM As NodoArbolGenealogico
    Friend WithEvents UCBisaP1 As NodoArbolGenealogico
    Friend WithEvents UCBisaP4 As NodoArbolGenealogico
    Friend WithEvents UCBisaM1 As NodoArbolGenealogico
    Friend WithEvents UCBisaM2 As NodoArbolGenealogico
    Friend WithEvents UCBisaM3 As NodoArbolGenealogico
    Friend WithEvents UCBisaM4 As NodoArbolGenealogico
    Friend WithEvents UCBisaP3 As NodoArbolGenealogico
    Friend WithEvents UCBisaP2 As NodoArbolGenealogico
    Friend WithEvents MgButton1 As CommonUI.MGButton
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnExportarComoImagen As CommonUI.MGButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblRaza As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UCMadre = New DorriNor.NodoArbolGenealogico
        Me.UCPadre = New DorriNor.NodoArbolGenealogico
        Me.UCAbuelaM = New DorriNor.NodoArbolGenealogico
        Me.UCAbueloM = New DorriNor.NodoArbolGenealogico
        Me.UCAbuelaP = New DorriNor.NodoArbolGenealogico
        Me.UCAbueloP = New DorriNor.NodoArbolGenealogico
        Me.UCBisaP2 = New DorriNor.NodoArbolGenealogico
        Me.UCBisaP3 = New DorriNor.NodoArbolGenealogico
        Me.UCBisaM4 = New DorriNor.NodoArbolGenealogico
        Me.UCBisaM3 = New DorriNor.NodoArbolGenealogico
        Me.UCBisaM2 = New DorriNor.NodoArbolGenealogico
        Me.UCBisaM1 = New DorriNor.NodoArbolGenealogico
        Me.UCBisaP4 = New DorriNor.NodoArbolGenealogico
        Me.UCBisaP1 = New DorriNor.NodoArbolGenealogico
        Me.LabelCriador = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.LabelPropietario = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelRP = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LabelBU = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LabelPelo = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LabelFecha = New System.Windows.Forms.Label
        Me.PanelListaCaballos = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTotalCaballos = New System.Windows.Forms.Label
        Me.lblNroCaballo = New System.Windows.Forms.Label
        Me.btnDerecha = New CommonUI.MGButton
        Me.btnIzquierda = New CommonUI.MGButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelNombre = New CommonUI.MGBar
        Me.LabelAños = New System.Windows.Forms.Label
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.btnSalir = New CommonUI.MGButton
        Me.btnImprimirArbol = New CommonUI.MGButton
        Me.btnVolverAnterior = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.MgButton1 = New CommonUI.MGButton
        Me.btnExportarComoImagen = New CommonUI.MGButton
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblRaza = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.PanelListaCaballos.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lblRaza)
        Me.Panel1.Controls.Add(Me.UCMadre)
        Me.Panel1.Controls.Add(Me.UCPadre)
        Me.Panel1.Controls.Add(Me.UCAbuelaM)
        Me.Panel1.Controls.Add(Me.UCAbueloM)
        Me.Panel1.Controls.Add(Me.UCAbuelaP)
        Me.Panel1.Controls.Add(Me.UCAbueloP)
        Me.Panel1.Controls.Add(Me.UCBisaP2)
        Me.Panel1.Controls.Add(Me.UCBisaP3)
        Me.Panel1.Controls.Add(Me.UCBisaM4)
        Me.Panel1.Controls.Add(Me.UCBisaM3)
        Me.Panel1.Controls.Add(Me.UCBisaM2)
        Me.Panel1.Controls.Add(Me.UCBisaM1)
        Me.Panel1.Controls.Add(Me.UCBisaP4)
        Me.Panel1.Controls.Add(Me.UCBisaP1)
        Me.Panel1.Controls.Add(Me.LabelCriador)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.LabelPropietario)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LabelRP)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.LabelBU)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.LabelPelo)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.LabelFecha)
        Me.Panel1.Controls.Add(Me.PanelListaCaballos)
        Me.Panel1.Controls.Add(Me.btnDerecha)
        Me.Panel1.Controls.Add(Me.btnIzquierda)
        Me.Panel1.Location = New System.Drawing.Point(5, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 469)
        Me.Panel1.TabIndex = 13
        '
        'UCMadre
        '
        Me.UCMadre.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCMadre.caballoArbol = Nothing
        Me.UCMadre.caballoHijo = Nothing
        Me.UCMadre.Location = New System.Drawing.Point(160, 330)
        Me.UCMadre.Name = "UCMadre"
        Me.UCMadre.Sexo = "Hembra"
        Me.UCMadre.Size = New System.Drawing.Size(226, 49)
        Me.UCMadre.TabIndex = 53
        '
        'UCPadre
        '
        Me.UCPadre.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCPadre.caballoArbol = Nothing
        Me.UCPadre.caballoHijo = Nothing
        Me.UCPadre.Location = New System.Drawing.Point(160, 97)
        Me.UCPadre.Name = "UCPadre"
        Me.UCPadre.Sexo = "Macho"
        Me.UCPadre.Size = New System.Drawing.Size(226, 49)
        Me.UCPadre.TabIndex = 52
        '
        'UCAbuelaM
        '
        Me.UCAbuelaM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCAbuelaM.caballoArbol = Nothing
        Me.UCAbuelaM.caballoHijo = Nothing
        Me.UCAbuelaM.Location = New System.Drawing.Point(312, 387)
        Me.UCAbuelaM.Name = "UCAbuelaM"
        Me.UCAbuelaM.Sexo = "Hembra"
        Me.UCAbuelaM.Size = New System.Drawing.Size(225, 49)
        Me.UCAbuelaM.TabIndex = 51
        '
        'UCAbueloM
        '
        Me.UCAbueloM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCAbueloM.caballoArbol = Nothing
        Me.UCAbueloM.caballoHijo = Nothing
        Me.UCAbueloM.Location = New System.Drawing.Point(312, 271)
        Me.UCAbueloM.Name = "UCAbueloM"
        Me.UCAbueloM.Sexo = "Macho"
        Me.UCAbueloM.Size = New System.Drawing.Size(225, 49)
        Me.UCAbueloM.TabIndex = 50
        '
        'UCAbuelaP
        '
        Me.UCAbuelaP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCAbuelaP.caballoArbol = Nothing
        Me.UCAbuelaP.caballoHijo = Nothing
        Me.UCAbuelaP.Location = New System.Drawing.Point(312, 155)
        Me.UCAbuelaP.Name = "UCAbuelaP"
        Me.UCAbuelaP.Sexo = "Hembra"
        Me.UCAbuelaP.Size = New System.Drawing.Size(225, 49)
        Me.UCAbuelaP.TabIndex = 49
        '
        'UCAbueloP
        '
        Me.UCAbueloP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCAbueloP.caballoArbol = Nothing
        Me.UCAbueloP.caballoHijo = Nothing
        Me.UCAbueloP.Location = New System.Drawing.Point(312, 39)
        Me.UCAbueloP.Name = "UCAbueloP"
        Me.UCAbueloP.Sexo = "Macho"
        Me.UCAbueloP.Size = New System.Drawing.Size(225, 49)
        Me.UCAbueloP.TabIndex = 48
        '
        'UCBisaP2
        '
        Me.UCBisaP2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaP2.caballoArbol = Nothing
        Me.UCBisaP2.caballoHijo = Nothing
        Me.UCBisaP2.Location = New System.Drawing.Point(546, 65)
        Me.UCBisaP2.Name = "UCBisaP2"
        Me.UCBisaP2.Sexo = "Hembra"
        Me.UCBisaP2.Size = New System.Drawing.Size(226, 49)
        Me.UCBisaP2.TabIndex = 47
        '
        'UCBisaP3
        '
        Me.UCBisaP3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaP3.caballoArbol = Nothing
        Me.UCBisaP3.caballoHijo = Nothing
        Me.UCBisaP3.Location = New System.Drawing.Point(546, 123)
        Me.UCBisaP3.Name = "UCBisaP3"
        Me.UCBisaP3.Sexo = "Macho"
        Me.UCBisaP3.Size = New System.Drawing.Size(226, 49)
        Me.UCBisaP3.TabIndex = 46
        '
        'UCBisaM4
        '
        Me.UCBisaM4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaM4.caballoArbol = Nothing
        Me.UCBisaM4.caballoHijo = Nothing
        Me.UCBisaM4.Location = New System.Drawing.Point(546, 413)
        Me.UCBisaM4.Name = "UCBisaM4"
        Me.UCBisaM4.Sexo = "Hembra"
        Me.UCBisaM4.Size = New System.Drawing.Size(226, 49)
        Me.UCBisaM4.TabIndex = 45
        '
        'UCBisaM3
        '
        Me.UCBisaM3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaM3.caballoArbol = Nothing
        Me.UCBisaM3.caballoHijo = Nothing
        Me.UCBisaM3.Location = New System.Drawing.Point(546, 355)
        Me.UCBisaM3.Name = "UCBisaM3"
        Me.UCBisaM3.Sexo = "Macho"
        Me.UCBisaM3.Size = New System.Drawing.Size(226, 49)
        Me.UCBisaM3.TabIndex = 44
        '
        'UCBisaM2
        '
        Me.UCBisaM2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaM2.caballoArbol = Nothing
        Me.UCBisaM2.caballoHijo = Nothing
        Me.UCBisaM2.Location = New System.Drawing.Point(546, 297)
        Me.UCBisaM2.Name = "UCBisaM2"
        Me.UCBisaM2.Sexo = "Hembra"
        Me.UCBisaM2.Size = New System.Drawing.Size(226, 49)
        Me.UCBisaM2.TabIndex = 43
        '
        'UCBisaM1
        '
        Me.UCBisaM1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaM1.caballoArbol = Nothing
        Me.UCBisaM1.caballoHijo = Nothing
        Me.UCBisaM1.Location = New System.Drawing.Point(546, 239)
        Me.UCBisaM1.Name = "UCBisaM1"
        Me.UCBisaM1.Sexo = "Macho"
        Me.UCBisaM1.Size = New System.Drawing.Size(226, 49)
        Me.UCBisaM1.TabIndex = 42
        '
        'UCBisaP4
        '
        Me.UCBisaP4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaP4.caballoArbol = Nothing
        Me.UCBisaP4.caballoHijo = Nothing
        Me.UCBisaP4.Location = New System.Drawing.Point(546, 181)
        Me.UCBisaP4.Name = "UCBisaP4"
        Me.UCBisaP4.Sexo = "Hembra"
        Me.UCBisaP4.Size = New System.Drawing.Size(226, 49)
        Me.UCBisaP4.TabIndex = 41
        '
        'UCBisaP1
        '
        Me.UCBisaP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaP1.caballoArbol = Nothing
        Me.UCBisaP1.caballoHijo = Nothing
        Me.UCBisaP1.Location = New System.Drawing.Point(546, 7)
        Me.UCBisaP1.Name = "UCBisaP1"
        Me.UCBisaP1.Sexo = "Macho"
        Me.UCBisaP1.Size = New System.Drawing.Size(226, 49)
        Me.UCBisaP1.TabIndex = 40
        '
        'LabelCriador
        '
        Me.LabelCriador.BackColor = System.Drawing.Color.Transparent
        Me.LabelCriador.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCriador.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelCriador.Location = New System.Drawing.Point(115, 255)
        Me.LabelCriador.Name = "LabelCriador"
        Me.LabelCriador.Size = New System.Drawing.Size(277, 16)
        Me.LabelCriador.TabIndex = 38
        Me.LabelCriador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 255)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 17)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "_intl_Genealogia_Criador_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPropietario
        '
        Me.LabelPropietario.BackColor = System.Drawing.Color.Transparent
        Me.LabelPropietario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPropietario.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelPropietario.Location = New System.Drawing.Point(115, 275)
        Me.LabelPropietario.Name = "LabelPropietario"
        Me.LabelPropietario.Size = New System.Drawing.Size(190, 39)
        Me.LabelPropietario.TabIndex = 39
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(-6, 276)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 17)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "_intl_Genealogia_Propietario_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 234)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 17)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "_intl_Genealogia_RP_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRP
        '
        Me.LabelRP.BackColor = System.Drawing.Color.Transparent
        Me.LabelRP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRP.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelRP.Location = New System.Drawing.Point(115, 234)
        Me.LabelRP.Name = "LabelRP"
        Me.LabelRP.Size = New System.Drawing.Size(186, 16)
        Me.LabelRP.TabIndex = 35
        Me.LabelRP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 17)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "_intl_Genealogia_BU_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelBU
        '
        Me.LabelBU.BackColor = System.Drawing.Color.Transparent
        Me.LabelBU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBU.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelBU.Location = New System.Drawing.Point(115, 213)
        Me.LabelBU.Name = "LabelBU"
        Me.LabelBU.Size = New System.Drawing.Size(186, 16)
        Me.LabelBU.TabIndex = 33
        Me.LabelBU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(-1, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 17)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "_intl_Genealogia_Pelo_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPelo
        '
        Me.LabelPelo.BackColor = System.Drawing.Color.Transparent
        Me.LabelPelo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPelo.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelPelo.Location = New System.Drawing.Point(115, 171)
        Me.LabelPelo.Name = "LabelPelo"
        Me.LabelPelo.Size = New System.Drawing.Size(186, 16)
        Me.LabelPelo.TabIndex = 30
        Me.LabelPelo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 17)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "_intl_Genealogia_Nacimiento_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelFecha
        '
        Me.LabelFecha.BackColor = System.Drawing.Color.Transparent
        Me.LabelFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFecha.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelFecha.Location = New System.Drawing.Point(115, 150)
        Me.LabelFecha.Name = "LabelFecha"
        Me.LabelFecha.Size = New System.Drawing.Size(123, 16)
        Me.LabelFecha.TabIndex = 32
        Me.LabelFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelListaCaballos
        '
        Me.PanelListaCaballos.BackColor = System.Drawing.Color.White
        Me.PanelListaCaballos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelListaCaballos.Controls.Add(Me.Label1)
        Me.PanelListaCaballos.Controls.Add(Me.lblTotalCaballos)
        Me.PanelListaCaballos.Controls.Add(Me.lblNroCaballo)
        Me.PanelListaCaballos.Location = New System.Drawing.Point(44, 431)
        Me.PanelListaCaballos.Name = "PanelListaCaballos"
        Me.PanelListaCaballos.Size = New System.Drawing.Size(143, 24)
        Me.PanelListaCaballos.TabIndex = 27
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(44, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 22)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "_intl_de_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalCaballos
        '
        Me.lblTotalCaballos.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTotalCaballos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCaballos.Location = New System.Drawing.Point(97, 0)
        Me.lblTotalCaballos.Name = "lblTotalCaballos"
        Me.lblTotalCaballos.Size = New System.Drawing.Size(44, 22)
        Me.lblTotalCaballos.TabIndex = 3
        Me.lblTotalCaballos.Text = "0"
        Me.lblTotalCaballos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNroCaballo
        '
        Me.lblNroCaballo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNroCaballo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNroCaballo.Location = New System.Drawing.Point(0, 0)
        Me.lblNroCaballo.Name = "lblNroCaballo"
        Me.lblNroCaballo.Size = New System.Drawing.Size(44, 22)
        Me.lblNroCaballo.TabIndex = 1
        Me.lblNroCaballo.Text = "0"
        Me.lblNroCaballo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDerecha
        '
        Me.btnDerecha.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDerecha.ColorBorde = System.Drawing.Color.Transparent
        Me.btnDerecha.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnDerecha.ColorFinal = System.Drawing.Color.Transparent
        Me.btnDerecha.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnDerecha.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnDerecha.ColorInicial = System.Drawing.Color.Transparent
        Me.btnDerecha.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnDerecha.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnDerecha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDerecha.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnDerecha.Location = New System.Drawing.Point(188, 425)
        Me.btnDerecha.MargenIcono = 0
        Me.btnDerecha.Name = "btnDerecha"
        Me.btnDerecha.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnDerecha.Size = New System.Drawing.Size(35, 37)
        Me.btnDerecha.TabIndex = 26
        Me.btnDerecha.Tag = "OverrideDefaults"
        Me.btnDerecha.Text = Nothing
        '
        'btnIzquierda
        '
        Me.btnIzquierda.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnIzquierda.ColorBorde = System.Drawing.Color.Transparent
        Me.btnIzquierda.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnIzquierda.ColorFinal = System.Drawing.Color.Transparent
        Me.btnIzquierda.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnIzquierda.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnIzquierda.ColorInicial = System.Drawing.Color.Transparent
        Me.btnIzquierda.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnIzquierda.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnIzquierda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIzquierda.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnIzquierda.Location = New System.Drawing.Point(8, 425)
        Me.btnIzquierda.MargenIcono = 0
        Me.btnIzquierda.Name = "btnIzquierda"
        Me.btnIzquierda.Size = New System.Drawing.Size(35, 37)
        Me.btnIzquierda.TabIndex = 25
        Me.btnIzquierda.Tag = "OverrideDefaults"
        Me.btnIzquierda.Text = Nothing
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.LabelNombre)
        Me.Panel2.Controls.Add(Me.LabelAños)
        Me.Panel2.Location = New System.Drawing.Point(5, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(698, 34)
        Me.Panel2.TabIndex = 14
        '
        'LabelNombre
        '
        Me.LabelNombre.BackColor = System.Drawing.Color.Transparent
        Me.LabelNombre.ColorFinal = System.Drawing.Color.Sienna
        Me.LabelNombre.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.LabelNombre.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.LabelNombre.ColorInicialDisabled = System.Drawing.Color.Maroon
        Me.LabelNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelNombre.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNombre.Location = New System.Drawing.Point(0, 0)
        Me.LabelNombre.MargenIcono = 7
        Me.LabelNombre.Name = "LabelNombre"
        Me.LabelNombre.Size = New System.Drawing.Size(698, 34)
        Me.LabelNombre.TabIndex = 40
        Me.LabelNombre.Text = Nothing
        '
        'LabelAños
        '
        Me.LabelAños.Location = New System.Drawing.Point(146, 117)
        Me.LabelAños.Name = "LabelAños"
        Me.LabelAños.Size = New System.Drawing.Size(69, 15)
        Me.LabelAños.TabIndex = 41
        Me.LabelAños.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(612, 527)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(163, 33)
        Me.btnSalir.TabIndex = 15
        Me.btnSalir.Text = "_intl_Genealogia_VOLVER_"
        '
        'btnImprimirArbol
        '
        Me.btnImprimirArbol.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImprimirArbol.ColorBorde = System.Drawing.Color.Black
        Me.btnImprimirArbol.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnImprimirArbol.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnImprimirArbol.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnImprimirArbol.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnImprimirArbol.ColorInicial = System.Drawing.Color.Peru
        Me.btnImprimirArbol.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnImprimirArbol.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnImprimirArbol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirArbol.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnImprimirArbol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirArbol.Location = New System.Drawing.Point(438, 527)
        Me.btnImprimirArbol.Name = "btnImprimirArbol"
        Me.btnImprimirArbol.Size = New System.Drawing.Size(163, 33)
        Me.btnImprimirArbol.TabIndex = 16
        Me.btnImprimirArbol.Text = "_intl_Genealogia_ImprimirArbol_"
        '
        'btnVolverAnterior
        '
        Me.btnVolverAnterior.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVolverAnterior.ColorBorde = System.Drawing.Color.Black
        Me.btnVolverAnterior.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVolverAnterior.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnVolverAnterior.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnVolverAnterior.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnVolverAnterior.ColorInicial = System.Drawing.Color.Peru
        Me.btnVolverAnterior.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVolverAnterior.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnVolverAnterior.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVolverAnterior.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVolverAnterior.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolverAnterior.Location = New System.Drawing.Point(264, 527)
        Me.btnVolverAnterior.Name = "btnVolverAnterior"
        Me.btnVolverAnterior.Size = New System.Drawing.Size(163, 33)
        Me.btnVolverAnterior.TabIndex = 18
        Me.btnVolverAnterior.Text = "_intl_Genealogia_VolverCaballoAnterior_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Vertical
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(11, 514)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(797, 6)
        Me.MgSeparador1.TabIndex = 19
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
        Me.MgButton1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgButton1.Location = New System.Drawing.Point(706, 4)
        Me.MgButton1.MargenIcono = 3
        Me.MgButton1.Name = "MgButton1"
        Me.MgButton1.Size = New System.Drawing.Size(83, 34)
        Me.MgButton1.TabIndex = 20
        Me.MgButton1.Text = "4ta Gen."
        '
        'btnExportarComoImagen
        '
        Me.btnExportarComoImagen.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnExportarComoImagen.ColorBorde = System.Drawing.Color.Black
        Me.btnExportarComoImagen.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnExportarComoImagen.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnExportarComoImagen.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnExportarComoImagen.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnExportarComoImagen.ColorInicial = System.Drawing.Color.Peru
        Me.btnExportarComoImagen.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnExportarComoImagen.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnExportarComoImagen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExportarComoImagen.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnExportarComoImagen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarComoImagen.Location = New System.Drawing.Point(5, 527)
        Me.btnExportarComoImagen.MargenIcono = 0
        Me.btnExportarComoImagen.Name = "btnExportarComoImagen"
        Me.btnExportarComoImagen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnExportarComoImagen.Size = New System.Drawing.Size(144, 33)
        Me.btnExportarComoImagen.TabIndex = 54
        Me.btnExportarComoImagen.Text = "_intl_B_EXPORTARcomoImagen_"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(-1, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 17)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "_intl_Genealogia_Raza_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRaza
        '
        Me.lblRaza.BackColor = System.Drawing.Color.Transparent
        Me.lblRaza.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRaza.ForeColor = System.Drawing.Color.DarkRed
        Me.lblRaza.Location = New System.Drawing.Point(115, 192)
        Me.lblRaza.Name = "lblRaza"
        Me.lblRaza.Size = New System.Drawing.Size(186, 16)
        Me.lblRaza.TabIndex = 55
        Me.lblRaza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmArbolGen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.MgButton1)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnVolverAnterior)
        Me.Controls.Add(Me.btnImprimirArbol)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnExportarComoImagen)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmArbolGen"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_Genealogia_tituloGenealogía_"
        Me.Panel1.ResumeLayout(False)
        Me.PanelListaCaballos.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
