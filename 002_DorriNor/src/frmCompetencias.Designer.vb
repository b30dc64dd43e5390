Partial Public Class frmCompetencias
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

    Friend WithEvents Fecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents Actuacion As System.Windows.Forms.ColumnHeader
    Friend WithEvents Descripcion As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents btnNueva As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents btnImprimir As CommonUI.MGButton
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents pbCompetencias As System.Windows.Forms.PictureBox
    Friend WithEvents lvCompetencias As System.Windows.Forms.ListView
    Friend WithEvents Jinete As System.Windows.Forms.ColumnHeader
    Friend WithEvents UcHorseName1 As DorriNor.ucHorseName
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvCompetencias = New System.Windows.Forms.ListView()
        Me.Fecha = New System.Windows.Forms.ColumnHeader()
        Me.Descripcion = New System.Windows.Forms.ColumnHeader()
        Me.Actuacion = New System.Windows.Forms.ColumnHeader()
        Me.Jinete = New System.Windows.Forms.ColumnHeader()
        Me.btnSalir = New CommonUI.MGButton()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.MgSeparador2 = New CommonUI.MGSeparador()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pbCompetencias = New System.Windows.Forms.PictureBox()
        Me.btnModificar = New CommonUI.MGButton()
        Me.btnNueva = New CommonUI.MGButton()
        Me.btnEliminar = New CommonUI.MGButton()
        Me.btnImprimir = New CommonUI.MGButton()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.UcHorseName1 = New DorriNor.ucHorseName()
        Me.SuspendLayout()
        '
        'lvCompetencias
        '
        Me.lvCompetencias.AccessibleDescription = "IntercalarComun"
        Me.lvCompetencias.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.lvCompetencias.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvCompetencias.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Fecha, Me.Descripcion, Me.Actuacion, Me.Jinete})
        Me.lvCompetencias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvCompetencias.FullRowSelect = True
        Me.lvCompetencias.GridLines = True
        Me.lvCompetencias.HideSelection = False
        Me.lvCompetencias.Location = New System.Drawing.Point(21, 100)
        Me.lvCompetencias.MultiSelect = False
        Me.lvCompetencias.Name = "lvCompetencias"
        Me.lvCompetencias.Size = New System.Drawing.Size(655, 210)
        Me.lvCompetencias.TabIndex = 0
        Me.lvCompetencias.View = System.Windows.Forms.View.Details
        '
        'Fecha
        '
        Me.Fecha.Text = "_intl_Columnas_Fecha_"
        Me.Fecha.Width = 80
        '
        'Descripcion
        '
        Me.Descripcion.Text = "_intl_Columnas_Descripcion_"
        Me.Descripcion.Width = 292
        '
        'Actuacion
        '
        Me.Actuacion.Text = "_intl_Columnas_Actuación_"
        Me.Actuacion.Width = 121
        '
        'Jinete
        '
        Me.Jinete.Text = "_intl_Column_Jinete_"
        Me.Jinete.Width = 134
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalir.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSalir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSalir.ColorInicial = System.Drawing.Color.Peru
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(535, 379)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(141, 32)
        Me.btnSalir.TabIndex = 8
        Me.btnSalir.Text = "_intl_COMP_VOLVER_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(89, 365)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(608, 7)
        Me.MgSeparador1.TabIndex = 9
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador2.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(154, 83)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(541, 7)
        Me.MgSeparador2.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(274, 18)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "_intl_COMP_CompetenciasDelCaballo_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbCompetencias
        '
        Me.pbCompetencias.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.pbCompetencias.BackColor = System.Drawing.Color.Transparent
        Me.pbCompetencias.Location = New System.Drawing.Point(14, 349)
        Me.pbCompetencias.Name = "pbCompetencias"
        Me.pbCompetencias.Size = New System.Drawing.Size(64, 64)
        Me.pbCompetencias.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCompetencias.TabIndex = 13
        Me.pbCompetencias.TabStop = False
        '
        'btnModificar
        '
        Me.btnModificar.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModificar.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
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
        Me.btnModificar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Location = New System.Drawing.Point(148, 316)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(124, 32)
        Me.btnModificar.TabIndex = 35
        Me.btnModificar.Text = "_intl_COMP_Modificar..._"
        '
        'btnNueva
        '
        Me.btnNueva.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNueva.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnNueva.ColorBorde = System.Drawing.Color.Black
        Me.btnNueva.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNueva.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnNueva.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnNueva.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnNueva.ColorInicial = System.Drawing.Color.Peru
        Me.btnNueva.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNueva.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnNueva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNueva.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNueva.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNueva.Location = New System.Drawing.Point(21, 316)
        Me.btnNueva.Name = "btnNueva"
        Me.btnNueva.Size = New System.Drawing.Size(124, 32)
        Me.btnNueva.TabIndex = 34
        Me.btnNueva.Text = "_intl_COMP_Nueva..._"
        '
        'btnEliminar
        '
        Me.btnEliminar.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminar.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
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
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(275, 316)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(124, 32)
        Me.btnEliminar.TabIndex = 33
        Me.btnEliminar.Text = "_intl_COMP_Eliminar..._"
        '
        'btnImprimir
        '
        Me.btnImprimir.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimir.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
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
        Me.btnImprimir.Location = New System.Drawing.Point(535, 316)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(141, 32)
        Me.btnImprimir.TabIndex = 36
        Me.btnImprimir.Text = "_intl_COMP_Imprimir_"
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
        Me.UcHorseName1.Size = New System.Drawing.Size(695, 61)
        Me.UcHorseName1.TabIndex = 37
        '
        'frmCompetencias
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(695, 420)
        Me.Controls.Add(Me.UcHorseName1)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.btnNueva)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.pbCompetencias)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.lvCompetencias)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCompetencias"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_COMP_TituloCompetencias_"
        Me.ResumeLayout(False)

    End Sub

End Class
