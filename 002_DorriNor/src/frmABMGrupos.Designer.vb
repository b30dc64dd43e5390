Partial Public Class frmABMGrupos
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnAgregar As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents lvGrupos As System.Windows.Forms.ListView
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents lvCaballosDelGrupo As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnAgregarCaballo As CommonUI.MGButton
    Friend WithEvents btnQuitarCaballo As CommonUI.MGButton
    Friend WithEvents pbGrupos As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lvGrupos = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.btnSalir = New CommonUI.MGButton
        Me.btnAgregar = New CommonUI.MGButton
        Me.btnEliminar = New CommonUI.MGButton
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.btnModificar = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Label1 = New System.Windows.Forms.Label
        Me.lvCaballosDelGrupo = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnAgregarCaballo = New CommonUI.MGButton
        Me.btnQuitarCaballo = New CommonUI.MGButton
        Me.pbGrupos = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvGrupos
        '
        Me.lvGrupos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvGrupos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvGrupos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.lvGrupos.FullRowSelect = True
        Me.lvGrupos.GridLines = True
        Me.lvGrupos.HideSelection = False
        Me.lvGrupos.Location = New System.Drawing.Point(15, 92)
        Me.lvGrupos.MultiSelect = False
        Me.lvGrupos.Name = "lvGrupos"
        Me.lvGrupos.Size = New System.Drawing.Size(452, 174)
        Me.lvGrupos.TabIndex = 16
        Me.lvGrupos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_NombreGrupo_"
        Me.ColumnHeader2.Width = 178
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Descripcion_"
        Me.ColumnHeader1.Width = 251
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(347, 521)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(121, 32)
        Me.btnSalir.TabIndex = 17
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'btnAgregar
        '
        Me.btnAgregar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAgregar.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregar.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar.Location = New System.Drawing.Point(16, 271)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(144, 31)
        Me.btnAgregar.TabIndex = 18
        Me.btnAgregar.Text = "_intl_GRP_NuevoGrupo..._"
        '
        'btnEliminar
        '
        Me.btnEliminar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEliminar.ColorBorde = System.Drawing.Color.Black
        Me.btnEliminar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnEliminar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnEliminar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnEliminar.ColorInicial = System.Drawing.Color.Peru
        Me.btnEliminar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEliminar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(322, 271)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(144, 31)
        Me.btnEliminar.TabIndex = 19
        Me.btnEliminar.Text = "_intl_GRP_EliminarGrupo..._"
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(104, 317)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(382, 6)
        Me.MgSeparador2.TabIndex = 20
        '
        'btnModificar
        '
        Me.btnModificar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnModificar.ColorBorde = System.Drawing.Color.Black
        Me.btnModificar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnModificar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnModificar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnModificar.ColorInicial = System.Drawing.Color.Peru
        Me.btnModificar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnModificar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnModificar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Location = New System.Drawing.Point(169, 271)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(144, 31)
        Me.btnModificar.TabIndex = 21
        Me.btnModificar.Text = "_intl_GRP_ModificarGrupo..._"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(70, 507)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(415, 6)
        Me.MgSeparador1.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 332)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 14)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "_intl_GRP_CaballosDelGrupo:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvCaballosDelGrupo
        '
        Me.lvCaballosDelGrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvCaballosDelGrupo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvCaballosDelGrupo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.lvCaballosDelGrupo.FullRowSelect = True
        Me.lvCaballosDelGrupo.GridLines = True
        Me.lvCaballosDelGrupo.HideSelection = False
        Me.lvCaballosDelGrupo.Location = New System.Drawing.Point(15, 348)
        Me.lvCaballosDelGrupo.MultiSelect = False
        Me.lvCaballosDelGrupo.Name = "lvCaballosDelGrupo"
        Me.lvCaballosDelGrupo.Size = New System.Drawing.Size(413, 145)
        Me.lvCaballosDelGrupo.SmallImageList = Me.ImageList1
        Me.lvCaballosDelGrupo.TabIndex = 40
        Me.lvCaballosDelGrupo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Column_Nombre_"
        Me.ColumnHeader3.Width = 388
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(196, 14)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "_intl_GRP_Grupos:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAgregarCaballo
        '
        Me.btnAgregarCaballo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarCaballo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.btnAgregarCaballo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarCaballo.Location = New System.Drawing.Point(431, 349)
        Me.btnAgregarCaballo.MargenIcono = 0
        Me.btnAgregarCaballo.Name = "btnAgregarCaballo"
        Me.btnAgregarCaballo.Size = New System.Drawing.Size(35, 32)
        Me.btnAgregarCaballo.TabIndex = 43
        Me.btnAgregarCaballo.Tag = "OverrideDefaults"
        Me.btnAgregarCaballo.Text = "+"
        '
        'btnQuitarCaballo
        '
        Me.btnQuitarCaballo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnQuitarCaballo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.btnQuitarCaballo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarCaballo.Location = New System.Drawing.Point(431, 385)
        Me.btnQuitarCaballo.MargenIcono = 0
        Me.btnQuitarCaballo.Name = "btnQuitarCaballo"
        Me.btnQuitarCaballo.Size = New System.Drawing.Size(35, 32)
        Me.btnQuitarCaballo.TabIndex = 44
        Me.btnQuitarCaballo.Tag = "OverrideDefaults"
        Me.btnQuitarCaballo.Text = "-"
        '
        'pbGrupos
        '
        Me.pbGrupos.BackColor = System.Drawing.Color.Transparent
        Me.pbGrupos.Location = New System.Drawing.Point(8, 3)
        Me.pbGrupos.Name = "pbGrupos"
        Me.pbGrupos.Size = New System.Drawing.Size(64, 64)
        Me.pbGrupos.TabIndex = 45
        Me.pbGrupos.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.pbGrupos)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(483, 73)
        Me.Panel1.TabIndex = 46
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(89, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(381, 29)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "_intl_Grupos_Desc_"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(89, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(339, 21)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "_intl_Grupos_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmABMGrupos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(483, 560)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnQuitarCaballo)
        Me.Controls.Add(Me.btnAgregarCaballo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvCaballosDelGrupo)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.lvGrupos)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmABMGrupos"
        Me.Opacity = 1
        Me.Text = "_intl_GRP_TituloABMGrupos_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
