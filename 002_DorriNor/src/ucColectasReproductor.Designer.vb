<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucColectasReproductor
    Inherits System.Windows.Forms.UserControl

    'UserControl1 reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblFechaColecta As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnNuevaColecta As CommonUI.MGButton
    Friend WithEvents btnModificarColecta As CommonUI.MGButton
    Friend WithEvents btnEliminarColecta As CommonUI.MGButton
    Friend WithEvents btnModificarPajuela As CommonUI.MGButton
    Friend WithEvents lvColectas As System.Windows.Forms.ListView
    Friend WithEvents lvPajillas As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BalloonToolTip1 As CustomTooltip.BalloonToolTip
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents btnImprimir As CommonUI.MGButton
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvColectas = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblFechaColecta = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnImprimir = New CommonUI.MGButton()
        Me.lvPajillas = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnModificarPajuela = New CommonUI.MGButton()
        Me.btnEliminarColecta = New CommonUI.MGButton()
        Me.btnModificarColecta = New CommonUI.MGButton()
        Me.btnNuevaColecta = New CommonUI.MGButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.BalloonToolTip1 = New CustomTooltip.BalloonToolTip()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label1, Nothing)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(660, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "_intl_REP_Colectas:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvColectas
        '
        Me.BalloonToolTip1.SetBalloonText(Me.lvColectas, Nothing)
        Me.lvColectas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvColectas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvColectas.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvColectas.FullRowSelect = True
        Me.lvColectas.GridLines = True
        Me.lvColectas.HideSelection = False
        Me.lvColectas.Location = New System.Drawing.Point(0, 14)
        Me.lvColectas.MultiSelect = False
        Me.lvColectas.Name = "lvColectas"
        Me.lvColectas.Size = New System.Drawing.Size(660, 137)
        Me.lvColectas.TabIndex = 1
        Me.lvColectas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Fecha_"
        Me.ColumnHeader1.Width = 75
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_#Pajuelas_"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Column_Diluyente_"
        Me.ColumnHeader3.Width = 79
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Column_Responsable_"
        Me.ColumnHeader4.Width = 101
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Column_Observaciones_"
        Me.ColumnHeader5.Width = 263
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Panel1, Nothing)
        Me.Panel1.Controls.Add(Me.lblFechaColecta)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnImprimir)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.DockPadding.Bottom = 5
        Me.Panel1.DockPadding.Left = 1
        Me.Panel1.DockPadding.Top = 5
        Me.Panel1.Location = New System.Drawing.Point(0, 154)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(660, 46)
        Me.Panel1.TabIndex = 2
        '
        'lblFechaColecta
        '
        Me.BalloonToolTip1.SetBalloonText(Me.lblFechaColecta, Nothing)
        Me.lblFechaColecta.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFechaColecta.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaColecta.ForeColor = System.Drawing.Color.Firebrick
        Me.lblFechaColecta.Location = New System.Drawing.Point(178, 5)
        Me.lblFechaColecta.Name = "lblFechaColecta"
        Me.lblFechaColecta.Size = New System.Drawing.Size(139, 36)
        Me.lblFechaColecta.TabIndex = 1
        Me.lblFechaColecta.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.BalloonToolTip1.SetBalloonText(Me.Label2, Nothing)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(1, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 36)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "_intl_REP_PajuelasDeLaColecta:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnImprimir
        '
        Me.btnImprimir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BalloonToolTip1.SetBalloonText(Me.btnImprimir, Nothing)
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
        Me.btnImprimir.Location = New System.Drawing.Point(491, 9)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(169, 33)
        Me.btnImprimir.TabIndex = 11
        Me.btnImprimir.Text = "_intl_REP_ImprimirColectas..._"
        '
        'lvPajillas
        '
        Me.BalloonToolTip1.SetBalloonText(Me.lvPajillas, Nothing)
        Me.lvPajillas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvPajillas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.lvPajillas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPajillas.FullRowSelect = True
        Me.lvPajillas.GridLines = True
        Me.lvPajillas.Location = New System.Drawing.Point(0, 200)
        Me.lvPajillas.MultiSelect = False
        Me.lvPajillas.Name = "lvPajillas"
        Me.lvPajillas.Size = New System.Drawing.Size(660, 270)
        Me.lvPajillas.SmallImageList = Me.ImageList1
        Me.lvPajillas.TabIndex = 3
        Me.lvPajillas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "#"
        Me.ColumnHeader6.Width = 37
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "_intl_Column_FechaDeEnvío_"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 79
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "_intl_Column_Destinatario_"
        Me.ColumnHeader8.Width = 163
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "_intl_Column_Precio_"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "_intl_Column_Estado_"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 91
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "_intl_Column_Observaciones_"
        Me.ColumnHeader11.Width = 210
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Panel2, Nothing)
        Me.Panel2.Controls.Add(Me.btnModificarPajuela)
        Me.Panel2.Controls.Add(Me.btnEliminarColecta)
        Me.Panel2.Controls.Add(Me.btnModificarColecta)
        Me.Panel2.Controls.Add(Me.btnNuevaColecta)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(665, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(126, 470)
        Me.Panel2.TabIndex = 4
        '
        'btnModificarPajuela
        '
        Me.btnModificarPajuela.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarPajuela.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BalloonToolTip1.SetBalloonText(Me.btnModificarPajuela, Nothing)
        Me.btnModificarPajuela.ColorBorde = System.Drawing.Color.Black
        Me.btnModificarPajuela.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarPajuela.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnModificarPajuela.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnModificarPajuela.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnModificarPajuela.ColorInicial = System.Drawing.Color.Peru
        Me.btnModificarPajuela.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnModificarPajuela.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnModificarPajuela.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarPajuela.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarPajuela.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarPajuela.Location = New System.Drawing.Point(5, 426)
        Me.btnModificarPajuela.Name = "btnModificarPajuela"
        Me.btnModificarPajuela.Size = New System.Drawing.Size(118, 31)
        Me.btnModificarPajuela.TabIndex = 10
        Me.btnModificarPajuela.Text = "_intl_REP_ModificarPajuela..._"
        '
        'btnEliminarColecta
        '
        Me.btnEliminarColecta.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnEliminarColecta, Nothing)
        Me.btnEliminarColecta.ColorBorde = System.Drawing.Color.Black
        Me.btnEliminarColecta.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminarColecta.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnEliminarColecta.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnEliminarColecta.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnEliminarColecta.ColorInicial = System.Drawing.Color.Peru
        Me.btnEliminarColecta.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEliminarColecta.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnEliminarColecta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarColecta.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarColecta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarColecta.Location = New System.Drawing.Point(6, 112)
        Me.btnEliminarColecta.Name = "btnEliminarColecta"
        Me.btnEliminarColecta.Size = New System.Drawing.Size(118, 31)
        Me.btnEliminarColecta.TabIndex = 9
        Me.btnEliminarColecta.Text = "_intl_REP_EliminarColecta..._"
        '
        'btnModificarColecta
        '
        Me.btnModificarColecta.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnModificarColecta, Nothing)
        Me.btnModificarColecta.ColorBorde = System.Drawing.Color.Black
        Me.btnModificarColecta.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarColecta.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnModificarColecta.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnModificarColecta.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnModificarColecta.ColorInicial = System.Drawing.Color.Peru
        Me.btnModificarColecta.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnModificarColecta.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnModificarColecta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarColecta.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarColecta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarColecta.Location = New System.Drawing.Point(6, 74)
        Me.btnModificarColecta.Name = "btnModificarColecta"
        Me.btnModificarColecta.Size = New System.Drawing.Size(118, 31)
        Me.btnModificarColecta.TabIndex = 8
        Me.btnModificarColecta.Text = "_intl_REP_ModificarColecta..._"
        '
        'btnNuevaColecta
        '
        Me.btnNuevaColecta.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BalloonToolTip1.SetBalloonText(Me.btnNuevaColecta, Nothing)
        Me.btnNuevaColecta.ColorBorde = System.Drawing.Color.Black
        Me.btnNuevaColecta.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevaColecta.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnNuevaColecta.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnNuevaColecta.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnNuevaColecta.ColorInicial = System.Drawing.Color.Peru
        Me.btnNuevaColecta.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNuevaColecta.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnNuevaColecta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaColecta.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaColecta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaColecta.Location = New System.Drawing.Point(6, 37)
        Me.btnNuevaColecta.Name = "btnNuevaColecta"
        Me.btnNuevaColecta.Size = New System.Drawing.Size(118, 31)
        Me.btnNuevaColecta.TabIndex = 7
        Me.btnNuevaColecta.Text = "_intl_REP_NuevaColecta..._"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.BalloonToolTip1.SetBalloonText(Me.Panel3, Nothing)
        Me.Panel3.Controls.Add(Me.lvPajillas)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.Splitter1)
        Me.Panel3.Controls.Add(Me.lvColectas)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(5, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(660, 470)
        Me.Panel3.TabIndex = 5
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.SaddleBrown
        Me.BalloonToolTip1.SetBalloonText(Me.Splitter1, Nothing)
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 151)
        Me.Splitter1.MinExtra = 100
        Me.Splitter1.MinSize = 100
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(660, 3)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'BalloonToolTip1
        '
        Me.BalloonToolTip1.BackColor = System.Drawing.SystemColors.Info
        Me.BalloonToolTip1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.BalloonToolTip1.Title = ""
        Me.BalloonToolTip1.SetBalloonText(Me, Nothing)
        '
        'ucColectasReproductor
        '
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.DockPadding.Bottom = 5
        Me.DockPadding.Left = 5
        Me.DockPadding.Top = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucColectasReproductor"
        Me.Size = New System.Drawing.Size(791, 480)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
