Partial Public Class frmABMPelos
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvPelos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNueva As CommonUI.MGButton
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents pbChico As System.Windows.Forms.PictureBox
    Friend WithEvents lnkIngresoMasivo As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSalir As CommonUI.MGButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvPelos = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.btnNueva = New CommonUI.MGButton()
        Me.btnModificar = New CommonUI.MGButton()
        Me.btnEliminar = New CommonUI.MGButton()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.pbChico = New System.Windows.Forms.PictureBox()
        Me.lnkIngresoMasivo = New System.Windows.Forms.LinkLabel()
        Me.btnSalir = New CommonUI.MGButton()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(398, 73)
        Me.Panel1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(12, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(370, 21)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "_intl_Pelos_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(370, 27)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "_intl_Pelos_Desc_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_Pelos_Pelos:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvPelos
        '
        Me.lvPelos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvPelos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvPelos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvPelos.FullRowSelect = True
        Me.lvPelos.GridLines = True
        Me.lvPelos.HideSelection = False
        Me.lvPelos.Location = New System.Drawing.Point(19, 97)
        Me.lvPelos.Name = "lvPelos"
        Me.lvPelos.Size = New System.Drawing.Size(359, 178)
        Me.lvPelos.TabIndex = 2
        Me.lvPelos.MultiSelect = False
        Me.lvPelos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Pelo_"
        Me.ColumnHeader1.Width = 232
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_Abreviatura_"
        Me.ColumnHeader2.Width = 101
        '
        'btnNueva
        '
        Me.btnNueva.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNueva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNueva.ColorBorde = System.Drawing.Color.Black
        Me.btnNueva.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNueva.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnNueva.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnNueva.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnNueva.ColorInicial = System.Drawing.Color.Peru
        Me.btnNueva.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNueva.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnNueva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNueva.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNueva.Location = New System.Drawing.Point(19, 280)
        Me.btnNueva.Name = "btnNueva"
        Me.btnNueva.Size = New System.Drawing.Size(113, 31)
        Me.btnNueva.TabIndex = 3
        Me.btnNueva.Text = "_intl_Pelos_Nuevo..._"
        '
        'btnModificar
        '
        Me.btnModificar.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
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
        Me.btnModificar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Location = New System.Drawing.Point(137, 280)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(123, 31)
        Me.btnModificar.TabIndex = 4
        Me.btnModificar.Text = "_intl_Pelos_Modificar..._"
        '
        'btnEliminar
        '
        Me.btnEliminar.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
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
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(266, 280)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(112, 31)
        Me.btnEliminar.TabIndex = 5
        Me.btnEliminar.Text = "_intl_Pelos_Eliminar_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(29, 322)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(349, 7)
        Me.MgSeparador1.TabIndex = 6
        '
        'pbChico
        '
        Me.pbChico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbChico.BackColor = System.Drawing.Color.Transparent
        Me.pbChico.Location = New System.Drawing.Point(20, 346)
        Me.pbChico.Name = "pbChico"
        Me.pbChico.Size = New System.Drawing.Size(16, 16)
        Me.pbChico.TabIndex = 7
        Me.pbChico.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbChico.TabStop = False
        '
        'lnkIngresoMasivo
        '
        Me.lnkIngresoMasivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkIngresoMasivo.BackColor = System.Drawing.Color.Transparent
        Me.lnkIngresoMasivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkIngresoMasivo.Location = New System.Drawing.Point(45, 345)
        Me.lnkIngresoMasivo.Name = "lnkIngresoMasivo"
        Me.lnkIngresoMasivo.Size = New System.Drawing.Size(216, 19)
        Me.lnkIngresoMasivo.TabIndex = 8
        Me.lnkIngresoMasivo.TabStop = True
        Me.lnkIngresoMasivo.Text = "_intl_Config_IngresoMasivo..._"
        Me.lnkIngresoMasivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSalir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSalir.ColorInicial = System.Drawing.Color.Peru
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(266, 340)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(112, 31)
        Me.btnSalir.TabIndex = 9
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'frmABMPelos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(398, 380)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_Pelos_TituloABM_"
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvPelos)
        Me.Controls.Add(Me.btnNueva)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.pbChico)
        Me.Controls.Add(Me.lnkIngresoMasivo)
        Me.Controls.Add(Me.btnSalir)
        Me.Name = "frmABMPelos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
