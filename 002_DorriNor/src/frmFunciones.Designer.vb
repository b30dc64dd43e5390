<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFunciones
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
    Friend WithEvents MgBar1 As CommonUI.MGBar
    Friend WithEvents gboxDetalles As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDescripcion As System.Windows.Forms.Label
    Friend WithEvents lblAutor As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnLoadFunction As CommonUI.MGButton
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents PictureBoxScreenshot As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lvPlugins As System.Windows.Forms.ListView

    'Requerido por el Diseñador de Windows Forms 
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento 
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MgBar1 = New CommonUI.MGBar
        Me.gboxDetalles = New System.Windows.Forms.GroupBox
        Me.PictureBoxScreenshot = New System.Windows.Forms.PictureBox
        Me.lblDescripcion = New System.Windows.Forms.Label
        Me.lblAutor = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSalir = New CommonUI.MGButton
        Me.btnLoadFunction = New CommonUI.MGButton
        Me.lvPlugins = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.gboxDetalles.SuspendLayout()
        Me.SuspendLayout()
        '
        'MgBar1
        '
        Me.MgBar1.BackColor = System.Drawing.Color.Transparent
        Me.MgBar1.ColorFinal = System.Drawing.Color.Sienna
        Me.MgBar1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.MgBar1.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.MgBar1.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.MgBar1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgBar1.Location = New System.Drawing.Point(10, 5)
        Me.MgBar1.Name = "MgBar1"
        Me.MgBar1.Size = New System.Drawing.Size(670, 45)
        Me.MgBar1.TabIndex = 0
        Me.MgBar1.Text = "_intl_FEATURES_FuncionesExtra_"
        '
        'gboxDetalles
        '
        Me.gboxDetalles.BackColor = System.Drawing.Color.Transparent
        Me.gboxDetalles.Controls.Add(Me.PictureBox1)
        Me.gboxDetalles.Controls.Add(Me.PictureBoxScreenshot)
        Me.gboxDetalles.Controls.Add(Me.lblDescripcion)
        Me.gboxDetalles.Controls.Add(Me.lblAutor)
        Me.gboxDetalles.Controls.Add(Me.lblVersion)
        Me.gboxDetalles.Controls.Add(Me.lblNombre)
        Me.gboxDetalles.Controls.Add(Me.Label4)
        Me.gboxDetalles.Controls.Add(Me.Label3)
        Me.gboxDetalles.Controls.Add(Me.Label2)
        Me.gboxDetalles.Controls.Add(Me.Label1)
        Me.gboxDetalles.Location = New System.Drawing.Point(304, 72)
        Me.gboxDetalles.Name = "gboxDetalles"
        Me.gboxDetalles.Size = New System.Drawing.Size(376, 348)
        Me.gboxDetalles.TabIndex = 2
        Me.gboxDetalles.TabStop = False
        Me.gboxDetalles.Text = "_intl_FEATURES_DatosDeLaFuncionalidad_"
        '
        'PictureBoxScreenshot
        '
        Me.PictureBoxScreenshot.Location = New System.Drawing.Point(84, 192)
        Me.PictureBoxScreenshot.Name = "PictureBoxScreenshot"
        Me.PictureBoxScreenshot.Size = New System.Drawing.Size(208, 140)
        Me.PictureBoxScreenshot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxScreenshot.TabIndex = 8
        Me.PictureBoxScreenshot.TabStop = False
        '
        'lblDescripcion
        '
        Me.lblDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcion.Location = New System.Drawing.Point(113, 100)
        Me.lblDescripcion.Name = "lblDescripcion"
        Me.lblDescripcion.Size = New System.Drawing.Size(257, 92)
        Me.lblDescripcion.TabIndex = 7
        '
        'lblAutor
        '
        Me.lblAutor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutor.Location = New System.Drawing.Point(113, 77)
        Me.lblAutor.Name = "lblAutor"
        Me.lblAutor.Size = New System.Drawing.Size(257, 18)
        Me.lblAutor.TabIndex = 6
        Me.lblAutor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(113, 54)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(163, 18)
        Me.lblVersion.TabIndex = 5
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNombre
        '
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(113, 31)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(188, 18)
        Me.lblNombre.TabIndex = 4
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(-43, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(151, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "_intl_FEATURES_Version:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-55, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "_intl_FEATURES_Autor:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-34, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "_intl_FEATURES_Descripcion:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-7, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "_intl_FEATURES_Nombre:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnSalir.Location = New System.Drawing.Point(171, 374)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(125, 40)
        Me.btnSalir.TabIndex = 3
        Me.btnSalir.Text = "_intl_FEATURES_Salir_"
        '
        'btnLoadFunction
        '
        Me.btnLoadFunction.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnLoadFunction.ColorBorde = System.Drawing.Color.Black
        Me.btnLoadFunction.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnLoadFunction.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnLoadFunction.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnLoadFunction.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnLoadFunction.ColorInicial = System.Drawing.Color.Peru
        Me.btnLoadFunction.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnLoadFunction.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnLoadFunction.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadFunction.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnLoadFunction.Enabled = False
        Me.btnLoadFunction.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadFunction.Location = New System.Drawing.Point(10, 374)
        Me.btnLoadFunction.Name = "btnLoadFunction"
        Me.btnLoadFunction.Size = New System.Drawing.Size(153, 40)
        Me.btnLoadFunction.TabIndex = 4
        Me.btnLoadFunction.Text = "_intl_FEATURES_LoadFunction_"
        '
        'lvPlugins
        '
        Me.lvPlugins.AccessibleDescription = "IntercalarComun"
        Me.lvPlugins.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvPlugins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvPlugins.FullRowSelect = True
        Me.lvPlugins.GridLines = True
        Me.lvPlugins.Location = New System.Drawing.Point(11, 78)
        Me.lvPlugins.Name = "lvPlugins"
        Me.lvPlugins.Size = New System.Drawing.Size(284, 287)
        Me.lvPlugins.TabIndex = 5
        Me.lvPlugins.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Columns_FeaturesFound_"
        Me.ColumnHeader1.Width = 263
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(301, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'frmFunciones
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(695, 431)
        Me.Controls.Add(Me.lvPlugins)
        Me.Controls.Add(Me.btnLoadFunction)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.gboxDetalles)
        Me.Controls.Add(Me.MgBar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmFunciones"
        Me.Opacity = 1
        Me.Text = "CRIO :: Funciones Extra"
        Me.gboxDetalles.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
