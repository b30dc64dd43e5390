Partial Class frmDetallePotrero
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
    Friend WithEvents barraNombre As CommonUI.MGBar
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pboxSombra As System.Windows.Forms.PictureBox
    Friend WithEvents rbSombraBajo As System.Windows.Forms.RadioButton
    Friend WithEvents rbSombraMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbSombraAlto As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pboxAgua As System.Windows.Forms.PictureBox
    Friend WithEvents rbAguaBajo As System.Windows.Forms.RadioButton
    Friend WithEvents rbAguaMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbAguaAlto As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pboxPastura As System.Windows.Forms.PictureBox
    Friend WithEvents rbPasturaBajo As System.Windows.Forms.RadioButton
    Friend WithEvents rbPasturaMedio As System.Windows.Forms.RadioButton
    Friend WithEvents rbPasturaAlto As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblAnimalesXHa As System.Windows.Forms.Label
    Friend WithEvents lblTopologia As System.Windows.Forms.Label
    Friend WithEvents lblSuperficie As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Nombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnVolver As CommonUI.MGButton
    Friend WithEvents Tiempo As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numTxtOtrosAnimales As CommonUI.NumericTextControl
    Friend WithEvents lvCaballos As System.Windows.Forms.ListView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnAgregarCaballo As CommonUI.MGButton
    Friend WithEvents btnQuitarCaballo As CommonUI.MGButton
    Friend WithEvents Ingreso As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents mnuConfirmarPreñez As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEstadoActual As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCuentaDelCaballo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGruposDelCaballo As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenuPotrero As System.Windows.Forms.ContextMenu
    Friend WithEvents btnImprimir As CommonUI.MGButton
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents btnGuardar As CommonUI.MGButton
    Friend WithEvents btnCambiarPotrero As CommonUI.MGButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblHasXAnimal As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPastura As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents btnEditarInfo As CommonUI.MGButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.barraNombre = New CommonUI.MGBar()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pboxSombra = New System.Windows.Forms.PictureBox()
        Me.rbSombraBajo = New System.Windows.Forms.RadioButton()
        Me.rbSombraMedio = New System.Windows.Forms.RadioButton()
        Me.rbSombraAlto = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pboxAgua = New System.Windows.Forms.PictureBox()
        Me.rbAguaBajo = New System.Windows.Forms.RadioButton()
        Me.rbAguaMedio = New System.Windows.Forms.RadioButton()
        Me.rbAguaAlto = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pboxPastura = New System.Windows.Forms.PictureBox()
        Me.rbPasturaBajo = New System.Windows.Forms.RadioButton()
        Me.rbPasturaMedio = New System.Windows.Forms.RadioButton()
        Me.rbPasturaAlto = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAnimalesXHa = New System.Windows.Forms.Label()
        Me.lblTopologia = New System.Windows.Forms.Label()
        Me.lblSuperficie = New System.Windows.Forms.Label()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.lvCaballos = New System.Windows.Forms.ListView()
        Me.Nombre = New System.Windows.Forms.ColumnHeader()
        Me.Ingreso = New System.Windows.Forms.ColumnHeader()
        Me.Tiempo = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuPotrero = New System.Windows.Forms.ContextMenu()
        Me.mnuConfirmarPreñez = New System.Windows.Forms.MenuItem()
        Me.mnuEstadoActual = New System.Windows.Forms.MenuItem()
        Me.mnuCuentaDelCaballo = New System.Windows.Forms.MenuItem()
        Me.mnuGruposDelCaballo = New System.Windows.Forms.MenuItem()
        Me.btnVolver = New CommonUI.MGButton()
        Me.MgSeparador2 = New CommonUI.MGSeparador()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numTxtOtrosAnimales = New CommonUI.NumericTextControl()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnAgregarCaballo = New CommonUI.MGButton()
        Me.btnQuitarCaballo = New CommonUI.MGButton()
        Me.btnImprimir = New CommonUI.MGButton()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.btnGuardar = New CommonUI.MGButton()
        Me.btnCambiarPotrero = New CommonUI.MGButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblHasXAnimal = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPastura = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.btnEditarInfo = New CommonUI.MGButton()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'barraNombre
        '
        Me.barraNombre.BackColor = System.Drawing.Color.Transparent
        Me.barraNombre.ColorFinal = System.Drawing.Color.DarkGreen
        Me.barraNombre.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.barraNombre.ColorInicial = System.Drawing.Color.DarkSeaGreen
        Me.barraNombre.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.barraNombre.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barraNombre.Location = New System.Drawing.Point(8, 8)
        Me.barraNombre.Name = "barraNombre"
        Me.barraNombre.Size = New System.Drawing.Size(640, 37)
        Me.barraNombre.TabIndex = 0
        Me.barraNombre.Text = "--Nombre del Potrero--"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.pboxSombra)
        Me.Panel3.Controls.Add(Me.rbSombraBajo)
        Me.Panel3.Controls.Add(Me.rbSombraMedio)
        Me.Panel3.Controls.Add(Me.rbSombraAlto)
        Me.Panel3.Location = New System.Drawing.Point(8, 106)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(235, 28)
        Me.Panel3.TabIndex = 19
        '
        'pboxSombra
        '
        Me.pboxSombra.Dock = System.Windows.Forms.DockStyle.Left
        Me.pboxSombra.Location = New System.Drawing.Point(0, 0)
        Me.pboxSombra.Name = "pboxSombra"
        Me.pboxSombra.Size = New System.Drawing.Size(28, 28)
        Me.pboxSombra.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxSombra.TabIndex = 13
        Me.pboxSombra.TabStop = False
        '
        'rbSombraBajo
        '
        Me.rbSombraBajo.Checked = True
        Me.rbSombraBajo.Location = New System.Drawing.Point(168, 5)
        Me.rbSombraBajo.Name = "rbSombraBajo"
        Me.rbSombraBajo.Size = New System.Drawing.Size(58, 22)
        Me.rbSombraBajo.TabIndex = 11
        Me.rbSombraBajo.TabStop = True
        Me.rbSombraBajo.Text = "_intl_pot_Bajo_"
        '
        'rbSombraMedio
        '
        Me.rbSombraMedio.Location = New System.Drawing.Point(96, 5)
        Me.rbSombraMedio.Name = "rbSombraMedio"
        Me.rbSombraMedio.Size = New System.Drawing.Size(67, 22)
        Me.rbSombraMedio.TabIndex = 10
        Me.rbSombraMedio.Text = "_intl_pot_Medio_"
        '
        'rbSombraAlto
        '
        Me.rbSombraAlto.Location = New System.Drawing.Point(38, 5)
        Me.rbSombraAlto.Name = "rbSombraAlto"
        Me.rbSombraAlto.Size = New System.Drawing.Size(50, 22)
        Me.rbSombraAlto.TabIndex = 9
        Me.rbSombraAlto.Text = "_intl_pot_Alto_"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.pboxAgua)
        Me.Panel2.Controls.Add(Me.rbAguaBajo)
        Me.Panel2.Controls.Add(Me.rbAguaMedio)
        Me.Panel2.Controls.Add(Me.rbAguaAlto)
        Me.Panel2.Location = New System.Drawing.Point(8, 77)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(235, 28)
        Me.Panel2.TabIndex = 18
        '
        'pboxAgua
        '
        Me.pboxAgua.Dock = System.Windows.Forms.DockStyle.Left
        Me.pboxAgua.Location = New System.Drawing.Point(0, 0)
        Me.pboxAgua.Name = "pboxAgua"
        Me.pboxAgua.Size = New System.Drawing.Size(28, 28)
        Me.pboxAgua.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxAgua.TabIndex = 13
        Me.pboxAgua.TabStop = False
        '
        'rbAguaBajo
        '
        Me.rbAguaBajo.Checked = True
        Me.rbAguaBajo.Location = New System.Drawing.Point(167, 3)
        Me.rbAguaBajo.Name = "rbAguaBajo"
        Me.rbAguaBajo.Size = New System.Drawing.Size(58, 22)
        Me.rbAguaBajo.TabIndex = 11
        Me.rbAguaBajo.TabStop = True
        Me.rbAguaBajo.Text = "_intl_pot_Bajo_"
        '
        'rbAguaMedio
        '
        Me.rbAguaMedio.Location = New System.Drawing.Point(96, 3)
        Me.rbAguaMedio.Name = "rbAguaMedio"
        Me.rbAguaMedio.Size = New System.Drawing.Size(67, 22)
        Me.rbAguaMedio.TabIndex = 10
        Me.rbAguaMedio.Text = "_intl_pot_Medio_"
        '
        'rbAguaAlto
        '
        Me.rbAguaAlto.Location = New System.Drawing.Point(38, 3)
        Me.rbAguaAlto.Name = "rbAguaAlto"
        Me.rbAguaAlto.Size = New System.Drawing.Size(50, 22)
        Me.rbAguaAlto.TabIndex = 9
        Me.rbAguaAlto.Text = "_intl_pot_Alto_"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.pboxPastura)
        Me.Panel1.Controls.Add(Me.rbPasturaBajo)
        Me.Panel1.Controls.Add(Me.rbPasturaMedio)
        Me.Panel1.Controls.Add(Me.rbPasturaAlto)
        Me.Panel1.Location = New System.Drawing.Point(8, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(235, 28)
        Me.Panel1.TabIndex = 17
        '
        'pboxPastura
        '
        Me.pboxPastura.Dock = System.Windows.Forms.DockStyle.Left
        Me.pboxPastura.Location = New System.Drawing.Point(0, 0)
        Me.pboxPastura.Name = "pboxPastura"
        Me.pboxPastura.Size = New System.Drawing.Size(28, 28)
        Me.pboxPastura.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxPastura.TabIndex = 12
        Me.pboxPastura.TabStop = False
        '
        'rbPasturaBajo
        '
        Me.rbPasturaBajo.Checked = True
        Me.rbPasturaBajo.Location = New System.Drawing.Point(167, 5)
        Me.rbPasturaBajo.Name = "rbPasturaBajo"
        Me.rbPasturaBajo.Size = New System.Drawing.Size(58, 22)
        Me.rbPasturaBajo.TabIndex = 11
        Me.rbPasturaBajo.TabStop = True
        Me.rbPasturaBajo.Text = "_intl_pot_Bajo_"
        '
        'rbPasturaMedio
        '
        Me.rbPasturaMedio.Location = New System.Drawing.Point(96, 5)
        Me.rbPasturaMedio.Name = "rbPasturaMedio"
        Me.rbPasturaMedio.Size = New System.Drawing.Size(68, 22)
        Me.rbPasturaMedio.TabIndex = 10
        Me.rbPasturaMedio.Text = "_intl_pot_Medio_"
        '
        'rbPasturaAlto
        '
        Me.rbPasturaAlto.Location = New System.Drawing.Point(38, 5)
        Me.rbPasturaAlto.Name = "rbPasturaAlto"
        Me.rbPasturaAlto.Size = New System.Drawing.Size(50, 22)
        Me.rbPasturaAlto.TabIndex = 9
        Me.rbPasturaAlto.Text = "_intl_pot_Alto_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(244, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 23)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "_intl_pot_Superficie:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(244, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 23)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "_intl_pot_Topografía:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(244, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 23)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "_intl_pot_AnimalesXHá:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAnimalesXHa
        '
        Me.lblAnimalesXHa.BackColor = System.Drawing.Color.Transparent
        Me.lblAnimalesXHa.Location = New System.Drawing.Point(365, 107)
        Me.lblAnimalesXHa.Name = "lblAnimalesXHa"
        Me.lblAnimalesXHa.Size = New System.Drawing.Size(80, 23)
        Me.lblAnimalesXHa.TabIndex = 25
        Me.lblAnimalesXHa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTopologia
        '
        Me.lblTopologia.BackColor = System.Drawing.Color.Transparent
        Me.lblTopologia.Location = New System.Drawing.Point(365, 79)
        Me.lblTopologia.Name = "lblTopologia"
        Me.lblTopologia.Size = New System.Drawing.Size(267, 23)
        Me.lblTopologia.TabIndex = 24
        Me.lblTopologia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSuperficie
        '
        Me.lblSuperficie.BackColor = System.Drawing.Color.Transparent
        Me.lblSuperficie.Location = New System.Drawing.Point(365, 52)
        Me.lblSuperficie.Name = "lblSuperficie"
        Me.lblSuperficie.Size = New System.Drawing.Size(105, 23)
        Me.lblSuperficie.TabIndex = 23
        Me.lblSuperficie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(-2, 196)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(647, 8)
        Me.MgSeparador1.TabIndex = 26
        '
        'lvCaballos
        '
        Me.lvCaballos.AccessibleDescription = "IntercalarComun"
        Me.lvCaballos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvCaballos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Nombre, Me.Ingreso, Me.Tiempo, Me.ColumnHeader1})
        Me.lvCaballos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lvCaballos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvCaballos.FullRowSelect = True
        Me.lvCaballos.GridLines = True
        Me.lvCaballos.HideSelection = False
        Me.lvCaballos.Location = New System.Drawing.Point(8, 210)
        Me.lvCaballos.MultiSelect = False
        Me.lvCaballos.Name = "lvCaballos"
        Me.lvCaballos.Size = New System.Drawing.Size(599, 235)
        Me.lvCaballos.SmallImageList = Me.ImageList2
        Me.lvCaballos.TabIndex = 27
        Me.lvCaballos.TabStop = False
        Me.lvCaballos.View = System.Windows.Forms.View.Details
        '
        'Nombre
        '
        Me.Nombre.Text = "_intl_Column_Nombre_"
        Me.Nombre.Width = 206
        '
        'Ingreso
        '
        Me.Ingreso.Text = "_intl_Column_Ingreso_"
        Me.Ingreso.Width = 90
        '
        'Tiempo
        '
        Me.Tiempo.Text = "_intl_Column_Tiempo_"
        Me.Tiempo.Width = 66
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Observaciones_"
        Me.ColumnHeader1.Width = 214
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'ContextMenuPotrero
        '
        Me.ContextMenuPotrero.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuConfirmarPreñez, Me.mnuEstadoActual, Me.mnuCuentaDelCaballo, Me.mnuGruposDelCaballo})
        '
        'mnuConfirmarPreñez
        '
        Me.mnuConfirmarPreñez.Index = 0
        Me.mnuConfirmarPreñez.OwnerDraw = True
        Me.mnuConfirmarPreñez.Text = "Confirmar Preñez..."
        '
        'mnuEstadoActual
        '
        Me.mnuEstadoActual.Index = 1
        Me.mnuEstadoActual.OwnerDraw = True
        Me.mnuEstadoActual.Text = "Estado Actual..."
        '
        'mnuCuentaDelCaballo
        '
        Me.mnuCuentaDelCaballo.Index = 2
        Me.mnuCuentaDelCaballo.OwnerDraw = True
        Me.mnuCuentaDelCaballo.Text = "Cuenta del caballo..."
        '
        'mnuGruposDelCaballo
        '
        Me.mnuGruposDelCaballo.Index = 3
        Me.mnuGruposDelCaballo.OwnerDraw = True
        Me.mnuGruposDelCaballo.Text = "Grupos del caballo..."
        '
        'btnVolver
        '
        Me.btnVolver.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVolver.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnVolver.ColorBorde = System.Drawing.Color.Black
        Me.btnVolver.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVolver.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnVolver.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnVolver.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnVolver.ColorInicial = System.Drawing.Color.Peru
        Me.btnVolver.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVolver.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnVolver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVolver.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVolver.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolver.ForeColor = System.Drawing.Color.Black
        Me.btnVolver.Location = New System.Drawing.Point(526, 505)
        Me.btnVolver.Name = "btnVolver"
        Me.btnVolver.Size = New System.Drawing.Size(122, 33)
        Me.btnVolver.TabIndex = 28
        Me.btnVolver.Text = "_intl_pot_Volver_"
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.izquierda
        Me.MgSeparador2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(13, 492)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(646, 8)
        Me.MgSeparador2.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(-15, 456)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 23)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "_intl_pot_otrosAnimales_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numTxtOtrosAnimales
        '
        Me.numTxtOtrosAnimales.GotFoucsColor = System.Drawing.Color.Ivory
        Me.numTxtOtrosAnimales.Location = New System.Drawing.Point(129, 458)
        Me.numTxtOtrosAnimales.LostFoucsColor = System.Drawing.Color.Empty
        Me.numTxtOtrosAnimales.Max = 10000
        Me.numTxtOtrosAnimales.MaxLength = 10
        Me.numTxtOtrosAnimales.Min = 0
        Me.numTxtOtrosAnimales.Name = "numTxtOtrosAnimales"
        Me.numTxtOtrosAnimales.Size = New System.Drawing.Size(55, 20)
        Me.numTxtOtrosAnimales.TabIndex = 31
        Me.numTxtOtrosAnimales.Value = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(192, 457)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(176, 23)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "_intl_pot_AnimalesNOequinos_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAgregarCaballo
        '
        Me.btnAgregarCaballo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarCaballo.BackColor = System.Drawing.Color.Transparent
        Me.btnAgregarCaballo.ColorBorde = System.Drawing.Color.Transparent
        Me.btnAgregarCaballo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarCaballo.ColorFinal = System.Drawing.Color.Transparent
        Me.btnAgregarCaballo.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnAgregarCaballo.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnAgregarCaballo.ColorInicial = System.Drawing.Color.Transparent
        Me.btnAgregarCaballo.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnAgregarCaballo.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnAgregarCaballo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarCaballo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarCaballo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarCaballo.ForeColor = System.Drawing.Color.Black
        Me.btnAgregarCaballo.Location = New System.Drawing.Point(615, 234)
        Me.btnAgregarCaballo.MargenIcono = 0
        Me.btnAgregarCaballo.Name = "btnAgregarCaballo"
        Me.btnAgregarCaballo.Size = New System.Drawing.Size(33, 33)
        Me.btnAgregarCaballo.TabIndex = 33
        Me.btnAgregarCaballo.Tag = "OverrideDefaults"
        Me.btnAgregarCaballo.Text = "+"
        '
        'btnQuitarCaballo
        '
        Me.btnQuitarCaballo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnQuitarCaballo.BackColor = System.Drawing.Color.Transparent
        Me.btnQuitarCaballo.ColorBorde = System.Drawing.Color.Transparent
        Me.btnQuitarCaballo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnQuitarCaballo.ColorFinal = System.Drawing.Color.Transparent
        Me.btnQuitarCaballo.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnQuitarCaballo.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnQuitarCaballo.ColorInicial = System.Drawing.Color.Transparent
        Me.btnQuitarCaballo.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnQuitarCaballo.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnQuitarCaballo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuitarCaballo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnQuitarCaballo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarCaballo.ForeColor = System.Drawing.Color.Black
        Me.btnQuitarCaballo.Location = New System.Drawing.Point(615, 270)
        Me.btnQuitarCaballo.MargenIcono = 0
        Me.btnQuitarCaballo.Name = "btnQuitarCaballo"
        Me.btnQuitarCaballo.Size = New System.Drawing.Size(33, 33)
        Me.btnQuitarCaballo.TabIndex = 34
        Me.btnQuitarCaballo.Tag = "OverrideDefaults"
        Me.btnQuitarCaballo.Text = "-"
        '
        'btnImprimir
        '
        Me.btnImprimir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImprimir.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnImprimir.ColorBorde = System.Drawing.Color.Black
        Me.btnImprimir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnImprimir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnImprimir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnImprimir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnImprimir.ColorInicial = System.Drawing.Color.Peru
        Me.btnImprimir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnImprimir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnImprimir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.ForeColor = System.Drawing.Color.Black
        Me.btnImprimir.Location = New System.Drawing.Point(17, 505)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(150, 33)
        Me.btnImprimir.TabIndex = 35
        Me.btnImprimir.Text = "_intl_pot_Imprimir_"
        '
        'btnGuardar
        '
        Me.btnGuardar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnGuardar.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGuardar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGuardar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGuardar.ColorInicial = System.Drawing.Color.Peru
        Me.btnGuardar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGuardar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.ForeColor = System.Drawing.Color.Black
        Me.btnGuardar.Location = New System.Drawing.Point(373, 505)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(150, 33)
        Me.btnGuardar.TabIndex = 36
        Me.btnGuardar.Text = "_intl_pot_Guardar_"
        '
        'btnCambiarPotrero
        '
        Me.btnCambiarPotrero.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCambiarPotrero.ColorBorde = System.Drawing.Color.Black
        Me.btnCambiarPotrero.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCambiarPotrero.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCambiarPotrero.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCambiarPotrero.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCambiarPotrero.ColorInicial = System.Drawing.Color.Peru
        Me.btnCambiarPotrero.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCambiarPotrero.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCambiarPotrero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCambiarPotrero.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCambiarPotrero.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiarPotrero.ForeColor = System.Drawing.Color.Black
        Me.btnCambiarPotrero.Location = New System.Drawing.Point(407, 454)
        Me.btnCambiarPotrero.Name = "btnCambiarPotrero"
        Me.btnCambiarPotrero.Size = New System.Drawing.Size(200, 33)
        Me.btnCambiarPotrero.TabIndex = 37
        Me.btnCambiarPotrero.Text = "_intl_Pot_CambiarDePotrero_"
        '
        'lblHasXAnimal
        '
        Me.lblHasXAnimal.BackColor = System.Drawing.Color.Transparent
        Me.lblHasXAnimal.Location = New System.Drawing.Point(559, 107)
        Me.lblHasXAnimal.Name = "lblHasXAnimal"
        Me.lblHasXAnimal.Size = New System.Drawing.Size(80, 23)
        Me.lblHasXAnimal.TabIndex = 39
        Me.lblHasXAnimal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(438, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 23)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "_intl_pot_HasXAnimal:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(38, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(156, 18)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "_intl_pot_Pastura:_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPastura
        '
        Me.txtPastura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPastura.Location = New System.Drawing.Point(38, 161)
        Me.txtPastura.MaxLength = 255
        Me.txtPastura.Multiline = True
        Me.txtPastura.Name = "txtPastura"
        Me.txtPastura.Size = New System.Drawing.Size(261, 30)
        Me.txtPastura.TabIndex = 40
        Me.txtPastura.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(345, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(223, 18)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "_intl_pot_Observaciones:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObservaciones.Location = New System.Drawing.Point(345, 162)
        Me.txtObservaciones.MaxLength = 255
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(261, 30)
        Me.txtObservaciones.TabIndex = 42
        Me.txtObservaciones.Text = ""
        '
        'btnEditarInfo
        '
        Me.btnEditarInfo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEditarInfo.BackColor = System.Drawing.Color.Transparent
        Me.btnEditarInfo.ColorBorde = System.Drawing.Color.Transparent
        Me.btnEditarInfo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEditarInfo.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEditarInfo.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEditarInfo.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEditarInfo.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEditarInfo.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEditarInfo.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEditarInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditarInfo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEditarInfo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditarInfo.ForeColor = System.Drawing.Color.Black
        Me.btnEditarInfo.Location = New System.Drawing.Point(615, 412)
        Me.btnEditarInfo.MargenIcono = 0
        Me.btnEditarInfo.Name = "btnEditarInfo"
        Me.btnEditarInfo.Size = New System.Drawing.Size(33, 33)
        Me.btnEditarInfo.TabIndex = 44
        Me.btnEditarInfo.Tag = "OverrideDefaults"
        Me.btnEditarInfo.Text = "-"
        '
        'frmDetallePotrero
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(658, 544)
        Me.Controls.Add(Me.btnEditarInfo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.txtPastura)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblHasXAnimal)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnCambiarPotrero)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnQuitarCaballo)
        Me.Controls.Add(Me.btnAgregarCaballo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.numTxtOtrosAnimales)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.btnVolver)
        Me.Controls.Add(Me.lvCaballos)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.lblAnimalesXHa)
        Me.Controls.Add(Me.lblTopologia)
        Me.Controls.Add(Me.lblSuperficie)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.barraNombre)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmDetallePotrero"
        Me.Opacity = 1
        Me.Text = "_intl_pot_TituloDetallePotrero_"
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
