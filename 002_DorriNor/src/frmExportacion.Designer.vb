Partial Class frmExportacion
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnExportar As CommonUI.MGButton
    Friend WithEvents MgBar2 As CommonUI.MGBar
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSeleccionarTodos As CommonUI.MGButton
    Friend WithEvents MgBar1 As CommonUI.MGBar
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnSeleccionarNinguno As CommonUI.MGButton
    Friend WithEvents panelOpcionesBusqueda As System.Windows.Forms.Panel
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnSwitch As CommonUI.MGButton
    Friend WithEvents MgOpcionesBusqueda1 As MGOpcionesBusqueda
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents btnFiltrar As CommonUI.MGButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmExportacion))
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSeleccionarTodos = New CommonUI.MGButton
        Me.btnSeleccionarNinguno = New CommonUI.MGButton
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.BtnExportar = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.btnFiltrar = New CommonUI.MGButton
        Me.MgBar1 = New CommonUI.MGBar
        Me.MgBar2 = New CommonUI.MGBar
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnCancelar = New CommonUI.MGButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.panelOpcionesBusqueda = New System.Windows.Forms.Panel
        Me.MgOpcionesBusqueda1 = New MGOpcionesBusqueda
        Me.btnSwitch = New CommonUI.MGButton
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panelOpcionesBusqueda.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.AccessibleDescription = "IntercalarComun"
        Me.ListView1.AutoArrange = False
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(39, 10)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(560, 169)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 0
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Columnas_Nombre_"
        Me.ColumnHeader1.Width = 210
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Columnas_BU_"
        Me.ColumnHeader2.Width = 74
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Columnas_RP_"
        Me.ColumnHeader3.Width = 63
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnSeleccionarTodos)
        Me.Panel1.Controls.Add(Me.btnSeleccionarNinguno)
        Me.Panel1.Location = New System.Drawing.Point(25, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(587, 43)
        Me.Panel1.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(511, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(396, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "_intl_Exp_Seleccionados:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSeleccionarTodos
        '
        Me.btnSeleccionarTodos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSeleccionarTodos.ColorBorde = System.Drawing.Color.Black
        Me.btnSeleccionarTodos.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnSeleccionarTodos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSeleccionarTodos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSeleccionarTodos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarTodos.ColorInicial = System.Drawing.Color.Peru
        Me.btnSeleccionarTodos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSeleccionarTodos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarTodos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleccionarTodos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSeleccionarTodos.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarTodos.Location = New System.Drawing.Point(4, 8)
        Me.btnSeleccionarTodos.Name = "btnSeleccionarTodos"
        Me.btnSeleccionarTodos.Size = New System.Drawing.Size(187, 24)
        Me.btnSeleccionarTodos.TabIndex = 27
        Me.btnSeleccionarTodos.Text = "_intl_Exp_SeleccionarTODOS_"
        '
        'btnSeleccionarNinguno
        '
        Me.btnSeleccionarNinguno.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSeleccionarNinguno.ColorBorde = System.Drawing.Color.Black
        Me.btnSeleccionarNinguno.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnSeleccionarNinguno.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSeleccionarNinguno.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSeleccionarNinguno.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarNinguno.ColorInicial = System.Drawing.Color.Peru
        Me.btnSeleccionarNinguno.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSeleccionarNinguno.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarNinguno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleccionarNinguno.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSeleccionarNinguno.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarNinguno.Location = New System.Drawing.Point(195, 8)
        Me.btnSeleccionarNinguno.Name = "btnSeleccionarNinguno"
        Me.btnSeleccionarNinguno.Size = New System.Drawing.Size(187, 24)
        Me.btnSeleccionarNinguno.TabIndex = 28
        Me.btnSeleccionarNinguno.Text = "_intl_Exp_SeleccionarNINGUNO_"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xml"
        Me.SaveFileDialog1.FileName = "caballosExp.crioC"
        Me.SaveFileDialog1.Filter = "Archivos dorriNor|*.crioC|Todos los archivos|*.*"
        Me.SaveFileDialog1.InitialDirectory = "c:\"
        Me.SaveFileDialog1.Title = "Guardar caballos en archivo..."
        '
        'BtnExportar
        '
        Me.BtnExportar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BtnExportar.ColorBorde = System.Drawing.Color.Black
        Me.BtnExportar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.BtnExportar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.BtnExportar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.BtnExportar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.BtnExportar.ColorInicial = System.Drawing.Color.Peru
        Me.BtnExportar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.BtnExportar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.BtnExportar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnExportar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BtnExportar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExportar.Location = New System.Drawing.Point(83, 89)
        Me.BtnExportar.Name = "BtnExportar"
        Me.BtnExportar.Size = New System.Drawing.Size(344, 40)
        Me.BtnExportar.TabIndex = 7
        Me.BtnExportar.Text = "_intl_Exp_EXPORTARcaballosseleccionados_"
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(438, 89)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(116, 40)
        Me.btnSalir.TabIndex = 26
        Me.btnSalir.Text = "_intl_Exp_VOLVER_"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnFiltrar.ColorBorde = System.Drawing.Color.Black
        Me.btnFiltrar.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnFiltrar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnFiltrar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnFiltrar.ColorFinalOver = System.Drawing.Color.Wheat
        Me.btnFiltrar.ColorInicial = System.Drawing.Color.Peru
        Me.btnFiltrar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnFiltrar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnFiltrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFiltrar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnFiltrar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Location = New System.Drawing.Point(39, 10)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(560, 36)
        Me.btnFiltrar.TabIndex = 29
        Me.btnFiltrar.Text = "_intl_Exp_ActualizarLista_"
        '
        'MgBar1
        '
        Me.MgBar1.BackColor = System.Drawing.Color.Transparent
        Me.MgBar1.ColorFinal = System.Drawing.Color.Sienna
        Me.MgBar1.ColorFinalDisabled = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MgBar1.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.MgBar1.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.MgBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MgBar1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgBar1.Location = New System.Drawing.Point(10, 10)
        Me.MgBar1.Name = "MgBar1"
        Me.MgBar1.Size = New System.Drawing.Size(618, 44)
        Me.MgBar1.TabIndex = 28
        Me.MgBar1.Text = "_intl_Exp_ExportacióndeCABALLOS_"
        '
        'MgBar2
        '
        Me.MgBar2.BackColor = System.Drawing.Color.Transparent
        Me.MgBar2.ColorFinal = System.Drawing.Color.DarkGreen
        Me.MgBar2.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.MgBar2.ColorInicial = System.Drawing.Color.SeaGreen
        Me.MgBar2.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.MgBar2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgBar2.Location = New System.Drawing.Point(-1, -1)
        Me.MgBar2.Name = "MgBar2"
        Me.MgBar2.Size = New System.Drawing.Size(1, 30)
        Me.MgBar2.TabIndex = 30
        Me.MgBar2.Text = Nothing
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Wheat
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.MgBar2)
        Me.Panel2.Location = New System.Drawing.Point(25, 55)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(476, 30)
        Me.Panel2.TabIndex = 31
        Me.Panel2.Visible = False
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
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(506, 55)
        Me.btnCancelar.MargenIcono = 2
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(106, 30)
        Me.btnCancelar.TabIndex = 32
        Me.btnCancelar.Text = "_intl_Exp_Cancelar_"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.MgBar1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.DockPadding.All = 10
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(638, 64)
        Me.Panel3.TabIndex = 33
        '
        'panelOpcionesBusqueda
        '
        Me.panelOpcionesBusqueda.BackColor = System.Drawing.Color.Transparent
        Me.panelOpcionesBusqueda.Controls.Add(Me.MgOpcionesBusqueda1)
        Me.panelOpcionesBusqueda.Controls.Add(Me.btnSwitch)
        Me.panelOpcionesBusqueda.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelOpcionesBusqueda.DockPadding.Left = 39
        Me.panelOpcionesBusqueda.DockPadding.Right = 39
        Me.panelOpcionesBusqueda.Location = New System.Drawing.Point(0, 64)
        Me.panelOpcionesBusqueda.Name = "panelOpcionesBusqueda"
        Me.panelOpcionesBusqueda.Size = New System.Drawing.Size(638, 230)
        Me.panelOpcionesBusqueda.TabIndex = 34
        '
        'MgOpcionesBusqueda1
        '
        Me.MgOpcionesBusqueda1.BackColor = System.Drawing.Color.Transparent
        Me.MgOpcionesBusqueda1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MgOpcionesBusqueda1.DockPadding.Bottom = 5
        Me.MgOpcionesBusqueda1.DockPadding.Left = 5
        Me.MgOpcionesBusqueda1.DockPadding.Top = 5
        Me.MgOpcionesBusqueda1.Location = New System.Drawing.Point(39, 0)
        Me.MgOpcionesBusqueda1.Name = "MgOpcionesBusqueda1"
        Me.MgOpcionesBusqueda1.Size = New System.Drawing.Size(560, 228)
        Me.MgOpcionesBusqueda1.TabIndex = 28
        '
        'btnSwitch
        '
        Me.btnSwitch.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSwitch.ColorBorde = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorFinal = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorInicial = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnSwitch.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnSwitch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSwitch.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSwitch.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSwitch.ForeColor = System.Drawing.Color.Black
        Me.btnSwitch.Location = New System.Drawing.Point(597, 32)
        Me.btnSwitch.MargenIcono = 0
        Me.btnSwitch.Name = "btnSwitch"
        Me.btnSwitch.Size = New System.Drawing.Size(40, 33)
        Me.btnSwitch.TabIndex = 30
        Me.btnSwitch.Tag = "OverrideDefaults"
        Me.btnSwitch.Text = Nothing
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.btnFiltrar)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.DockPadding.Bottom = 10
        Me.Panel7.DockPadding.Left = 39
        Me.Panel7.DockPadding.Right = 39
        Me.Panel7.DockPadding.Top = 10
        Me.Panel7.Location = New System.Drawing.Point(0, 294)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(638, 56)
        Me.Panel7.TabIndex = 30
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.BtnExportar)
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Controls.Add(Me.btnSalir)
        Me.Panel5.Controls.Add(Me.btnCancelar)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 539)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(638, 133)
        Me.Panel5.TabIndex = 35
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.ListView1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.DockPadding.Bottom = 10
        Me.Panel6.DockPadding.Left = 39
        Me.Panel6.DockPadding.Right = 39
        Me.Panel6.DockPadding.Top = 10
        Me.Panel6.Location = New System.Drawing.Point(0, 350)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(638, 189)
        Me.Panel6.TabIndex = 36
        '
        'frmExportacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(638, 672)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.panelOpcionesBusqueda)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmExportacion"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_Exp_TituloExportaciondecaballosaunarchivo_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.panelOpcionesBusqueda.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
