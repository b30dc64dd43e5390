<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmABMAsociaciones
    Inherits CommonUI.VentanaBase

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
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnNueva As CommonUI.MGButton
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents lvAsociaciones As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmABMAsociaciones))
        Me.lvAsociaciones = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSalir = New CommonUI.MGButton
        Me.btnNueva = New CommonUI.MGButton
        Me.btnModificar = New CommonUI.MGButton
        Me.btnEliminar = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvAsociaciones
        '
        Me.lvAsociaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvAsociaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvAsociaciones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvAsociaciones.FullRowSelect = True
        Me.lvAsociaciones.GridLines = True
        Me.lvAsociaciones.Location = New System.Drawing.Point(19, 99)
        Me.lvAsociaciones.Name = "lvAsociaciones"
        Me.lvAsociaciones.Size = New System.Drawing.Size(359, 239)
        Me.lvAsociaciones.TabIndex = 0
        Me.lvAsociaciones.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Asociacion_"
        Me.ColumnHeader1.Width = 338
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(211, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_Asoc_Asociaciones:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnSalir.Location = New System.Drawing.Point(266, 400)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(112, 31)
        Me.btnSalir.TabIndex = 4
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'btnNueva
        '
        Me.btnNueva.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnNueva.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNueva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNueva.Location = New System.Drawing.Point(19, 344)
        Me.btnNueva.Name = "btnNueva"
        Me.btnNueva.Size = New System.Drawing.Size(113, 31)
        Me.btnNueva.TabIndex = 5
        Me.btnNueva.Text = "_intl_Asoc_Nueva..._"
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
        Me.btnModificar.Location = New System.Drawing.Point(137, 344)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(123, 31)
        Me.btnModificar.TabIndex = 6
        Me.btnModificar.Text = "_intl_Asoc_Modificar..._"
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
        Me.btnEliminar.Location = New System.Drawing.Point(266, 344)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(112, 31)
        Me.btnEliminar.TabIndex = 7
        Me.btnEliminar.Text = "_intl_Asoc_Eliminar_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(29, 386)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(371, 7)
        Me.MgSeparador1.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(398, 73)
        Me.Panel1.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(89, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(300, 29)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "_intl_Asociaciones_Desc_"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(89, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(254, 21)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "_intl_Asociaciones_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 59)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frmABMAsociaciones
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(398, 439)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.btnNueva)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvAsociaciones)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmABMAsociaciones"
        Me.Opacity = 1
        Me.Text = "_intl_Asoc_TituloABM_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
