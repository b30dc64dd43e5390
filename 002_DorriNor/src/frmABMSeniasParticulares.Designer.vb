Partial Class frmABMSeniasParticulares
    Inherits CommonUI.VentanaBase

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MgSeparador5 As CommonUI.MGSeparador
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnEliminarCuerpo As CommonUI.MGButton
    Friend WithEvents btnModificarCuerpo As CommonUI.MGButton
    Friend WithEvents btnNuevaCuerpo As CommonUI.MGButton
    Friend WithEvents btnEliminarCabeza As CommonUI.MGButton
    Friend WithEvents btnModificarCabeza As CommonUI.MGButton
    Friend WithEvents btnNuevaCabeza As CommonUI.MGButton
    Friend WithEvents btnEliminarPatas As CommonUI.MGButton
    Friend WithEvents btnModificarPatas As CommonUI.MGButton
    Friend WithEvents btnNuevaPatas As CommonUI.MGButton
    Friend WithEvents lvCuerpo As System.Windows.Forms.ListView
    Friend WithEvents lvCabeza As System.Windows.Forms.ListView
    Friend WithEvents lvPatas As System.Windows.Forms.ListView
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents pBoxPatas As System.Windows.Forms.PictureBox
    Friend WithEvents pBoxCabeza As System.Windows.Forms.PictureBox
    Friend WithEvents pboxCuerpo As System.Windows.Forms.PictureBox
    Friend WithEvents pbChico As System.Windows.Forms.PictureBox
    Friend WithEvents lnkIngMasCuerpo As System.Windows.Forms.LinkLabel
    Friend WithEvents pbChico1 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkIngMasCabeza As System.Windows.Forms.LinkLabel
    Friend WithEvents pbChico2 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkIngMasPatas As System.Windows.Forms.LinkLabel
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MgSeparador5 = New CommonUI.MGSeparador
        Me.lvCuerpo = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.lvCabeza = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.lvPatas = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.btnEliminarCuerpo = New CommonUI.MGButton
        Me.btnModificarCuerpo = New CommonUI.MGButton
        Me.btnNuevaCuerpo = New CommonUI.MGButton
        Me.btnEliminarCabeza = New CommonUI.MGButton
        Me.btnModificarCabeza = New CommonUI.MGButton
        Me.btnNuevaCabeza = New CommonUI.MGButton
        Me.btnEliminarPatas = New CommonUI.MGButton
        Me.btnModificarPatas = New CommonUI.MGButton
        Me.btnNuevaPatas = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.pBoxPatas = New System.Windows.Forms.PictureBox
        Me.pBoxCabeza = New System.Windows.Forms.PictureBox
        Me.pboxCuerpo = New System.Windows.Forms.PictureBox
        Me.pbChico = New System.Windows.Forms.PictureBox
        Me.lnkIngMasCuerpo = New System.Windows.Forms.LinkLabel
        Me.pbChico1 = New System.Windows.Forms.PictureBox
        Me.lnkIngMasCabeza = New System.Windows.Forms.LinkLabel
        Me.pbChico2 = New System.Windows.Forms.PictureBox
        Me.lnkIngMasPatas = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'MgSeparador5
        '
        Me.MgSeparador5.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Vertical
        Me.MgSeparador5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador5.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador5.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador5.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador5.Location = New System.Drawing.Point(101, 366)
        Me.MgSeparador5.Name = "MgSeparador5"
        Me.MgSeparador5.Size = New System.Drawing.Size(572, 7)
        Me.MgSeparador5.TabIndex = 25
        '
        'lvCuerpo
        '
        Me.lvCuerpo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvCuerpo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvCuerpo.FullRowSelect = True
        Me.lvCuerpo.GridLines = True
        Me.lvCuerpo.HideSelection = False
        Me.lvCuerpo.Location = New System.Drawing.Point(14, 73)
        Me.lvCuerpo.MultiSelect = False
        Me.lvCuerpo.Name = "lvCuerpo"
        Me.lvCuerpo.Size = New System.Drawing.Size(186, 241)
        Me.lvCuerpo.TabIndex = 26
        Me.lvCuerpo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_SeñasCuerpo_"
        Me.ColumnHeader1.Width = 167
        '
        'lvCabeza
        '
        Me.lvCabeza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvCabeza.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lvCabeza.FullRowSelect = True
        Me.lvCabeza.GridLines = True
        Me.lvCabeza.HideSelection = False
        Me.lvCabeza.Location = New System.Drawing.Point(215, 73)
        Me.lvCabeza.MultiSelect = False
        Me.lvCabeza.Name = "lvCabeza"
        Me.lvCabeza.Size = New System.Drawing.Size(186, 241)
        Me.lvCabeza.TabIndex = 27
        Me.lvCabeza.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_SeñasCabeza_"
        Me.ColumnHeader2.Width = 167
        '
        'lvPatas
        '
        Me.lvPatas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvPatas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.lvPatas.FullRowSelect = True
        Me.lvPatas.GridLines = True
        Me.lvPatas.HideSelection = False
        Me.lvPatas.Location = New System.Drawing.Point(416, 73)
        Me.lvPatas.MultiSelect = False
        Me.lvPatas.Name = "lvPatas"
        Me.lvPatas.Size = New System.Drawing.Size(238, 241)
        Me.lvPatas.TabIndex = 28
        Me.lvPatas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Column_SeñasPatas_"
        Me.ColumnHeader3.Width = 217
        '
        'btnEliminarCuerpo
        '
        Me.btnEliminarCuerpo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminarCuerpo.BackColor = System.Drawing.Color.Transparent
        Me.btnEliminarCuerpo.ColorBorde = System.Drawing.Color.Transparent
        Me.btnEliminarCuerpo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminarCuerpo.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEliminarCuerpo.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarCuerpo.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEliminarCuerpo.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEliminarCuerpo.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarCuerpo.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEliminarCuerpo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarCuerpo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarCuerpo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarCuerpo.Location = New System.Drawing.Point(91, 315)
        Me.btnEliminarCuerpo.MargenIcono = 0
        Me.btnEliminarCuerpo.Name = "btnEliminarCuerpo"
        Me.btnEliminarCuerpo.Size = New System.Drawing.Size(30, 30)
        Me.btnEliminarCuerpo.TabIndex = 31
        Me.btnEliminarCuerpo.Tag = "OverrideDefaults"
        Me.btnEliminarCuerpo.Text = "-"
        '
        'btnModificarCuerpo
        '
        Me.btnModificarCuerpo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarCuerpo.BackColor = System.Drawing.Color.Transparent
        Me.btnModificarCuerpo.ColorBorde = System.Drawing.Color.Transparent
        Me.btnModificarCuerpo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarCuerpo.ColorFinal = System.Drawing.Color.Transparent
        Me.btnModificarCuerpo.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnModificarCuerpo.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnModificarCuerpo.ColorInicial = System.Drawing.Color.Transparent
        Me.btnModificarCuerpo.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnModificarCuerpo.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnModificarCuerpo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarCuerpo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarCuerpo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarCuerpo.Location = New System.Drawing.Point(53, 315)
        Me.btnModificarCuerpo.MargenIcono = 0
        Me.btnModificarCuerpo.Name = "btnModificarCuerpo"
        Me.btnModificarCuerpo.Size = New System.Drawing.Size(30, 30)
        Me.btnModificarCuerpo.TabIndex = 30
        Me.btnModificarCuerpo.Tag = "OverrideDefaults"
        Me.btnModificarCuerpo.Text = "m"
        '
        'btnNuevaCuerpo
        '
        Me.btnNuevaCuerpo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevaCuerpo.BackColor = System.Drawing.Color.Transparent
        Me.btnNuevaCuerpo.ColorBorde = System.Drawing.Color.Transparent
        Me.btnNuevaCuerpo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevaCuerpo.ColorFinal = System.Drawing.Color.Transparent
        Me.btnNuevaCuerpo.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaCuerpo.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnNuevaCuerpo.ColorInicial = System.Drawing.Color.Transparent
        Me.btnNuevaCuerpo.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaCuerpo.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnNuevaCuerpo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaCuerpo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaCuerpo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaCuerpo.Location = New System.Drawing.Point(15, 315)
        Me.btnNuevaCuerpo.MargenIcono = 0
        Me.btnNuevaCuerpo.Name = "btnNuevaCuerpo"
        Me.btnNuevaCuerpo.Size = New System.Drawing.Size(30, 30)
        Me.btnNuevaCuerpo.TabIndex = 29
        Me.btnNuevaCuerpo.Tag = "OverrideDefaults"
        Me.btnNuevaCuerpo.Text = "+"
        '
        'btnEliminarCabeza
        '
        Me.btnEliminarCabeza.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminarCabeza.BackColor = System.Drawing.Color.Transparent
        Me.btnEliminarCabeza.ColorBorde = System.Drawing.Color.Transparent
        Me.btnEliminarCabeza.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminarCabeza.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEliminarCabeza.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarCabeza.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEliminarCabeza.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEliminarCabeza.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarCabeza.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEliminarCabeza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarCabeza.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarCabeza.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarCabeza.Location = New System.Drawing.Point(292, 315)
        Me.btnEliminarCabeza.MargenIcono = 0
        Me.btnEliminarCabeza.Name = "btnEliminarCabeza"
        Me.btnEliminarCabeza.Size = New System.Drawing.Size(30, 30)
        Me.btnEliminarCabeza.TabIndex = 34
        Me.btnEliminarCabeza.Tag = "OverrideDefaults"
        Me.btnEliminarCabeza.Text = "-"
        '
        'btnModificarCabeza
        '
        Me.btnModificarCabeza.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarCabeza.BackColor = System.Drawing.Color.Transparent
        Me.btnModificarCabeza.ColorBorde = System.Drawing.Color.Transparent
        Me.btnModificarCabeza.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarCabeza.ColorFinal = System.Drawing.Color.Transparent
        Me.btnModificarCabeza.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnModificarCabeza.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnModificarCabeza.ColorInicial = System.Drawing.Color.Transparent
        Me.btnModificarCabeza.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnModificarCabeza.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnModificarCabeza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarCabeza.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarCabeza.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarCabeza.Location = New System.Drawing.Point(254, 315)
        Me.btnModificarCabeza.MargenIcono = 0
        Me.btnModificarCabeza.Name = "btnModificarCabeza"
        Me.btnModificarCabeza.Size = New System.Drawing.Size(30, 30)
        Me.btnModificarCabeza.TabIndex = 33
        Me.btnModificarCabeza.Tag = "OverrideDefaults"
        Me.btnModificarCabeza.Text = "m"
        '
        'btnNuevaCabeza
        '
        Me.btnNuevaCabeza.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevaCabeza.BackColor = System.Drawing.Color.Transparent
        Me.btnNuevaCabeza.ColorBorde = System.Drawing.Color.Transparent
        Me.btnNuevaCabeza.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevaCabeza.ColorFinal = System.Drawing.Color.Transparent
        Me.btnNuevaCabeza.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaCabeza.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnNuevaCabeza.ColorInicial = System.Drawing.Color.Transparent
        Me.btnNuevaCabeza.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaCabeza.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnNuevaCabeza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaCabeza.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaCabeza.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaCabeza.Location = New System.Drawing.Point(216, 315)
        Me.btnNuevaCabeza.MargenIcono = 0
        Me.btnNuevaCabeza.Name = "btnNuevaCabeza"
        Me.btnNuevaCabeza.Size = New System.Drawing.Size(30, 30)
        Me.btnNuevaCabeza.TabIndex = 32
        Me.btnNuevaCabeza.Tag = "OverrideDefaults"
        Me.btnNuevaCabeza.Text = "+"
        '
        'btnEliminarPatas
        '
        Me.btnEliminarPatas.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminarPatas.BackColor = System.Drawing.Color.Transparent
        Me.btnEliminarPatas.ColorBorde = System.Drawing.Color.Transparent
        Me.btnEliminarPatas.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminarPatas.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEliminarPatas.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarPatas.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEliminarPatas.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEliminarPatas.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarPatas.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEliminarPatas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarPatas.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarPatas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarPatas.Location = New System.Drawing.Point(495, 315)
        Me.btnEliminarPatas.MargenIcono = 0
        Me.btnEliminarPatas.Name = "btnEliminarPatas"
        Me.btnEliminarPatas.Size = New System.Drawing.Size(30, 30)
        Me.btnEliminarPatas.TabIndex = 37
        Me.btnEliminarPatas.Tag = "OverrideDefaults"
        Me.btnEliminarPatas.Text = "-"
        '
        'btnModificarPatas
        '
        Me.btnModificarPatas.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarPatas.BackColor = System.Drawing.Color.Transparent
        Me.btnModificarPatas.ColorBorde = System.Drawing.Color.Transparent
        Me.btnModificarPatas.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarPatas.ColorFinal = System.Drawing.Color.Transparent
        Me.btnModificarPatas.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnModificarPatas.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnModificarPatas.ColorInicial = System.Drawing.Color.Transparent
        Me.btnModificarPatas.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnModificarPatas.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnModificarPatas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarPatas.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarPatas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarPatas.Location = New System.Drawing.Point(456, 315)
        Me.btnModificarPatas.MargenIcono = 0
        Me.btnModificarPatas.Name = "btnModificarPatas"
        Me.btnModificarPatas.Size = New System.Drawing.Size(30, 30)
        Me.btnModificarPatas.TabIndex = 36
        Me.btnModificarPatas.Tag = "OverrideDefaults"
        Me.btnModificarPatas.Text = "m"
        '
        'btnNuevaPatas
        '
        Me.btnNuevaPatas.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevaPatas.BackColor = System.Drawing.Color.Transparent
        Me.btnNuevaPatas.ColorBorde = System.Drawing.Color.Transparent
        Me.btnNuevaPatas.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevaPatas.ColorFinal = System.Drawing.Color.Transparent
        Me.btnNuevaPatas.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaPatas.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnNuevaPatas.ColorInicial = System.Drawing.Color.Transparent
        Me.btnNuevaPatas.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaPatas.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnNuevaPatas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaPatas.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaPatas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaPatas.Location = New System.Drawing.Point(417, 315)
        Me.btnNuevaPatas.MargenIcono = 0
        Me.btnNuevaPatas.Name = "btnNuevaPatas"
        Me.btnNuevaPatas.Size = New System.Drawing.Size(30, 30)
        Me.btnNuevaPatas.TabIndex = 35
        Me.btnNuevaPatas.Tag = "OverrideDefaults"
        Me.btnNuevaPatas.Text = "+"
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = System.Windows.Forms.AnchorStyles.Bottom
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(530, 381)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(124, 35)
        Me.btnSalir.TabIndex = 38
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'pBoxPatas
        '
        Me.pBoxPatas.BackColor = System.Drawing.Color.Transparent
        Me.pBoxPatas.Location = New System.Drawing.Point(486, 5)
        Me.pBoxPatas.Name = "pBoxPatas"
        Me.pBoxPatas.Size = New System.Drawing.Size(94, 65)
        Me.pBoxPatas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pBoxPatas.TabIndex = 39
        Me.pBoxPatas.TabStop = False
        '
        'pBoxCabeza
        '
        Me.pBoxCabeza.BackColor = System.Drawing.Color.Transparent
        Me.pBoxCabeza.Location = New System.Drawing.Point(268, 8)
        Me.pBoxCabeza.Name = "pBoxCabeza"
        Me.pBoxCabeza.Size = New System.Drawing.Size(75, 60)
        Me.pBoxCabeza.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pBoxCabeza.TabIndex = 40
        Me.pBoxCabeza.TabStop = False
        '
        'pboxCuerpo
        '
        Me.pboxCuerpo.BackColor = System.Drawing.Color.Transparent
        Me.pboxCuerpo.Location = New System.Drawing.Point(41, 0)
        Me.pboxCuerpo.Name = "pboxCuerpo"
        Me.pboxCuerpo.Size = New System.Drawing.Size(118, 76)
        Me.pboxCuerpo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxCuerpo.TabIndex = 41
        Me.pboxCuerpo.TabStop = False
        '
        'pbChico
        '
        Me.pbChico.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbChico.BackColor = System.Drawing.Color.Transparent
        Me.pbChico.Location = New System.Drawing.Point(14, 346)
        Me.pbChico.Name = "pbChico"
        Me.pbChico.Size = New System.Drawing.Size(16, 16)
        Me.pbChico.TabIndex = 43
        Me.pbChico.TabStop = False
        '
        'lnkIngMasCuerpo
        '
        Me.lnkIngMasCuerpo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lnkIngMasCuerpo.BackColor = System.Drawing.Color.Transparent
        Me.lnkIngMasCuerpo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkIngMasCuerpo.Location = New System.Drawing.Point(38, 345)
        Me.lnkIngMasCuerpo.Name = "lnkIngMasCuerpo"
        Me.lnkIngMasCuerpo.Size = New System.Drawing.Size(165, 19)
        Me.lnkIngMasCuerpo.TabIndex = 42
        Me.lnkIngMasCuerpo.TabStop = True
        Me.lnkIngMasCuerpo.Text = "_intl_Config_IngresoMasivo..._"
        Me.lnkIngMasCuerpo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbChico1
        '
        Me.pbChico1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbChico1.BackColor = System.Drawing.Color.Transparent
        Me.pbChico1.Location = New System.Drawing.Point(215, 346)
        Me.pbChico1.Name = "pbChico1"
        Me.pbChico1.Size = New System.Drawing.Size(16, 16)
        Me.pbChico1.TabIndex = 45
        Me.pbChico1.TabStop = False
        '
        'lnkIngMasCabeza
        '
        Me.lnkIngMasCabeza.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lnkIngMasCabeza.BackColor = System.Drawing.Color.Transparent
        Me.lnkIngMasCabeza.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkIngMasCabeza.Location = New System.Drawing.Point(238, 345)
        Me.lnkIngMasCabeza.Name = "lnkIngMasCabeza"
        Me.lnkIngMasCabeza.Size = New System.Drawing.Size(165, 19)
        Me.lnkIngMasCabeza.TabIndex = 44
        Me.lnkIngMasCabeza.TabStop = True
        Me.lnkIngMasCabeza.Text = "_intl_Config_IngresoMasivo..._"
        Me.lnkIngMasCabeza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbChico2
        '
        Me.pbChico2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbChico2.BackColor = System.Drawing.Color.Transparent
        Me.pbChico2.Location = New System.Drawing.Point(416, 346)
        Me.pbChico2.Name = "pbChico2"
        Me.pbChico2.Size = New System.Drawing.Size(16, 16)
        Me.pbChico2.TabIndex = 47
        Me.pbChico2.TabStop = False
        '
        'lnkIngMasPatas
        '
        Me.lnkIngMasPatas.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lnkIngMasPatas.BackColor = System.Drawing.Color.Transparent
        Me.lnkIngMasPatas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkIngMasPatas.Location = New System.Drawing.Point(438, 345)
        Me.lnkIngMasPatas.Name = "lnkIngMasPatas"
        Me.lnkIngMasPatas.Size = New System.Drawing.Size(192, 19)
        Me.lnkIngMasPatas.TabIndex = 46
        Me.lnkIngMasPatas.TabStop = True
        Me.lnkIngMasPatas.Text = "_intl_Config_IngresoMasivo..._"
        Me.lnkIngMasPatas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmABMSeniasParticulares
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(671, 423)
        Me.Controls.Add(Me.pbChico2)
        Me.Controls.Add(Me.lnkIngMasPatas)
        Me.Controls.Add(Me.pbChico1)
        Me.Controls.Add(Me.lnkIngMasCabeza)
        Me.Controls.Add(Me.pbChico)
        Me.Controls.Add(Me.lnkIngMasCuerpo)
        Me.Controls.Add(Me.lvCabeza)
        Me.Controls.Add(Me.lvPatas)
        Me.Controls.Add(Me.lvCuerpo)
        Me.Controls.Add(Me.pboxCuerpo)
        Me.Controls.Add(Me.pBoxCabeza)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnEliminarPatas)
        Me.Controls.Add(Me.btnModificarPatas)
        Me.Controls.Add(Me.btnNuevaPatas)
        Me.Controls.Add(Me.btnEliminarCabeza)
        Me.Controls.Add(Me.btnModificarCabeza)
        Me.Controls.Add(Me.btnNuevaCabeza)
        Me.Controls.Add(Me.btnEliminarCuerpo)
        Me.Controls.Add(Me.btnModificarCuerpo)
        Me.Controls.Add(Me.btnNuevaCuerpo)
        Me.Controls.Add(Me.MgSeparador5)
        Me.Controls.Add(Me.pBoxPatas)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmABMSeniasParticulares"
        Me.Opacity = 1
        Me.Text = "_intl_Pelos_TituloABMSeñas_"
        Me.ResumeLayout(False)

    End Sub
End Class
