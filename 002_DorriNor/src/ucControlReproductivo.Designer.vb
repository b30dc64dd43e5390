Partial Class ucControlReproductivo
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ucControlReproductivo))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MgRoundPanel1 = New CommonUI.MGRoundPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.pbRevision = New System.Windows.Forms.PictureBox
        Me.btnImprimirLista = New CommonUI.MGButton
        Me.btnEliminarEntrada = New CommonUI.MGButton
        Me.btnModificarEntrada = New CommonUI.MGButton
        Me.btnNuevaEntrada = New CommonUI.MGButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lvRevisiones = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.lnkVerSanidad = New System.Windows.Forms.LinkLabel
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.Panel1.SuspendLayout()
        Me.MgRoundPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.MgRoundPanel1)
        Me.Panel1.Controls.Add(Me.pbRevision)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(691, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(118, 414)
        Me.Panel1.TabIndex = 0
        '
        'MgRoundPanel1
        '
        Me.MgRoundPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgRoundPanel1.BackColor = System.Drawing.Color.LemonChiffon
        Me.MgRoundPanel1.BorderRadius = 15
        Me.MgRoundPanel1.Controls.Add(Me.PictureBox1)
        Me.MgRoundPanel1.Controls.Add(Me.Label10)
        Me.MgRoundPanel1.Location = New System.Drawing.Point(7, 81)
        Me.MgRoundPanel1.Name = "MgRoundPanel1"
        Me.MgRoundPanel1.Size = New System.Drawing.Size(106, 143)
        Me.MgRoundPanel1.TabIndex = 18
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 95)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "_intl_REP_DescControlReproductivo_"
        '
        'pbRevision
        '
        Me.pbRevision.Location = New System.Drawing.Point(35, 13)
        Me.pbRevision.Name = "pbRevision"
        Me.pbRevision.Size = New System.Drawing.Size(48, 48)
        Me.pbRevision.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbRevision.TabIndex = 31
        Me.pbRevision.TabStop = False
        '
        'btnImprimirLista
        '
        Me.btnImprimirLista.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImprimirLista.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimirLista.ColorBorde = System.Drawing.Color.Black
        Me.btnImprimirLista.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnImprimirLista.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnImprimirLista.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnImprimirLista.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnImprimirLista.ColorInicial = System.Drawing.Color.Peru
        Me.btnImprimirLista.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnImprimirLista.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnImprimirLista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirLista.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnImprimirLista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirLista.Location = New System.Drawing.Point(567, 21)
        Me.btnImprimirLista.Name = "btnImprimirLista"
        Me.btnImprimirLista.Size = New System.Drawing.Size(118, 31)
        Me.btnImprimirLista.TabIndex = 13
        Me.btnImprimirLista.Text = "_intl_REP_Imprimir..._"
        '
        'btnEliminarEntrada
        '
        Me.btnEliminarEntrada.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminarEntrada.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEliminarEntrada.ColorBorde = System.Drawing.Color.Black
        Me.btnEliminarEntrada.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminarEntrada.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnEliminarEntrada.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnEliminarEntrada.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnEliminarEntrada.ColorInicial = System.Drawing.Color.Peru
        Me.btnEliminarEntrada.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEliminarEntrada.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnEliminarEntrada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarEntrada.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarEntrada.Location = New System.Drawing.Point(306, 21)
        Me.btnEliminarEntrada.Name = "btnEliminarEntrada"
        Me.btnEliminarEntrada.Size = New System.Drawing.Size(118, 31)
        Me.btnEliminarEntrada.TabIndex = 12
        Me.btnEliminarEntrada.Text = "_intl_REP_Eliminar..._"
        '
        'btnModificarEntrada
        '
        Me.btnModificarEntrada.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarEntrada.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnModificarEntrada.ColorBorde = System.Drawing.Color.Black
        Me.btnModificarEntrada.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarEntrada.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnModificarEntrada.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnModificarEntrada.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnModificarEntrada.ColorInicial = System.Drawing.Color.Peru
        Me.btnModificarEntrada.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnModificarEntrada.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnModificarEntrada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarEntrada.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarEntrada.Location = New System.Drawing.Point(178, 21)
        Me.btnModificarEntrada.Name = "btnModificarEntrada"
        Me.btnModificarEntrada.Size = New System.Drawing.Size(118, 31)
        Me.btnModificarEntrada.TabIndex = 11
        Me.btnModificarEntrada.Text = "_intl_REP_ModificarEntrada..._"
        '
        'btnNuevaEntrada
        '
        Me.btnNuevaEntrada.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevaEntrada.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuevaEntrada.ColorBorde = System.Drawing.Color.Black
        Me.btnNuevaEntrada.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevaEntrada.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnNuevaEntrada.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnNuevaEntrada.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnNuevaEntrada.ColorInicial = System.Drawing.Color.Peru
        Me.btnNuevaEntrada.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNuevaEntrada.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnNuevaEntrada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaEntrada.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaEntrada.Location = New System.Drawing.Point(2, 21)
        Me.btnNuevaEntrada.Name = "btnNuevaEntrada"
        Me.btnNuevaEntrada.Size = New System.Drawing.Size(166, 31)
        Me.btnNuevaEntrada.TabIndex = 10
        Me.btnNuevaEntrada.Text = "_intl_REP_NuevaEntrada..._"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvRevisiones)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(686, 414)
        Me.Panel2.TabIndex = 1
        '
        'lvRevisiones
        '
        Me.lvRevisiones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvRevisiones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lvRevisiones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvRevisiones.FullRowSelect = True
        Me.lvRevisiones.GridLines = True
        Me.lvRevisiones.HideSelection = False
        Me.lvRevisiones.Location = New System.Drawing.Point(0, 0)
        Me.lvRevisiones.MultiSelect = False
        Me.lvRevisiones.Name = "lvRevisiones"
        Me.lvRevisiones.Size = New System.Drawing.Size(686, 358)
        Me.lvRevisiones.TabIndex = 2
        Me.lvRevisiones.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "_intl_Column_Fecha_"
        Me.ColumnHeader6.Width = 77
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "_intl_Column_OI_"
        Me.ColumnHeader7.Width = 76
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "_intl_Column_OD_"
        Me.ColumnHeader8.Width = 84
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "_intl_Column_Utero_"
        Me.ColumnHeader9.Width = 74
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "_intl_Column_Vagina_"
        Me.ColumnHeader10.Width = 84
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "_intl_Column_Veterinario_"
        Me.ColumnHeader11.Width = 85
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "_intl_Column_Observaciones_"
        Me.ColumnHeader12.Width = 174
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.MgSeparador1)
        Me.Panel3.Controls.Add(Me.btnNuevaEntrada)
        Me.Panel3.Controls.Add(Me.btnModificarEntrada)
        Me.Panel3.Controls.Add(Me.btnEliminarEntrada)
        Me.Panel3.Controls.Add(Me.btnImprimirLista)
        Me.Panel3.Controls.Add(Me.lnkVerSanidad)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 358)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(686, 56)
        Me.Panel3.TabIndex = 3
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(-1, 5)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(456, 7)
        Me.MgSeparador1.TabIndex = 13
        '
        'lnkVerSanidad
        '
        Me.lnkVerSanidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkVerSanidad.Location = New System.Drawing.Point(555, 4)
        Me.lnkVerSanidad.Name = "lnkVerSanidad"
        Me.lnkVerSanidad.Size = New System.Drawing.Size(130, 13)
        Me.lnkVerSanidad.TabIndex = 32
        Me.lnkVerSanidad.TabStop = True
        Me.lnkVerSanidad.Text = "_intl_VerSanidad..._"
        Me.lnkVerSanidad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucControlReproductivo
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DockPadding.All = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucControlReproductivo"
        Me.Size = New System.Drawing.Size(814, 424)
        Me.Panel1.ResumeLayout(False)
        Me.MgRoundPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnImprimirLista As CommonUI.MGButton
    Friend WithEvents btnEliminarEntrada As CommonUI.MGButton
    Friend WithEvents btnModificarEntrada As CommonUI.MGButton
    Friend WithEvents btnNuevaEntrada As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgRoundPanel1 As CommonUI.MGRoundPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pbRevision As System.Windows.Forms.PictureBox
    Friend WithEvents lvRevisiones As System.Windows.Forms.ListView
    Friend WithEvents lnkVerSanidad As System.Windows.Forms.LinkLabel
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
End Class
