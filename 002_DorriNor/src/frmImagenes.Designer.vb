Partial Public Class frmImagenes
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

    Friend WithEvents UcHorseName1 As DorriNor.ucHorseName
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lvImagenes As System.Windows.Forms.ListView
    Friend WithEvents colNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDescripcion As System.Windows.Forms.ColumnHeader
    Friend WithEvents VisorDeImagenes1 As DorriNor.VisorDeImagenes
    Friend WithEvents btnNueva As CommonUI.MGButton
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UcHorseName1 = New DorriNor.ucHorseName()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lvImagenes = New System.Windows.Forms.ListView()
        Me.colNombre = New System.Windows.Forms.ColumnHeader()
        Me.colFecha = New System.Windows.Forms.ColumnHeader()
        Me.colDescripcion = New System.Windows.Forms.ColumnHeader()
        Me.VisorDeImagenes1 = New DorriNor.VisorDeImagenes()
        Me.btnNueva = New CommonUI.MGButton()
        Me.btnModificar = New CommonUI.MGButton()
        Me.btnEliminar = New CommonUI.MGButton()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.btnSalir = New CommonUI.MGButton()
        Me.SuspendLayout()
        '
        'UcHorseName1
        '
        Me.UcHorseName1.BackColor = System.Drawing.Color.Transparent
        Me.UcHorseName1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcHorseName1.Location = New System.Drawing.Point(0, 0)
        Me.UcHorseName1.Name = "UcHorseName1"
        Me.UcHorseName1.Size = New System.Drawing.Size(760, 61)
        Me.UcHorseName1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 18)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "_intl_IMG_ImagenesDelCaballo_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvImagenes
        '
        Me.lvImagenes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvImagenes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvImagenes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNombre, Me.colFecha, Me.colDescripcion})
        Me.lvImagenes.FullRowSelect = True
        Me.lvImagenes.GridLines = True
        Me.lvImagenes.HideSelection = False
        Me.lvImagenes.Location = New System.Drawing.Point(14, 90)
        Me.lvImagenes.Name = "lvImagenes"
        Me.lvImagenes.Size = New System.Drawing.Size(400, 250)
        Me.lvImagenes.TabIndex = 2
        Me.lvImagenes.MultiSelect = False
        Me.lvImagenes.View = System.Windows.Forms.View.Details
        '
        'colNombre
        '
        Me.colNombre.Text = "_intl_Column_Nombre_"
        Me.colNombre.Width = 120
        '
        'colFecha
        '
        Me.colFecha.Text = "_intl_Column_Fecha_"
        Me.colFecha.Width = 80
        '
        'colDescripcion
        '
        Me.colDescripcion.Text = "_intl_Column_Descripcion_"
        Me.colDescripcion.Width = 170
        '
        'VisorDeImagenes1
        '
        Me.VisorDeImagenes1.BackColor = System.Drawing.Color.Transparent
        Me.VisorDeImagenes1.Location = New System.Drawing.Point(430, 64)
        Me.VisorDeImagenes1.Name = "VisorDeImagenes1"
        Me.VisorDeImagenes1.Size = New System.Drawing.Size(310, 322)
        Me.VisorDeImagenes1.TabIndex = 3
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
        Me.btnNueva.Location = New System.Drawing.Point(14, 346)
        Me.btnNueva.Name = "btnNueva"
        Me.btnNueva.Size = New System.Drawing.Size(130, 32)
        Me.btnNueva.TabIndex = 4
        Me.btnNueva.Text = "_intl_IMG_Nueva..._"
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
        Me.btnModificar.Location = New System.Drawing.Point(148, 346)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(130, 32)
        Me.btnModificar.TabIndex = 5
        Me.btnModificar.Text = "_intl_IMG_Modificar..._"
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
        Me.btnEliminar.Location = New System.Drawing.Point(282, 346)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(130, 32)
        Me.btnEliminar.TabIndex = 6
        Me.btnEliminar.Text = "_intl_IMG_Eliminar..._"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(14, 392)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(732, 7)
        Me.MgSeparador1.TabIndex = 7
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(605, 406)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(141, 32)
        Me.btnSalir.TabIndex = 8
        Me.btnSalir.Text = "_intl_IMG_VOLVER_"
        '
        'frmImagenes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(760, 448)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_IMG_TituloImagenes_"
        Me.Controls.Add(Me.UcHorseName1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lvImagenes)
        Me.Controls.Add(Me.VisorDeImagenes1)
        Me.Controls.Add(Me.btnNueva)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnSalir)
        Me.Name = "frmImagenes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
