<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGruposDelCaballo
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvGrupos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents pbIconoAsignarGrupo As System.Windows.Forms.PictureBox
    Friend WithEvents btnAgregar As CommonUI.MGButton
    Friend WithEvents UcHorseName1 As ucHorseName
    Friend WithEvents lnkCancelarTodos As System.Windows.Forms.LinkLabel
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnModificar = New CommonUI.MGButton
        Me.btnCancelar = New CommonUI.MGButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.lvGrupos = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.pbIconoAsignarGrupo = New System.Windows.Forms.PictureBox
        Me.btnAgregar = New CommonUI.MGButton
        Me.UcHorseName1 = New ucHorseName
        Me.lnkCancelarTodos = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'btnModificar
        '
        Me.btnModificar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnModificar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Location = New System.Drawing.Point(237, 343)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(124, 32)
        Me.btnModificar.TabIndex = 3
        Me.btnModificar.Text = "_intl_Guardar_"
        '
        'btnCancelar
        '
        Me.btnCancelar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancelar.ColorBorde = System.Drawing.Color.Black
        Me.btnCancelar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCancelar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCancelar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCancelar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCancelar.ColorInicial = System.Drawing.Color.Peru
        Me.btnCancelar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCancelar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancelar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(369, 343)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(124, 32)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "_intl_Cancelar_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 18)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "_intl_GRP_GruposDelCaballo:_"
        '
        'lvGrupos
        '
        Me.lvGrupos.AccessibleDescription = "IntercalarComun"
        Me.lvGrupos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvGrupos.CheckBoxes = True
        Me.lvGrupos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.lvGrupos.FullRowSelect = True
        Me.lvGrupos.GridLines = True
        Me.lvGrupos.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvGrupos.Location = New System.Drawing.Point(15, 94)
        Me.lvGrupos.MultiSelect = False
        Me.lvGrupos.Name = "lvGrupos"
        Me.lvGrupos.Size = New System.Drawing.Size(478, 193)
        Me.lvGrupos.TabIndex = 0
        Me.lvGrupos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_NombreGrupo_"
        Me.ColumnHeader2.Width = 163
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Descripcion_"
        Me.ColumnHeader1.Width = 290
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(173, 328)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(338, 6)
        Me.MgSeparador1.TabIndex = 30
        '
        'pbIconoAsignarGrupo
        '
        Me.pbIconoAsignarGrupo.BackColor = System.Drawing.Color.Transparent
        Me.pbIconoAsignarGrupo.Location = New System.Drawing.Point(17, 308)
        Me.pbIconoAsignarGrupo.Name = "pbIconoAsignarGrupo"
        Me.pbIconoAsignarGrupo.Size = New System.Drawing.Size(64, 64)
        Me.pbIconoAsignarGrupo.TabIndex = 46
        Me.pbIconoAsignarGrupo.TabStop = False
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
        Me.btnAgregar.Location = New System.Drawing.Point(349, 291)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(144, 31)
        Me.btnAgregar.TabIndex = 1
        Me.btnAgregar.Text = "_intl_GRP_NuevoGrupo..._"
        '
        'UcHorseName1
        '
        Me.UcHorseName1.BackColor = System.Drawing.Color.Transparent
        Me.UcHorseName1.Caballo = Nothing
        Me.UcHorseName1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcHorseName1.DockPadding.Left = 5
        Me.UcHorseName1.DockPadding.Right = 5
        Me.UcHorseName1.DockPadding.Top = 5
        Me.UcHorseName1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcHorseName1.Location = New System.Drawing.Point(0, 0)
        Me.UcHorseName1.Name = "UcHorseName1"
        Me.UcHorseName1.Size = New System.Drawing.Size(504, 61)
        Me.UcHorseName1.TabIndex = 48
        '
        'lnkCancelarTodos
        '
        Me.lnkCancelarTodos.BackColor = System.Drawing.Color.Transparent
        Me.lnkCancelarTodos.Location = New System.Drawing.Point(78, 360)
        Me.lnkCancelarTodos.Name = "lnkCancelarTodos"
        Me.lnkCancelarTodos.Size = New System.Drawing.Size(149, 16)
        Me.lnkCancelarTodos.TabIndex = 2
        Me.lnkCancelarTodos.TabStop = True
        Me.lnkCancelarTodos.Text = "_intl_Multiple_CancelarTodos..._"
        Me.lnkCancelarTodos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmGruposDelCaballo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(504, 380)
        Me.Controls.Add(Me.lnkCancelarTodos)
        Me.Controls.Add(Me.UcHorseName1)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.pbIconoAsignarGrupo)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.lvGrupos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnModificar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmGruposDelCaballo"
        Me.Opacity = 1
        Me.Text = "_intl_GRP_TituloGruposDelCaballo_"
        Me.ResumeLayout(False)

    End Sub

End Class
