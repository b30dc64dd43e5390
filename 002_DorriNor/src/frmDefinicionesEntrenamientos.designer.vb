<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDefinicionesEntrenamientos
    Inherits VentanaBaseTraining

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tvEjercicios As System.Windows.Forms.TreeView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents btnAgregar As CommonUI.MGButton
    Friend WithEvents lvDefiniciones As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pbIcono As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.btnSalir = New CommonUI.MGButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvDefiniciones = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tvEjercicios = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnEliminar = New CommonUI.MGButton()
        Me.btnAgregar = New CommonUI.MGButton()
        Me.pbIcono = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador1.Location = New System.Drawing.Point(105, 329)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(491, 7)
        Me.MgSeparador1.TabIndex = 15
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnSalir.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnSalir.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(467, 343)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(112, 31)
        Me.btnSalir.TabIndex = 11
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(290, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "_intl_CE_DefinicionesDeEntrenamientos:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvDefiniciones
        '
        Me.lvDefiniciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvDefiniciones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvDefiniciones.FullRowSelect = True
        Me.lvDefiniciones.GridLines = True
        Me.lvDefiniciones.Location = New System.Drawing.Point(9, 30)
        Me.lvDefiniciones.Name = "lvDefiniciones"
        Me.lvDefiniciones.Size = New System.Drawing.Size(305, 239)
        Me.lvDefiniciones.TabIndex = 9
        Me.lvDefiniciones.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Definiciones_"
        Me.ColumnHeader1.Width = 153
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_EntrActivos_"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 69
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Column_EntrInactivos_"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 65
        '
        'tvEjercicios
        '
        Me.tvEjercicios.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvEjercicios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvEjercicios.FullRowSelect = True
        Me.tvEjercicios.HideSelection = False
        Me.tvEjercicios.ImageList = Me.ImageList1
        Me.tvEjercicios.Indent = 23
        Me.tvEjercicios.Location = New System.Drawing.Point(334, 30)
        Me.tvEjercicios.Name = "tvEjercicios"
        Me.tvEjercicios.Size = New System.Drawing.Size(245, 283)
        Me.tvEjercicios.TabIndex = 16
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(334, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 20)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "_intl_CE_Ejercicios:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnEliminar
        '
        Me.btnEliminar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminar.BackColor = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorBorde = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(59, 272)
        Me.btnEliminar.MargenIcono = 1
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(40, 40)
        Me.btnEliminar.TabIndex = 19
        Me.btnEliminar.Tag = "OverrideDefaults"
        Me.btnEliminar.Text = "-"
        '
        'btnAgregar
        '
        Me.btnAgregar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregar.BackColor = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorBorde = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinal = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorInicial = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnAgregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar.Location = New System.Drawing.Point(10, 272)
        Me.btnAgregar.MargenIcono = 1
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(40, 40)
        Me.btnAgregar.TabIndex = 18
        Me.btnAgregar.Tag = "OverrideDefaults"
        Me.btnAgregar.Text = "+"
        '
        'pbIcono
        '
        Me.pbIcono.BackColor = System.Drawing.Color.Transparent
        Me.pbIcono.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.pbIcono.Location = New System.Drawing.Point(7, 318)
        Me.pbIcono.Name = "pbIcono"
        Me.pbIcono.Size = New System.Drawing.Size(48, 48)
        Me.pbIcono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbIcono.TabIndex = 21
        Me.pbIcono.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(70, 344)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(380, 28)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "_intl_CE_NotaEliminacionEntrenamientos_"
        '
        'frmDefinicionesEntrenamientos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(596, 381)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pbIcono)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tvEjercicios)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvDefiniciones)
        Me.Name = "frmDefinicionesEntrenamientos"
        Me.Text = "_intl_CE_TituloDefinicionesDeEntrenamientes_"
        Me.ResumeLayout(False)

    End Sub

End Class
