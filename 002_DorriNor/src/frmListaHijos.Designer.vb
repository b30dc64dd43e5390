Partial Class frmListaHijos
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

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelNomP As System.Windows.Forms.Label
    Friend WithEvents LabelBUP As System.Windows.Forms.Label
    Friend WithEvents LabelRPP As System.Windows.Forms.Label
    Friend WithEvents Nombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelCantHijos As System.Windows.Forms.Label
    Friend WithEvents ListaHijos As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Nacimiento As System.Windows.Forms.ColumnHeader
    Friend WithEvents Pelo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents btnVOLVER As CommonUI.MGButton
    Friend WithEvents btnDatosCompletos As CommonUI.MGButton
    Friend WithEvents btnImprimir As CommonUI.MGButton
    Friend WithEvents RP As System.Windows.Forms.ColumnHeader
    Friend WithEvents BU As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgBar1 As CommonUI.MGBar
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ListaHijos = New System.Windows.Forms.ListView()
        Me.Nombre = New System.Windows.Forms.ColumnHeader()
        Me.RP = New System.Windows.Forms.ColumnHeader()
        Me.BU = New System.Windows.Forms.ColumnHeader()
        Me.Nacimiento = New System.Windows.Forms.ColumnHeader()
        Me.Pelo = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelRPP = New System.Windows.Forms.Label()
        Me.LabelBUP = New System.Windows.Forms.Label()
        Me.LabelNomP = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelCantHijos = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.btnDatosCompletos = New CommonUI.MGButton()
        Me.btnImprimir = New CommonUI.MGButton()
        Me.btnVOLVER = New CommonUI.MGButton()
        Me.MgBar1 = New CommonUI.MGBar()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListaHijos
        '
        Me.ListaHijos.AccessibleDescription = "IntercalarComun"
        Me.ListaHijos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Nombre, Me.RP, Me.BU, Me.Nacimiento, Me.Pelo})
        Me.ListaHijos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaHijos.FullRowSelect = True
        Me.ListaHijos.GridLines = True
        Me.ListaHijos.Location = New System.Drawing.Point(10, 104)
        Me.ListaHijos.MultiSelect = False
        Me.ListaHijos.Name = "ListaHijos"
        Me.ListaHijos.Size = New System.Drawing.Size(569, 291)
        Me.ListaHijos.SmallImageList = Me.ImageList1
        Me.ListaHijos.TabIndex = 0
        Me.ListaHijos.View = System.Windows.Forms.View.Details
        '
        'Nombre
        '
        Me.Nombre.Text = "_intl_Columnas_Nombre_"
        Me.Nombre.Width = 190
        '
        'RP
        '
        Me.RP.Text = "_intl_Columnas_RP_"
        Me.RP.Width = 50
        '
        'BU
        '
        Me.BU.Text = "_intl_Columnas_BU_"
        Me.BU.Width = 83
        '
        'Nacimiento
        '
        Me.Nacimiento.Text = "_intl_Columnas_Nacimiento_"
        Me.Nacimiento.Width = 90
        '
        'Pelo
        '
        Me.Pelo.Text = "_intl_Columnas_Pelo_"
        Me.Pelo.Width = 137
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.LabelRPP)
        Me.Panel1.Controls.Add(Me.LabelBUP)
        Me.Panel1.Controls.Add(Me.LabelNomP)
        Me.Panel1.Location = New System.Drawing.Point(10, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(569, 47)
        Me.Panel1.TabIndex = 5
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(11, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'LabelRPP
        '
        Me.LabelRPP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelRPP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRPP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRPP.ForeColor = System.Drawing.Color.IndianRed
        Me.LabelRPP.Location = New System.Drawing.Point(334, 12)
        Me.LabelRPP.Name = "LabelRPP"
        Me.LabelRPP.Size = New System.Drawing.Size(111, 21)
        Me.LabelRPP.TabIndex = 4
        Me.LabelRPP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelBUP
        '
        Me.LabelBUP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelBUP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelBUP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBUP.ForeColor = System.Drawing.Color.IndianRed
        Me.LabelBUP.Location = New System.Drawing.Point(450, 12)
        Me.LabelBUP.Name = "LabelBUP"
        Me.LabelBUP.Size = New System.Drawing.Size(112, 21)
        Me.LabelBUP.TabIndex = 3
        Me.LabelBUP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNomP
        '
        Me.LabelNomP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelNomP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNomP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNomP.ForeColor = System.Drawing.Color.IndianRed
        Me.LabelNomP.Location = New System.Drawing.Point(44, 12)
        Me.LabelNomP.Name = "LabelNomP"
        Me.LabelNomP.Size = New System.Drawing.Size(286, 21)
        Me.LabelNomP.TabIndex = 1
        Me.LabelNomP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(222, 406)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(174, 23)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "_intl_Hijos_hijosEncontrados_"
        '
        'LabelCantHijos
        '
        Me.LabelCantHijos.BackColor = System.Drawing.Color.Transparent
        Me.LabelCantHijos.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCantHijos.ForeColor = System.Drawing.Color.Firebrick
        Me.LabelCantHijos.Location = New System.Drawing.Point(153, 406)
        Me.LabelCantHijos.Name = "LabelCantHijos"
        Me.LabelCantHijos.Size = New System.Drawing.Size(65, 23)
        Me.LabelCantHijos.TabIndex = 9
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(10, 401)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(569, 36)
        Me.Panel2.TabIndex = 12
        '
        'btnDatosCompletos
        '
        Me.btnDatosCompletos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDatosCompletos.ColorBorde = System.Drawing.Color.Black
        Me.btnDatosCompletos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnDatosCompletos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnDatosCompletos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnDatosCompletos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnDatosCompletos.ColorInicial = System.Drawing.Color.Peru
        Me.btnDatosCompletos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnDatosCompletos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnDatosCompletos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDatosCompletos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnDatosCompletos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDatosCompletos.Location = New System.Drawing.Point(587, 275)
        Me.btnDatosCompletos.MargenIcono = 3
        Me.btnDatosCompletos.Name = "btnDatosCompletos"
        Me.btnDatosCompletos.Size = New System.Drawing.Size(154, 36)
        Me.btnDatosCompletos.TabIndex = 13
        Me.btnDatosCompletos.Text = "_intl_Hijos_VerDatosCompletos_"
        '
        'btnImprimir
        '
        Me.btnImprimir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnImprimir.Location = New System.Drawing.Point(587, 322)
        Me.btnImprimir.MargenIcono = 3
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(154, 36)
        Me.btnImprimir.TabIndex = 14
        Me.btnImprimir.Text = "_intl_Hijos_ImprimirListado_"
        '
        'btnVOLVER
        '
        Me.btnVOLVER.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVOLVER.ColorBorde = System.Drawing.Color.Black
        Me.btnVOLVER.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVOLVER.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnVOLVER.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnVOLVER.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnVOLVER.ColorInicial = System.Drawing.Color.Peru
        Me.btnVOLVER.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVOLVER.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnVOLVER.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVOLVER.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVOLVER.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVOLVER.Location = New System.Drawing.Point(588, 401)
        Me.btnVOLVER.MargenIcono = 3
        Me.btnVOLVER.Name = "btnVOLVER"
        Me.btnVOLVER.Size = New System.Drawing.Size(154, 36)
        Me.btnVOLVER.TabIndex = 30
        Me.btnVOLVER.Text = "_intl_Hijos_VOLVER_"
        '
        'MgBar1
        '
        Me.MgBar1.BackColor = System.Drawing.Color.Transparent
        Me.MgBar1.ColorFinal = System.Drawing.Color.Sienna
        Me.MgBar1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.MgBar1.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.MgBar1.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.MgBar1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgBar1.Location = New System.Drawing.Point(10, 6)
        Me.MgBar1.Name = "MgBar1"
        Me.MgBar1.Size = New System.Drawing.Size(569, 40)
        Me.MgBar1.TabIndex = 31
        Me.MgBar1.Text = "_intl_Hijos_HijosDeUnCaballo_"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(590, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(145, 175)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'frmListaHijos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(745, 445)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnDatosCompletos)
        Me.Controls.Add(Me.btnVOLVER)
        Me.Controls.Add(Me.LabelCantHijos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListaHijos)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MgBar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmListaHijos"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_Hijos_TituloHijosDeUnCaballo_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
