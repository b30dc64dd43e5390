Partial Class frmListaHermanos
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Nombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaHijos As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Nacimiento As System.Windows.Forms.ColumnHeader
    Friend WithEvents Pelo As System.Windows.Forms.ColumnHeader
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents btnVOLVER As CommonUI.MGButton
    Friend WithEvents btnDatosCompletos As CommonUI.MGButton
    Friend WithEvents btnImprimir As CommonUI.MGButton
    Friend WithEvents RP As System.Windows.Forms.ColumnHeader
    Friend WithEvents BU As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgBar1 As CommonUI.MGBar
    Friend WithEvents radioHermanoPaterno As System.Windows.Forms.RadioButton
    Friend WithEvents radioHermanoMaterno As System.Windows.Forms.RadioButton
    Friend WithEvents radioHermanoEntero As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPadre As System.Windows.Forms.Label
    Friend WithEvents lblMadre As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRPP As System.Windows.Forms.Label
    Friend WithEvents LabelBUP As System.Windows.Forms.Label
    Friend WithEvents LabelNomP As System.Windows.Forms.Label
    Friend WithEvents radioHermano As System.Windows.Forms.RadioButton
    Friend WithEvents MgPicture1 As CommonUI.MGPicture
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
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
        Me.lblMadre = New System.Windows.Forms.Label()
        Me.lblPadre = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.btnDatosCompletos = New CommonUI.MGButton()
        Me.btnImprimir = New CommonUI.MGButton()
        Me.btnVOLVER = New CommonUI.MGButton()
        Me.MgBar1 = New CommonUI.MGBar()
        Me.radioHermanoPaterno = New System.Windows.Forms.RadioButton()
        Me.radioHermanoMaterno = New System.Windows.Forms.RadioButton()
        Me.radioHermanoEntero = New System.Windows.Forms.RadioButton()
        Me.radioHermano = New System.Windows.Forms.RadioButton()
        Me.MgPicture1 = New CommonUI.MGPicture()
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
        Me.ListaHijos.Location = New System.Drawing.Point(10, 118)
        Me.ListaHijos.MultiSelect = False
        Me.ListaHijos.Name = "ListaHijos"
        Me.ListaHijos.Size = New System.Drawing.Size(569, 318)
        Me.ListaHijos.SmallImageList = Me.ImageList1
        Me.ListaHijos.TabIndex = 0
        Me.ListaHijos.View = System.Windows.Forms.View.Details
        '
        'Nombre
        '
        Me.Nombre.Text = "_intl_Columnas_Nombre_"
        Me.Nombre.Width = 171
        '
        'RP
        '
        Me.RP.Text = "_intl_Columnas_RP_"
        Me.RP.Width = 77
        '
        'BU
        '
        Me.BU.Text = "_intl_Columnas_BU_"
        Me.BU.Width = 78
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
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.LabelRPP)
        Me.Panel1.Controls.Add(Me.LabelBUP)
        Me.Panel1.Controls.Add(Me.LabelNomP)
        Me.Panel1.Controls.Add(Me.lblMadre)
        Me.Panel1.Controls.Add(Me.lblPadre)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(10, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(569, 63)
        Me.Panel1.TabIndex = 5
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(39, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'LabelRPP
        '
        Me.LabelRPP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelRPP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRPP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRPP.ForeColor = System.Drawing.Color.IndianRed
        Me.LabelRPP.Location = New System.Drawing.Point(298, 7)
        Me.LabelRPP.Name = "LabelRPP"
        Me.LabelRPP.Size = New System.Drawing.Size(112, 21)
        Me.LabelRPP.TabIndex = 12
        Me.LabelRPP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelBUP
        '
        Me.LabelBUP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelBUP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelBUP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBUP.ForeColor = System.Drawing.Color.IndianRed
        Me.LabelBUP.Location = New System.Drawing.Point(417, 7)
        Me.LabelBUP.Name = "LabelBUP"
        Me.LabelBUP.Size = New System.Drawing.Size(112, 21)
        Me.LabelBUP.TabIndex = 11
        Me.LabelBUP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNomP
        '
        Me.LabelNomP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelNomP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNomP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNomP.ForeColor = System.Drawing.Color.IndianRed
        Me.LabelNomP.Location = New System.Drawing.Point(72, 7)
        Me.LabelNomP.Name = "LabelNomP"
        Me.LabelNomP.Size = New System.Drawing.Size(219, 21)
        Me.LabelNomP.TabIndex = 10
        Me.LabelNomP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMadre
        '
        Me.lblMadre.Location = New System.Drawing.Point(336, 33)
        Me.lblMadre.Name = "lblMadre"
        Me.lblMadre.Size = New System.Drawing.Size(226, 23)
        Me.lblMadre.TabIndex = 9
        Me.lblMadre.Text = "--"
        Me.lblMadre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPadre
        '
        Me.lblPadre.BackColor = System.Drawing.Color.Transparent
        Me.lblPadre.ForeColor = System.Drawing.Color.Black
        Me.lblPadre.Location = New System.Drawing.Point(58, 33)
        Me.lblPadre.Name = "lblPadre"
        Me.lblPadre.Size = New System.Drawing.Size(226, 23)
        Me.lblPadre.TabIndex = 8
        Me.lblPadre.Text = "--"
        Me.lblPadre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(286, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 23)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "_intl_Hijos_Madre_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 23)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "_intl_Hijos_Padre_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.btnDatosCompletos.Location = New System.Drawing.Point(586, 314)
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
        Me.btnImprimir.Location = New System.Drawing.Point(586, 357)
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
        Me.btnVOLVER.Location = New System.Drawing.Point(586, 400)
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
        Me.MgBar1.Text = "_intl_Hijos_HermanosDeUnCaballo_"
        '
        'radioHermanoPaterno
        '
        Me.radioHermanoPaterno.BackColor = System.Drawing.Color.Transparent
        Me.radioHermanoPaterno.Location = New System.Drawing.Point(591, 249)
        Me.radioHermanoPaterno.Name = "radioHermanoPaterno"
        Me.radioHermanoPaterno.Size = New System.Drawing.Size(139, 24)
        Me.radioHermanoPaterno.TabIndex = 33
        Me.radioHermanoPaterno.Text = "Hermanos Paternos"
        '
        'radioHermanoMaterno
        '
        Me.radioHermanoMaterno.BackColor = System.Drawing.Color.Transparent
        Me.radioHermanoMaterno.Location = New System.Drawing.Point(591, 273)
        Me.radioHermanoMaterno.Name = "radioHermanoMaterno"
        Me.radioHermanoMaterno.Size = New System.Drawing.Size(139, 24)
        Me.radioHermanoMaterno.TabIndex = 34
        Me.radioHermanoMaterno.Text = "Hermanos Maternos"
        '
        'radioHermanoEntero
        '
        Me.radioHermanoEntero.BackColor = System.Drawing.Color.Transparent
        Me.radioHermanoEntero.Location = New System.Drawing.Point(591, 225)
        Me.radioHermanoEntero.Name = "radioHermanoEntero"
        Me.radioHermanoEntero.Size = New System.Drawing.Size(139, 24)
        Me.radioHermanoEntero.TabIndex = 35
        Me.radioHermanoEntero.Text = "Hermanos Enteros"
        '
        'radioHermano
        '
        Me.radioHermano.BackColor = System.Drawing.Color.Transparent
        Me.radioHermano.Location = New System.Drawing.Point(591, 201)
        Me.radioHermano.Name = "radioHermano"
        Me.radioHermano.Size = New System.Drawing.Size(139, 24)
        Me.radioHermano.TabIndex = 36
        Me.radioHermano.Text = "Hermanos"
        '
        'MgPicture1
        '
        Me.MgPicture1.BackColor = System.Drawing.Color.Brown
        Me.MgPicture1.Imagen = Nothing
        Me.MgPicture1.Location = New System.Drawing.Point(584, 6)
        Me.MgPicture1.Name = "MgPicture1"
        Me.MgPicture1.Size = New System.Drawing.Size(155, 188)
        Me.MgPicture1.TabIndex = 37
        '
        'frmListaHermanos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(745, 447)
        Me.ControlBox = False
        Me.Controls.Add(Me.MgPicture1)
        Me.Controls.Add(Me.radioHermano)
        Me.Controls.Add(Me.radioHermanoEntero)
        Me.Controls.Add(Me.radioHermanoMaterno)
        Me.Controls.Add(Me.radioHermanoPaterno)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnDatosCompletos)
        Me.Controls.Add(Me.btnVOLVER)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListaHijos)
        Me.Controls.Add(Me.MgBar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmListaHermanos"
        Me.Opacity = 1.0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_Hijos_TituloHermanosDeUnCaballo_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
