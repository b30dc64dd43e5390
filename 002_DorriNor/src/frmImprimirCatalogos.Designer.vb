Partial Class frmImprimirCatalogos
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
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents lblCantidad As System.Windows.Forms.Label
    Friend WithEvents btnSacarDeLista As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents MozPane1 As Pabo.MozBar.MozPane
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ListaCaballos As System.Windows.Forms.ListView
    Friend WithEvents Nombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents mItemPrintFichas As Pabo.MozBar.MozItem
    Friend WithEvents mItemPrintFichasX2 As Pabo.MozBar.MozItem
    Friend WithEvents mItemPrintTrees As Pabo.MozBar.MozItem
    Friend WithEvents mItemPrintPictures As Pabo.MozBar.MozItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnImprimir As CommonUI.MGButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pbFormatoPreview As System.Windows.Forms.PictureBox
    Friend WithEvents lblDescFormato As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents tieneFoto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImprimirCatalogos))
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.lblCantidad = New System.Windows.Forms.Label
        Me.btnSacarDeLista = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.MozPane1 = New Pabo.MozBar.MozPane
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.mItemPrintFichas = New Pabo.MozBar.MozItem
        Me.mItemPrintFichasX2 = New Pabo.MozBar.MozItem
        Me.mItemPrintTrees = New Pabo.MozBar.MozItem
        Me.mItemPrintPictures = New Pabo.MozBar.MozItem
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.lblDescFormato = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.pbFormatoPreview = New System.Windows.Forms.PictureBox
        Me.btnImprimir = New CommonUI.MGButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ListaCaballos = New System.Windows.Forms.ListView
        Me.Nombre = New System.Windows.Forms.ColumnHeader
        Me.tieneFoto = New System.Windows.Forms.ColumnHeader
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.MozPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MozPane1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCantidad
        '
        Me.lblCantidad.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.lblCantidad.BackColor = System.Drawing.Color.Transparent
        Me.lblCantidad.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidad.Location = New System.Drawing.Point(189, 313)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(48, 15)
        Me.lblCantidad.TabIndex = 10
        Me.lblCantidad.Text = "0"
        Me.lblCantidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSacarDeLista
        '
        Me.btnSacarDeLista.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSacarDeLista.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnSacarDeLista.ColorBorde = System.Drawing.Color.Black
        Me.btnSacarDeLista.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSacarDeLista.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSacarDeLista.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSacarDeLista.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSacarDeLista.ColorInicial = System.Drawing.Color.Peru
        Me.btnSacarDeLista.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSacarDeLista.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSacarDeLista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSacarDeLista.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSacarDeLista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSacarDeLista.Location = New System.Drawing.Point(10, 422)
        Me.btnSacarDeLista.MargenIcono = 3
        Me.btnSacarDeLista.Name = "btnSacarDeLista"
        Me.btnSacarDeLista.Size = New System.Drawing.Size(181, 25)
        Me.btnSacarDeLista.TabIndex = 30
        Me.btnSacarDeLista.Text = "_intl_QuitarDeLaLista_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(38, 370)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(189, 6)
        Me.MgSeparador1.TabIndex = 31
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(867, 71)
        Me.Panel1.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(85, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(661, 31)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "_intl_IMPR_DescCatalogos_"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(85, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(489, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "_intl_IMPR_TituloDescCatalogos_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(2, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'MozPane1
        '
        Me.MozPane1.BorderColor = System.Drawing.Color.Peru
        Me.MozPane1.Dock = System.Windows.Forms.DockStyle.Left
        Me.MozPane1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MozPane1.ImageList = Me.ImageList1
        Me.MozPane1.ItemBorderStyles.Focus = System.Windows.Forms.ButtonBorderStyle.Dotted
        Me.MozPane1.ItemColors.Border = System.Drawing.Color.DarkGoldenrod
        Me.MozPane1.ItemColors.Divider = System.Drawing.Color.Peru
        Me.MozPane1.ItemColors.FocusBackground = System.Drawing.Color.BurlyWood
        Me.MozPane1.ItemColors.FocusBorder = System.Drawing.Color.Sienna
        Me.MozPane1.ItemColors.SelectedBackground = System.Drawing.Color.PeachPuff
        Me.MozPane1.ItemColors.SelectedBorder = System.Drawing.Color.SaddleBrown
        Me.MozPane1.Items.AddRange(New Pabo.MozBar.MozItem() {Me.mItemPrintFichas, Me.mItemPrintFichasX2, Me.mItemPrintTrees, Me.mItemPrintPictures})
        Me.MozPane1.Location = New System.Drawing.Point(10, 45)
        Me.MozPane1.Name = "MozPane1"
        Me.MozPane1.Padding.Horizontal = 3
        Me.MozPane1.Padding.Vertical = 3
        Me.MozPane1.Size = New System.Drawing.Size(156, 452)
        Me.MozPane1.TabIndex = 34
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(48, 48)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'mItemPrintFichas
        '
        Me.mItemPrintFichas.Images.Focus = -1
        Me.mItemPrintFichas.Images.FocusImage = Nothing
        Me.mItemPrintFichas.Images.Normal = -1
        Me.mItemPrintFichas.Images.NormalImage = Nothing
        Me.mItemPrintFichas.Images.Selected = -1
        Me.mItemPrintFichas.Images.SelectedImage = Nothing
        Me.mItemPrintFichas.Location = New System.Drawing.Point(3, 3)
        Me.mItemPrintFichas.Name = "mItemPrintFichas"
        Me.mItemPrintFichas.Size = New System.Drawing.Size(150, 75)
        Me.mItemPrintFichas.TabIndex = 0
        Me.mItemPrintFichas.Text = "_intl_ImprimirFichas_"
        '
        'mItemPrintFichasX2
        '
        Me.mItemPrintFichasX2.Images.Focus = 6
        Me.mItemPrintFichasX2.Images.FocusImage = Nothing
        Me.mItemPrintFichasX2.Images.Normal = -1
        Me.mItemPrintFichasX2.Images.NormalImage = Nothing
        Me.mItemPrintFichasX2.Images.Selected = -1
        Me.mItemPrintFichasX2.Images.SelectedImage = Nothing
        Me.mItemPrintFichasX2.Location = New System.Drawing.Point(3, 81)
        Me.mItemPrintFichasX2.Name = "mItemPrintFichasX2"
        Me.mItemPrintFichasX2.Size = New System.Drawing.Size(150, 90)
        Me.mItemPrintFichasX2.TabIndex = 1
        Me.mItemPrintFichasX2.Text = "_intl_ImprimirFichas2X_"
        '
        'mItemPrintTrees
        '
        Me.mItemPrintTrees.Images.Focus = -1
        Me.mItemPrintTrees.Images.FocusImage = Nothing
        Me.mItemPrintTrees.Images.Normal = -1
        Me.mItemPrintTrees.Images.NormalImage = Nothing
        Me.mItemPrintTrees.Images.Selected = -1
        Me.mItemPrintTrees.Images.SelectedImage = Nothing
        Me.mItemPrintTrees.Location = New System.Drawing.Point(3, 174)
        Me.mItemPrintTrees.Name = "mItemPrintTrees"
        Me.mItemPrintTrees.Size = New System.Drawing.Size(150, 75)
        Me.mItemPrintTrees.TabIndex = 2
        Me.mItemPrintTrees.Text = "_intl_ImprimirArboles_"
        '
        'mItemPrintPictures
        '
        Me.mItemPrintPictures.Images.Focus = -1
        Me.mItemPrintPictures.Images.FocusImage = Nothing
        Me.mItemPrintPictures.Images.Normal = -1
        Me.mItemPrintPictures.Images.NormalImage = Nothing
        Me.mItemPrintPictures.Images.Selected = -1
        Me.mItemPrintPictures.Images.SelectedImage = Nothing
        Me.mItemPrintPictures.Location = New System.Drawing.Point(3, 252)
        Me.mItemPrintPictures.Name = "mItemPrintPictures"
        Me.mItemPrintPictures.Size = New System.Drawing.Size(150, 90)
        Me.mItemPrintPictures.TabIndex = 3
        Me.mItemPrintPictures.Text = "_intl_ImprimirImagenes_"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.LinkLabel1)
        Me.Panel3.Controls.Add(Me.lblDescFormato)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.pbFormatoPreview)
        Me.Panel3.Controls.Add(Me.btnImprimir)
        Me.Panel3.Controls.Add(Me.MgSeparador1)
        Me.Panel3.Controls.Add(Me.lblCantidad)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(598, 45)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(269, 452)
        Me.Panel3.TabIndex = 36
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(203, 410)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(62, 23)
        Me.LinkLabel1.TabIndex = 39
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "_intl_Salir_"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblDescFormato
        '
        Me.lblDescFormato.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.lblDescFormato.BackColor = System.Drawing.Color.Transparent
        Me.lblDescFormato.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescFormato.Location = New System.Drawing.Point(6, 327)
        Me.lblDescFormato.Name = "lblDescFormato"
        Me.lblDescFormato.Size = New System.Drawing.Size(255, 41)
        Me.lblDescFormato.TabIndex = 38
        Me.lblDescFormato.Text = "[Desc formato]"
        Me.lblDescFormato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 312)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 15)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "_intl_IMPR_CantDeHojas:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbFormatoPreview
        '
        Me.pbFormatoPreview.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbFormatoPreview.Location = New System.Drawing.Point(0, 0)
        Me.pbFormatoPreview.Name = "pbFormatoPreview"
        Me.pbFormatoPreview.Size = New System.Drawing.Size(269, 290)
        Me.pbFormatoPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFormatoPreview.TabIndex = 34
        Me.pbFormatoPreview.TabStop = False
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
        Me.btnImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Location = New System.Drawing.Point(18, 383)
        Me.btnImprimir.MargenIcono = 3
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(181, 55)
        Me.btnImprimir.TabIndex = 33
        Me.btnImprimir.Text = "_intl_Imprimir_"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.ListaCaballos)
        Me.Panel4.Controls.Add(Me.btnSacarDeLista)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.DockPadding.Bottom = 35
        Me.Panel4.DockPadding.Left = 10
        Me.Panel4.DockPadding.Right = 10
        Me.Panel4.Location = New System.Drawing.Point(166, 45)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(432, 452)
        Me.Panel4.TabIndex = 37
        '
        'ListaCaballos
        '
        Me.ListaCaballos.AccessibleDescription = "IntercalarComun"
        Me.ListaCaballos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaCaballos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Nombre, Me.tieneFoto})
        Me.ListaCaballos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListaCaballos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListaCaballos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaCaballos.FullRowSelect = True
        Me.ListaCaballos.GridLines = True
        Me.ListaCaballos.HideSelection = False
        Me.ListaCaballos.Location = New System.Drawing.Point(10, 0)
        Me.ListaCaballos.Name = "ListaCaballos"
        Me.ListaCaballos.Size = New System.Drawing.Size(412, 417)
        Me.ListaCaballos.SmallImageList = Me.ImageList2
        Me.ListaCaballos.TabIndex = 34
        Me.ListaCaballos.TabStop = False
        Me.ListaCaballos.View = System.Windows.Forms.View.Details
        '
        'Nombre
        '
        Me.Nombre.Text = "_intl_Column_Nombre_"
        Me.Nombre.Width = 291
        '
        'tieneFoto
        '
        Me.tieneFoto.Text = "_intl_ColumnTieneFoto_"
        Me.tieneFoto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tieneFoto.Width = 96
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Panel4)
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.MozPane1)
        Me.Panel5.Controls.Add(Me.PictureBox5)
        Me.Panel5.Controls.Add(Me.PictureBox3)
        Me.Panel5.Controls.Add(Me.PictureBox4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.DockPadding.Bottom = 10
        Me.Panel5.DockPadding.Left = 10
        Me.Panel5.DockPadding.Top = 45
        Me.Panel5.Location = New System.Drawing.Point(0, 71)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(867, 507)
        Me.Panel5.TabIndex = 38
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(624, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(204, 23)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "_intl_IMPR_PasoImprimir_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(201, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(303, 23)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "_intl_IMPR_PasoSeleccionCaballos_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(43, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 23)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "_intl_IMPR_PasoTipoDeCatálogo_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(587, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 40
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(4, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 38
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(162, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 39
        Me.PictureBox4.TabStop = False
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmImprimirCatalogos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(867, 578)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmImprimirCatalogos"
        Me.Opacity = 1
        Me.Text = "_intl_Titulo_SeleccionAImprimir_"
        Me.Panel1.ResumeLayout(False)
        CType(Me.MozPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MozPane1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
