Partial Public Class frmABMRazas
    Inherits CommonUI.VentanaBase

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents lvRazas As System.Windows.Forms.ListView
    Friend WithEvents btnNueva As CommonUI.MGButton
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents comboRazasEjemplo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pbChico As System.Windows.Forms.PictureBox
    Friend WithEvents lnkIngresoMasivo As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmABMRazas))
        Me.lvRazas = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MgSeparador2 = New CommonUI.MGSeparador()
        Me.btnSalir = New CommonUI.MGButton()
        Me.btnNueva = New CommonUI.MGButton()
        Me.btnModificar = New CommonUI.MGButton()
        Me.btnEliminar = New CommonUI.MGButton()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.comboRazasEjemplo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pbChico = New System.Windows.Forms.PictureBox()
        Me.lnkIngresoMasivo = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvRazas
        '
        Me.lvRazas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvRazas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvRazas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvRazas.FullRowSelect = True
        Me.lvRazas.GridLines = True
        Me.lvRazas.Location = New System.Drawing.Point(19, 97)
        Me.lvRazas.Name = "lvRazas"
        Me.lvRazas.Size = New System.Drawing.Size(359, 178)
        Me.lvRazas.TabIndex = 0
        Me.lvRazas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Raza_"
        Me.ColumnHeader1.Width = 232
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_MostrarArriba_"
        Me.ColumnHeader2.Width = 101
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_Breeds_Razas:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(117, 324)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(283, 7)
        Me.MgSeparador2.TabIndex = 3
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(278, 383)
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
        Me.btnNueva.Location = New System.Drawing.Point(19, 280)
        Me.btnNueva.Name = "btnNueva"
        Me.btnNueva.Size = New System.Drawing.Size(113, 31)
        Me.btnNueva.TabIndex = 5
        Me.btnNueva.Text = "_intl_Breeds_Nueva..._"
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
        Me.btnModificar.Location = New System.Drawing.Point(137, 280)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(123, 31)
        Me.btnModificar.TabIndex = 6
        Me.btnModificar.Text = "_intl_Breeds_Modificar..._"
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
        Me.btnEliminar.Location = New System.Drawing.Point(266, 280)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(112, 31)
        Me.btnEliminar.TabIndex = 7
        Me.btnEliminar.Text = "_intl_Breeds_Eliminar_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(29, 368)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(371, 7)
        Me.MgSeparador1.TabIndex = 8
        '
        'comboRazasEjemplo
        '
        Me.comboRazasEjemplo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.comboRazasEjemplo.Location = New System.Drawing.Point(101, 340)
        Me.comboRazasEjemplo.Name = "comboRazasEjemplo"
        Me.comboRazasEjemplo.Size = New System.Drawing.Size(196, 21)
        Me.comboRazasEjemplo.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 319)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "_intl_Ejemplo_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbChico
        '
        Me.pbChico.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbChico.BackColor = System.Drawing.Color.Transparent
        Me.pbChico.Location = New System.Drawing.Point(20, 393)
        Me.pbChico.Name = "pbChico"
        Me.pbChico.Size = New System.Drawing.Size(16, 16)
        Me.pbChico.TabIndex = 12
        Me.pbChico.TabStop = False
        '
        'lnkIngresoMasivo
        '
        Me.lnkIngresoMasivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkIngresoMasivo.BackColor = System.Drawing.Color.Transparent
        Me.lnkIngresoMasivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkIngresoMasivo.Location = New System.Drawing.Point(45, 392)
        Me.lnkIngresoMasivo.Name = "lnkIngresoMasivo"
        Me.lnkIngresoMasivo.Size = New System.Drawing.Size(216, 19)
        Me.lnkIngresoMasivo.TabIndex = 11
        Me.lnkIngresoMasivo.TabStop = True
        Me.lnkIngresoMasivo.Text = "_intl_Config_IngresoMasivo..._"
        Me.lnkIngresoMasivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Panel1.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(118, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(265, 21)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "_intl_Razas_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(104, 69)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(118, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(257, 27)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "_intl_Breeds_Desc_"
        '
        'frmABMRazas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(398, 417)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pbChico)
        Me.Controls.Add(Me.lnkIngresoMasivo)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.comboRazasEjemplo)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.btnNueva)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvRazas)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmABMRazas"
        Me.Opacity = 1
        Me.Text = "_intl_Breeds_TituloABM_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
