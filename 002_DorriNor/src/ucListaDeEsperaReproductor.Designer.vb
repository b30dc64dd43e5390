Partial Class ucListaDeEsperaReproductor
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvListaEspera As System.Windows.Forms.ListView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnImprimirLista As CommonUI.MGButton
    Friend WithEvents btnEliminarEntrada As CommonUI.MGButton
    Friend WithEvents btnModificarEntrada As CommonUI.MGButton
    Friend WithEvents btnNuevaEntrada As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgRoundPanel1 As CommonUI.MGRoundPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rbPendientes As System.Windows.Forms.RadioButton
    Friend WithEvents rbListas As System.Windows.Forms.RadioButton
    Friend WithEvents rbTodas As System.Windows.Forms.RadioButton
    Friend WithEvents pbLista As System.Windows.Forms.PictureBox
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ucListaDeEsperaReproductor))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbTodas = New System.Windows.Forms.RadioButton
        Me.rbListas = New System.Windows.Forms.RadioButton
        Me.rbPendientes = New System.Windows.Forms.RadioButton
        Me.MgRoundPanel1 = New CommonUI.MGRoundPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.pbLista = New System.Windows.Forms.PictureBox
        Me.btnImprimirLista = New CommonUI.MGButton
        Me.btnEliminarEntrada = New CommonUI.MGButton
        Me.btnModificarEntrada = New CommonUI.MGButton
        Me.btnNuevaEntrada = New CommonUI.MGButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lvListaEspera = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MgSeparador1 = New CommonUI.MGSeparador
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
        Me.Panel1.Controls.Add(Me.rbTodas)
        Me.Panel1.Controls.Add(Me.rbListas)
        Me.Panel1.Controls.Add(Me.rbPendientes)
        Me.Panel1.Controls.Add(Me.MgRoundPanel1)
        Me.Panel1.Controls.Add(Me.pbLista)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(588, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(131, 334)
        Me.Panel1.TabIndex = 0
        '
        'rbTodas
        '
        Me.rbTodas.Checked = True
        Me.rbTodas.Location = New System.Drawing.Point(8, 281)
        Me.rbTodas.Name = "rbTodas"
        Me.rbTodas.Size = New System.Drawing.Size(115, 19)
        Me.rbTodas.TabIndex = 21
        Me.rbTodas.TabStop = True
        Me.rbTodas.Text = "_intl_Rep_Todas_"
        '
        'rbListas
        '
        Me.rbListas.Location = New System.Drawing.Point(8, 260)
        Me.rbListas.Name = "rbListas"
        Me.rbListas.Size = New System.Drawing.Size(115, 19)
        Me.rbListas.TabIndex = 20
        Me.rbListas.Text = "_intl_Rep_Listas_"
        '
        'rbPendientes
        '
        Me.rbPendientes.Location = New System.Drawing.Point(8, 239)
        Me.rbPendientes.Name = "rbPendientes"
        Me.rbPendientes.Size = New System.Drawing.Size(115, 19)
        Me.rbPendientes.TabIndex = 19
        Me.rbPendientes.Text = "_intl_Rep_Pendientes_"
        '
        'MgRoundPanel1
        '
        Me.MgRoundPanel1.BackColor = System.Drawing.Color.LemonChiffon
        Me.MgRoundPanel1.BorderRadius = 15
        Me.MgRoundPanel1.Controls.Add(Me.PictureBox1)
        Me.MgRoundPanel1.Controls.Add(Me.Label10)
        Me.MgRoundPanel1.Location = New System.Drawing.Point(4, 81)
        Me.MgRoundPanel1.Name = "MgRoundPanel1"
        Me.MgRoundPanel1.Size = New System.Drawing.Size(122, 143)
        Me.MgRoundPanel1.TabIndex = 18
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 7)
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
        Me.Label10.Size = New System.Drawing.Size(112, 95)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "_intl_REP_DescListaEspera_"
        '
        'pbLista
        '
        Me.pbLista.Location = New System.Drawing.Point(41, 13)
        Me.pbLista.Name = "pbLista"
        Me.pbLista.Size = New System.Drawing.Size(48, 48)
        Me.pbLista.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbLista.TabIndex = 31
        Me.pbLista.TabStop = False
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
        Me.btnImprimirLista.Location = New System.Drawing.Point(462, 17)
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
        Me.btnEliminarEntrada.Location = New System.Drawing.Point(306, 17)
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
        Me.btnModificarEntrada.Location = New System.Drawing.Point(178, 17)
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
        Me.btnNuevaEntrada.Location = New System.Drawing.Point(2, 17)
        Me.btnNuevaEntrada.Name = "btnNuevaEntrada"
        Me.btnNuevaEntrada.Size = New System.Drawing.Size(166, 31)
        Me.btnNuevaEntrada.TabIndex = 10
        Me.btnNuevaEntrada.Text = "_intl_REP_NuevaEntrada..._"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvListaEspera)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(583, 334)
        Me.Panel2.TabIndex = 1
        '
        'lvListaEspera
        '
        Me.lvListaEspera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvListaEspera.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvListaEspera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvListaEspera.FullRowSelect = True
        Me.lvListaEspera.GridLines = True
        Me.lvListaEspera.HideSelection = False
        Me.lvListaEspera.Location = New System.Drawing.Point(0, 0)
        Me.lvListaEspera.MultiSelect = False
        Me.lvListaEspera.Name = "lvListaEspera"
        Me.lvListaEspera.Size = New System.Drawing.Size(583, 282)
        Me.lvListaEspera.TabIndex = 2
        Me.lvListaEspera.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Fecha_"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_TipoServicio_"
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Column_PrecioOfrecido_"
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Column_Cliente_"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Column_Estado_"
        Me.ColumnHeader5.Width = 70
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.MgSeparador1)
        Me.Panel3.Controls.Add(Me.btnNuevaEntrada)
        Me.Panel3.Controls.Add(Me.btnModificarEntrada)
        Me.Panel3.Controls.Add(Me.btnEliminarEntrada)
        Me.Panel3.Controls.Add(Me.btnImprimirLista)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 282)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(583, 52)
        Me.Panel3.TabIndex = 3
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(-1, 5)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(465, 7)
        Me.MgSeparador1.TabIndex = 13
        '
        'ucListaDeEsperaReproductor
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DockPadding.All = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucListaDeEsperaReproductor"
        Me.Size = New System.Drawing.Size(724, 344)
        Me.Panel1.ResumeLayout(False)
        Me.MgRoundPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
