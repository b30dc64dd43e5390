Partial Class frmArbolGen4ta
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ucTataraP2 As NodoArbolGenealogico
    Friend WithEvents UCAbueloM As NodoArbolGenealogico
    Friend WithEvents UCAbuelaP As NodoArbolGenealogico
    Friend WithEvents UCAbueloP As NodoArbolGenealogico
    Friend WithEvents UCPadre As NodoArbolGenealogico
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents UCBisaP1 As NodoArbolGenealogico
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UCMadre As NodoArbolGenealogico
    Friend WithEvents UCBisaP4 As NodoArbolGenealogico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UCBisaM1 As NodoArbolGenealogico
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnVolverAnterior As CommonUI.MGButton
    Friend WithEvents UCBisaM2 As NodoArbolGenealogico
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UCBisaM3 As NodoArbolGenealogico
    Friend WithEvents UCBisaM4 As NodoArbolGenealogico
    Friend WithEvents btnImprimirArbol As CommonUI.MGButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UCBisaP3 As NodoArbolGenealogico
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UCBisaP2 As NodoArbolGenealogico
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelAños As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnExportarComoImagen As CommonUI.MGButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LabelRP As System.Windows.Forms.Label
    Friend WithEvents LabelBU As System.Windows.Forms.Label
    Friend WithEvents LabelPropietario As System.Windows.Forms.Label
    Friend WithEvents LabelCriador As System.Windows.Forms.Label
    Friend WithEvents LabelPelo As System.Windows.Forms.Label
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents lblNroCaballo As System.Windows.Forms.Label
    Friend WithEvents lblRaza As System.Windows.Forms.Label
    Friend WithEvents PanelListaCaballos As System.Windows.Forms.Panel
    Friend WithEvents lblTotalCaballos As System.Windows.Forms.Label
    Friend WithEvents ucTataraP1 As NodoArbolGenealogico
    Friend WithEvents ucTataraP7 As NodoArbolGenealogico
    Friend WithEvents btnDerecha As CommonUI.MGButton
    Friend WithEvents LabelFecha As System.Windows.Forms.Label
    Friend WithEvents ucTataraP6 As NodoArbolGenealogico
    Friend WithEvents btnIzquierda As CommonUI.MGButton
    Friend WithEvents ucTataraP5 As NodoArbolGenealogico
    Friend WithEvents ucTataraP4 As NodoArbolGenealogico
    Friend WithEvents ucTataraP3 As NodoArbolGenealogico
    Friend WithEvents UCAbuelaM As NodoArbolGenealogico
    Friend WithEvents ucTataraM8 As NodoArbolGenealogico
    Friend WithEvents ucTataraM7 As NodoArbolGenealogico
    Friend WithEvents ucTataraM6 As NodoArbolGenealogico
    Friend WithEvents ucTataraM5 As NodoArbolGenealogico
    Friend WithEvents ucTataraM4 As NodoArbolGenealogico
    Friend WithEvents ucTataraM3 As NodoArbolGenealogico
    Friend WithEvents ucTataraM2 As NodoArbolGenealogico
    Friend WithEvents LabelNombre As CommonUI.MGBar
    Friend WithEvents ucTataraM1 As NodoArbolGenealogico
    Friend WithEvents ucTataraP8 As NodoArbolGenealogico
    Friend WithEvents MgButton1 As CommonUI.MGButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblRaza = New System.Windows.Forms.Label
        Me.PanelListaCaballos = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTotalCaballos = New System.Windows.Forms.Label
        Me.lblNroCaballo = New System.Windows.Forms.Label
        Me.btnDerecha = New CommonUI.MGButton
        Me.btnIzquierda = New CommonUI.MGButton
        Me.ucTataraM8 = New NodoArbolGenealogico
        Me.ucTataraM7 = New NodoArbolGenealogico
        Me.ucTataraM6 = New NodoArbolGenealogico
        Me.ucTataraM5 = New NodoArbolGenealogico
        Me.ucTataraM4 = New NodoArbolGenealogico
        Me.ucTataraM3 = New NodoArbolGenealogico
        Me.ucTataraM2 = New NodoArbolGenealogico
        Me.ucTataraM1 = New NodoArbolGenealogico
        Me.ucTataraP8 = New NodoArbolGenealogico
        Me.ucTataraP7 = New NodoArbolGenealogico
        Me.ucTataraP6 = New NodoArbolGenealogico
        Me.ucTataraP5 = New NodoArbolGenealogico
        Me.ucTataraP4 = New NodoArbolGenealogico
        Me.ucTataraP3 = New NodoArbolGenealogico
        Me.ucTataraP2 = New NodoArbolGenealogico
        Me.ucTataraP1 = New NodoArbolGenealogico
        Me.UCMadre = New NodoArbolGenealogico
        Me.UCPadre = New NodoArbolGenealogico
        Me.UCAbuelaM = New NodoArbolGenealogico
        Me.UCAbueloM = New NodoArbolGenealogico
        Me.UCAbuelaP = New NodoArbolGenealogico
        Me.UCAbueloP = New NodoArbolGenealogico
        Me.UCBisaP2 = New NodoArbolGenealogico
        Me.UCBisaP3 = New NodoArbolGenealogico
        Me.UCBisaM4 = New NodoArbolGenealogico
        Me.UCBisaM3 = New NodoArbolGenealogico
        Me.UCBisaM2 = New NodoArbolGenealogico
        Me.UCBisaM1 = New NodoArbolGenealogico
        Me.UCBisaP4 = New NodoArbolGenealogico
        Me.UCBisaP1 = New NodoArbolGenealogico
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
        Me.Panel1.Controls.Add(Me.PanelListaCaballos)
        Me.Panel1.Controls.Add(Me.btnDerecha)
        Me.Panel1.Controls.Add(Me.btnIzquierda)
        Me.Panel1.Controls.Add(Me.ucTataraM8)
        Me.Panel1.Controls.Add(Me.ucTataraM7)
        Me.Panel1.Controls.Add(Me.ucTataraM6)
        Me.Panel1.Controls.Add(Me.ucTataraM5)
        Me.Panel1.Controls.Add(Me.ucTataraM4)
        Me.Panel1.Controls.Add(Me.ucTataraM3)
        Me.Panel1.Controls.Add(Me.ucTataraM2)
        Me.Panel1.Controls.Add(Me.ucTataraM1)
        Me.Panel1.Controls.Add(Me.ucTataraP8)
        Me.Panel1.Controls.Add(Me.ucTataraP7)
        Me.Panel1.Controls.Add(Me.ucTataraP6)
        Me.Panel1.Controls.Add(Me.ucTataraP5)
        Me.Panel1.Controls.Add(Me.ucTataraP4)
        Me.Panel1.Controls.Add(Me.ucTataraP3)
        Me.Panel1.Controls.Add(Me.ucTataraP2)
        Me.Panel1.Controls.Add(Me.ucTataraP1)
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
        Me.Panel1.Location = New System.Drawing.Point(5, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 469)
        Me.Panel1.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(-32, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 17)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "_intl_Genealogia_Raza_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRaza
        '
        Me.lblRaza.BackColor = System.Drawing.Color.Transparent
        Me.lblRaza.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold)
        Me.lblRaza.ForeColor = System.Drawing.Color.DarkRed
        Me.lblRaza.Location = New System.Drawing.Point(84, 138)
        Me.lblRaza.Name = "lblRaza"
        Me.lblRaza.Size = New System.Drawing.Size(186, 17)
        Me.lblRaza.TabIndex = 74
        Me.lblRaza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelListaCaballos
        '
        Me.PanelListaCaballos.BackColor = System.Drawing.Color.White
        Me.PanelListaCaballos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelListaCaballos.Controls.Add(Me.Label1)
        Me.PanelListaCaballos.Controls.Add(Me.lblTotalCaballos)
        Me.PanelListaCaballos.Controls.Add(Me.lblNroCaballo)
        Me.PanelListaCaballos.Location = New System.Drawing.Point(43, 430)
        Me.PanelListaCaballos.Name = "PanelListaCaballos"
        Me.PanelListaCaballos.Size = New System.Drawing.Size(143, 24)
        Me.PanelListaCaballos.TabIndex = 72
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
        Me.btnDerecha.Location = New System.Drawing.Point(187, 424)
        Me.btnDerecha.MargenIcono = 0
        Me.btnDerecha.Name = "btnDerecha"
        Me.btnDerecha.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnDerecha.Size = New System.Drawing.Size(35, 37)
        Me.btnDerecha.TabIndex = 71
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
        Me.btnIzquierda.Location = New System.Drawing.Point(7, 424)
        Me.btnIzquierda.MargenIcono = 0
        Me.btnIzquierda.Name = "btnIzquierda"
        Me.btnIzquierda.Size = New System.Drawing.Size(35, 37)
        Me.btnIzquierda.TabIndex = 70
        Me.btnIzquierda.Tag = "OverrideDefaults"
        Me.btnIzquierda.Text = Nothing
        '
        'ucTataraM8
        '
        Me.ucTataraM8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraM8.caballoArbol = Nothing
        Me.ucTataraM8.caballoHijo = Nothing
        Me.ucTataraM8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraM8.Location = New System.Drawing.Point(625, 436)
        Me.ucTataraM8.Name = "ucTataraM8"
        Me.ucTataraM8.Sexo = "Hembra"
        Me.ucTataraM8.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraM8.TabIndex = 69
        '
        'ucTataraM7
        '
        Me.ucTataraM7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraM7.caballoArbol = Nothing
        Me.ucTataraM7.caballoHijo = Nothing
        Me.ucTataraM7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraM7.Location = New System.Drawing.Point(625, 411)
        Me.ucTataraM7.Name = "ucTataraM7"
        Me.ucTataraM7.Sexo = "Macho"
        Me.ucTataraM7.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraM7.TabIndex = 68
        '
        'ucTataraM6
        '
        Me.ucTataraM6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraM6.caballoArbol = Nothing
        Me.ucTataraM6.caballoHijo = Nothing
        Me.ucTataraM6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraM6.Location = New System.Drawing.Point(625, 377)
        Me.ucTataraM6.Name = "ucTataraM6"
        Me.ucTataraM6.Sexo = "Hembra"
        Me.ucTataraM6.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraM6.TabIndex = 67
        '
        'ucTataraM5
        '
        Me.ucTataraM5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraM5.caballoArbol = Nothing
        Me.ucTataraM5.caballoHijo = Nothing
        Me.ucTataraM5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraM5.Location = New System.Drawing.Point(625, 352)
        Me.ucTataraM5.Name = "ucTataraM5"
        Me.ucTataraM5.Sexo = "Macho"
        Me.ucTataraM5.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraM5.TabIndex = 66
        '
        'ucTataraM4
        '
        Me.ucTataraM4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraM4.caballoArbol = Nothing
        Me.ucTataraM4.caballoHijo = Nothing
        Me.ucTataraM4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraM4.Location = New System.Drawing.Point(625, 319)
        Me.ucTataraM4.Name = "ucTataraM4"
        Me.ucTataraM4.Sexo = "Hembra"
        Me.ucTataraM4.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraM4.TabIndex = 65
        '
        'ucTataraM3
        '
        Me.ucTataraM3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraM3.caballoArbol = Nothing
        Me.ucTataraM3.caballoHijo = Nothing
        Me.ucTataraM3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraM3.Location = New System.Drawing.Point(625, 294)
        Me.ucTataraM3.Name = "ucTataraM3"
        Me.ucTataraM3.Sexo = "Macho"
        Me.ucTataraM3.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraM3.TabIndex = 64
        '
        'ucTataraM2
        '
        Me.ucTataraM2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraM2.caballoArbol = Nothing
        Me.ucTataraM2.caballoHijo = Nothing
        Me.ucTataraM2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraM2.Location = New System.Drawing.Point(625, 261)
        Me.ucTataraM2.Name = "ucTataraM2"
        Me.ucTataraM2.Sexo = "Hembra"
        Me.ucTataraM2.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraM2.TabIndex = 63
        '
        'ucTataraM1
        '
        Me.ucTataraM1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraM1.caballoArbol = Nothing
        Me.ucTataraM1.caballoHijo = Nothing
        Me.ucTataraM1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraM1.Location = New System.Drawing.Point(625, 236)
        Me.ucTataraM1.Name = "ucTataraM1"
        Me.ucTataraM1.Sexo = "Macho"
        Me.ucTataraM1.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraM1.TabIndex = 62
        '
        'ucTataraP8
        '
        Me.ucTataraP8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraP8.caballoArbol = Nothing
        Me.ucTataraP8.caballoHijo = Nothing
        Me.ucTataraP8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraP8.Location = New System.Drawing.Point(625, 203)
        Me.ucTataraP8.Name = "ucTataraP8"
        Me.ucTataraP8.Sexo = "Hembra"
        Me.ucTataraP8.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraP8.TabIndex = 61
        '
        'ucTataraP7
        '
        Me.ucTataraP7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraP7.caballoArbol = Nothing
        Me.ucTataraP7.caballoHijo = Nothing
        Me.ucTataraP7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraP7.Location = New System.Drawing.Point(625, 178)
        Me.ucTataraP7.Name = "ucTataraP7"
        Me.ucTataraP7.Sexo = "Macho"
        Me.ucTataraP7.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraP7.TabIndex = 60
        '
        'ucTataraP6
        '
        Me.ucTataraP6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraP6.caballoArbol = Nothing
        Me.ucTataraP6.caballoHijo = Nothing
        Me.ucTataraP6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraP6.Location = New System.Drawing.Point(625, 145)
        Me.ucTataraP6.Name = "ucTataraP6"
        Me.ucTataraP6.Sexo = "Hembra"
        Me.ucTataraP6.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraP6.TabIndex = 59
        '
        'ucTataraP5
        '
        Me.ucTataraP5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraP5.caballoArbol = Nothing
        Me.ucTataraP5.caballoHijo = Nothing
        Me.ucTataraP5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraP5.Location = New System.Drawing.Point(625, 120)
        Me.ucTataraP5.Name = "ucTataraP5"
        Me.ucTataraP5.Sexo = "Macho"
        Me.ucTataraP5.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraP5.TabIndex = 58
        '
        'ucTataraP4
        '
        Me.ucTataraP4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraP4.caballoArbol = Nothing
        Me.ucTataraP4.caballoHijo = Nothing
        Me.ucTataraP4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraP4.Location = New System.Drawing.Point(625, 87)
        Me.ucTataraP4.Name = "ucTataraP4"
        Me.ucTataraP4.Sexo = "Hembra"
        Me.ucTataraP4.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraP4.TabIndex = 57
        '
        'ucTataraP3
        '
        Me.ucTataraP3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraP3.caballoArbol = Nothing
        Me.ucTataraP3.caballoHijo = Nothing
        Me.ucTataraP3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraP3.Location = New System.Drawing.Point(625, 62)
        Me.ucTataraP3.Name = "ucTataraP3"
        Me.ucTataraP3.Sexo = "Macho"
        Me.ucTataraP3.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraP3.TabIndex = 56
        '
        'ucTataraP2
        '
        Me.ucTataraP2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraP2.caballoArbol = Nothing
        Me.ucTataraP2.caballoHijo = Nothing
        Me.ucTataraP2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraP2.Location = New System.Drawing.Point(625, 27)
        Me.ucTataraP2.Name = "ucTataraP2"
        Me.ucTataraP2.Sexo = "Hembra"
        Me.ucTataraP2.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraP2.TabIndex = 55
        '
        'ucTataraP1
        '
        Me.ucTataraP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ucTataraP1.caballoArbol = Nothing
        Me.ucTataraP1.caballoHijo = Nothing
        Me.ucTataraP1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTataraP1.Location = New System.Drawing.Point(625, 2)
        Me.ucTataraP1.Name = "ucTataraP1"
        Me.ucTataraP1.Sexo = "Macho"
        Me.ucTataraP1.Size = New System.Drawing.Size(148, 24)
        Me.ucTataraP1.TabIndex = 54
        '
        'UCMadre
        '
        Me.UCMadre.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCMadre.caballoArbol = Nothing
        Me.UCMadre.caballoHijo = Nothing
        Me.UCMadre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCMadre.Location = New System.Drawing.Point(102, 335)
        Me.UCMadre.Name = "UCMadre"
        Me.UCMadre.Sexo = "Hembra"
        Me.UCMadre.Size = New System.Drawing.Size(226, 24)
        Me.UCMadre.TabIndex = 53
        '
        'UCPadre
        '
        Me.UCPadre.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCPadre.caballoArbol = Nothing
        Me.UCPadre.caballoHijo = Nothing
        Me.UCPadre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCPadre.Location = New System.Drawing.Point(102, 102)
        Me.UCPadre.Name = "UCPadre"
        Me.UCPadre.Sexo = "Macho"
        Me.UCPadre.Size = New System.Drawing.Size(226, 24)
        Me.UCPadre.TabIndex = 52
        '
        'UCAbuelaM
        '
        Me.UCAbuelaM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCAbuelaM.caballoArbol = Nothing
        Me.UCAbuelaM.caballoHijo = Nothing
        Me.UCAbuelaM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCAbuelaM.Location = New System.Drawing.Point(237, 395)
        Me.UCAbuelaM.Name = "UCAbuelaM"
        Me.UCAbuelaM.Sexo = "Hembra"
        Me.UCAbuelaM.Size = New System.Drawing.Size(189, 24)
        Me.UCAbuelaM.TabIndex = 51
        '
        'UCAbueloM
        '
        Me.UCAbueloM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCAbueloM.caballoArbol = Nothing
        Me.UCAbueloM.caballoHijo = Nothing
        Me.UCAbueloM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCAbueloM.Location = New System.Drawing.Point(237, 277)
        Me.UCAbueloM.Name = "UCAbueloM"
        Me.UCAbueloM.Sexo = "Macho"
        Me.UCAbueloM.Size = New System.Drawing.Size(189, 24)
        Me.UCAbueloM.TabIndex = 50
        '
        'UCAbuelaP
        '
        Me.UCAbuelaP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCAbuelaP.caballoArbol = Nothing
        Me.UCAbuelaP.caballoHijo = Nothing
        Me.UCAbuelaP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCAbuelaP.Location = New System.Drawing.Point(237, 161)
        Me.UCAbuelaP.Name = "UCAbuelaP"
        Me.UCAbuelaP.Sexo = "Hembra"
        Me.UCAbuelaP.Size = New System.Drawing.Size(189, 24)
        Me.UCAbuelaP.TabIndex = 49
        '
        'UCAbueloP
        '
        Me.UCAbueloP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCAbueloP.caballoArbol = Nothing
        Me.UCAbueloP.caballoHijo = Nothing
        Me.UCAbueloP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCAbueloP.Location = New System.Drawing.Point(237, 46)
        Me.UCAbueloP.Name = "UCAbueloP"
        Me.UCAbueloP.Sexo = "Macho"
        Me.UCAbueloP.Size = New System.Drawing.Size(189, 24)
        Me.UCAbueloP.TabIndex = 48
        '
        'UCBisaP2
        '
        Me.UCBisaP2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaP2.caballoArbol = Nothing
        Me.UCBisaP2.caballoHijo = Nothing
        Me.UCBisaP2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCBisaP2.Location = New System.Drawing.Point(432, 74)
        Me.UCBisaP2.Name = "UCBisaP2"
        Me.UCBisaP2.Sexo = "Hembra"
        Me.UCBisaP2.Size = New System.Drawing.Size(189, 24)
        Me.UCBisaP2.TabIndex = 47
        '
        'UCBisaP3
        '
        Me.UCBisaP3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaP3.caballoArbol = Nothing
        Me.UCBisaP3.caballoHijo = Nothing
        Me.UCBisaP3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCBisaP3.Location = New System.Drawing.Point(432, 133)
        Me.UCBisaP3.Name = "UCBisaP3"
        Me.UCBisaP3.Sexo = "Macho"
        Me.UCBisaP3.Size = New System.Drawing.Size(189, 24)
        Me.UCBisaP3.TabIndex = 46
        '
        'UCBisaM4
        '
        Me.UCBisaM4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaM4.caballoArbol = Nothing
        Me.UCBisaM4.caballoHijo = Nothing
        Me.UCBisaM4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCBisaM4.Location = New System.Drawing.Point(432, 424)
        Me.UCBisaM4.Name = "UCBisaM4"
        Me.UCBisaM4.Sexo = "Hembra"
        Me.UCBisaM4.Size = New System.Drawing.Size(189, 24)
        Me.UCBisaM4.TabIndex = 45
        '
        'UCBisaM3
        '
        Me.UCBisaM3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaM3.caballoArbol = Nothing
        Me.UCBisaM3.caballoHijo = Nothing
        Me.UCBisaM3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCBisaM3.Location = New System.Drawing.Point(432, 366)
        Me.UCBisaM3.Name = "UCBisaM3"
        Me.UCBisaM3.Sexo = "Macho"
        Me.UCBisaM3.Size = New System.Drawing.Size(189, 24)
        Me.UCBisaM3.TabIndex = 44
        '
        'UCBisaM2
        '
        Me.UCBisaM2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaM2.caballoArbol = Nothing
        Me.UCBisaM2.caballoHijo = Nothing
        Me.UCBisaM2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCBisaM2.Location = New System.Drawing.Point(432, 308)
        Me.UCBisaM2.Name = "UCBisaM2"
        Me.UCBisaM2.Sexo = "Hembra"
        Me.UCBisaM2.Size = New System.Drawing.Size(189, 24)
        Me.UCBisaM2.TabIndex = 43
        '
        'UCBisaM1
        '
        Me.UCBisaM1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaM1.caballoArbol = Nothing
        Me.UCBisaM1.caballoHijo = Nothing
        Me.UCBisaM1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCBisaM1.Location = New System.Drawing.Point(432, 249)
        Me.UCBisaM1.Name = "UCBisaM1"
        Me.UCBisaM1.Sexo = "Macho"
        Me.UCBisaM1.Size = New System.Drawing.Size(189, 24)
        Me.UCBisaM1.TabIndex = 42
        '
        'UCBisaP4
        '
        Me.UCBisaP4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaP4.caballoArbol = Nothing
        Me.UCBisaP4.caballoHijo = Nothing
        Me.UCBisaP4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCBisaP4.Location = New System.Drawing.Point(432, 191)
        Me.UCBisaP4.Name = "UCBisaP4"
        Me.UCBisaP4.Sexo = "Hembra"
        Me.UCBisaP4.Size = New System.Drawing.Size(189, 24)
        Me.UCBisaP4.TabIndex = 41
        '
        'UCBisaP1
        '
        Me.UCBisaP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UCBisaP1.caballoArbol = Nothing
        Me.UCBisaP1.caballoHijo = Nothing
        Me.UCBisaP1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCBisaP1.Location = New System.Drawing.Point(432, 16)
        Me.UCBisaP1.Name = "UCBisaP1"
        Me.UCBisaP1.Sexo = "Macho"
        Me.UCBisaP1.Size = New System.Drawing.Size(189, 24)
        Me.UCBisaP1.TabIndex = 40
        '
        'LabelCriador
        '
        Me.LabelCriador.BackColor = System.Drawing.Color.Transparent
        Me.LabelCriador.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCriador.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelCriador.Location = New System.Drawing.Point(84, 238)
        Me.LabelCriador.Name = "LabelCriador"
        Me.LabelCriador.Size = New System.Drawing.Size(277, 17)
        Me.LabelCriador.TabIndex = 38
        Me.LabelCriador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(-21, 239)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 17)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "_intl_Genealogia_Criador_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPropietario
        '
        Me.LabelPropietario.BackColor = System.Drawing.Color.Transparent
        Me.LabelPropietario.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPropietario.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelPropietario.Location = New System.Drawing.Point(84, 258)
        Me.LabelPropietario.Name = "LabelPropietario"
        Me.LabelPropietario.Size = New System.Drawing.Size(277, 17)
        Me.LabelPropietario.TabIndex = 39
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(-37, 258)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 17)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "_intl_Genealogia_Propietario_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-29, 218)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 17)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "_intl_Genealogia_RP_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRP
        '
        Me.LabelRP.BackColor = System.Drawing.Color.Transparent
        Me.LabelRP.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRP.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelRP.Location = New System.Drawing.Point(84, 218)
        Me.LabelRP.Name = "LabelRP"
        Me.LabelRP.Size = New System.Drawing.Size(153, 17)
        Me.LabelRP.TabIndex = 35
        Me.LabelRP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-30, 198)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 17)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "_intl_Genealogia_BU_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelBU
        '
        Me.LabelBU.BackColor = System.Drawing.Color.Transparent
        Me.LabelBU.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBU.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelBU.Location = New System.Drawing.Point(84, 198)
        Me.LabelBU.Name = "LabelBU"
        Me.LabelBU.Size = New System.Drawing.Size(153, 17)
        Me.LabelBU.TabIndex = 33
        Me.LabelBU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(-32, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 17)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "_intl_Genealogia_Pelo_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelPelo
        '
        Me.LabelPelo.BackColor = System.Drawing.Color.Transparent
        Me.LabelPelo.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPelo.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelPelo.Location = New System.Drawing.Point(84, 178)
        Me.LabelPelo.Name = "LabelPelo"
        Me.LabelPelo.Size = New System.Drawing.Size(186, 17)
        Me.LabelPelo.TabIndex = 30
        Me.LabelPelo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-25, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 17)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "_intl_Genealogia_Nacimiento_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelFecha
        '
        Me.LabelFecha.BackColor = System.Drawing.Color.Transparent
        Me.LabelFecha.Font = New System.Drawing.Font("Verdana", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFecha.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelFecha.Location = New System.Drawing.Point(84, 158)
        Me.LabelFecha.Name = "LabelFecha"
        Me.LabelFecha.Size = New System.Drawing.Size(123, 17)
        Me.LabelFecha.TabIndex = 32
        Me.LabelFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnSalir.Location = New System.Drawing.Point(612, 528)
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
        Me.btnImprimirArbol.Location = New System.Drawing.Point(438, 528)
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
        Me.btnVolverAnterior.Location = New System.Drawing.Point(264, 528)
        Me.btnVolverAnterior.Name = "btnVolverAnterior"
        Me.btnVolverAnterior.Size = New System.Drawing.Size(163, 33)
        Me.btnVolverAnterior.TabIndex = 18
        Me.btnVolverAnterior.Text = "_intl_Genealogia_VolverCaballoAnterior_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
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
        Me.MgButton1.TabIndex = 21
        Me.MgButton1.Text = "3ra Gen."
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
        Me.btnExportarComoImagen.Location = New System.Drawing.Point(5, 528)
        Me.btnExportarComoImagen.MargenIcono = 0
        Me.btnExportarComoImagen.Name = "btnExportarComoImagen"
        Me.btnExportarComoImagen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnExportarComoImagen.Size = New System.Drawing.Size(144, 33)
        Me.btnExportarComoImagen.TabIndex = 55
        Me.btnExportarComoImagen.Text = "_intl_B_EXPORTARcomoImagen_"
        '
        'frmArbolGen4ta
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.btnExportarComoImagen)
        Me.Controls.Add(Me.MgButton1)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnVolverAnterior)
        Me.Controls.Add(Me.btnImprimirArbol)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmArbolGen4ta"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_Genealogia_tituloGenealogía_"
        Me.Panel1.ResumeLayout(False)
        Me.PanelListaCaballos.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
