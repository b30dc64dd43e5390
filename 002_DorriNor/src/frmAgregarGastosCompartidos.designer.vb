<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgregarGastosCompartidos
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cbGrupos As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rbActivos As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrupos As System.Windows.Forms.RadioButton
    Friend WithEvents rbSeleccionar As System.Windows.Forms.RadioButton
    Friend WithEvents lvCaballosSeleccionados As System.Windows.Forms.ListView
    Friend WithEvents lnkSeleccionarCaballos As System.Windows.Forms.LinkLabel
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents btnSiguiente As CommonUI.MGButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnQuitarLista As CommonUI.MGButton
    Friend WithEvents btnAgregarALista As CommonUI.MGButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbltituloDesc As System.Windows.Forms.Label
    Friend WithEvents lblDescripcion As System.Windows.Forms.Label

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAgregarGastosCompartidos))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnSiguiente = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.rbActivos = New System.Windows.Forms.RadioButton
        Me.rbGrupos = New System.Windows.Forms.RadioButton
        Me.rbSeleccionar = New System.Windows.Forms.RadioButton
        Me.cbGrupos = New System.Windows.Forms.ComboBox
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnAgregarALista = New CommonUI.MGButton
        Me.btnQuitarLista = New CommonUI.MGButton
        Me.lvCaballosSeleccionados = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lnkSeleccionarCaballos = New System.Windows.Forms.LinkLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lbltituloDesc = New System.Windows.Forms.Label
        Me.lblDescripcion = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblDescripcion)
        Me.Panel1.Controls.Add(Me.lbltituloDesc)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 73)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.btnSiguiente)
        Me.Panel2.Controls.Add(Me.btnSalir)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 509)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(492, 46)
        Me.Panel2.TabIndex = 1
        '
        'btnSiguiente
        '
        Me.btnSiguiente.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSiguiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSiguiente.ColorBorde = System.Drawing.Color.Black
        Me.btnSiguiente.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSiguiente.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSiguiente.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSiguiente.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSiguiente.ColorInicial = System.Drawing.Color.Peru
        Me.btnSiguiente.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSiguiente.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSiguiente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSiguiente.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSiguiente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.Location = New System.Drawing.Point(238, 7)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(139, 33)
        Me.btnSiguiente.TabIndex = 0
        Me.btnSiguiente.Text = "_intl_Siguiente_"
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnSalir.Location = New System.Drawing.Point(382, 7)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(102, 33)
        Me.btnSalir.TabIndex = 1
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'rbActivos
        '
        Me.rbActivos.BackColor = System.Drawing.Color.Transparent
        Me.rbActivos.Checked = True
        Me.rbActivos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbActivos.Location = New System.Drawing.Point(25, 12)
        Me.rbActivos.Name = "rbActivos"
        Me.rbActivos.Size = New System.Drawing.Size(229, 24)
        Me.rbActivos.TabIndex = 0
        Me.rbActivos.TabStop = True
        Me.rbActivos.Text = "Todos los caballos ""Activos"""
        '
        'rbGrupos
        '
        Me.rbGrupos.BackColor = System.Drawing.Color.Transparent
        Me.rbGrupos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGrupos.Location = New System.Drawing.Point(25, 38)
        Me.rbGrupos.Name = "rbGrupos"
        Me.rbGrupos.Size = New System.Drawing.Size(251, 24)
        Me.rbGrupos.TabIndex = 1
        Me.rbGrupos.Text = "Todos los caballos de un grupo"
        '
        'rbSeleccionar
        '
        Me.rbSeleccionar.BackColor = System.Drawing.Color.Transparent
        Me.rbSeleccionar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSeleccionar.Location = New System.Drawing.Point(25, 86)
        Me.rbSeleccionar.Name = "rbSeleccionar"
        Me.rbSeleccionar.Size = New System.Drawing.Size(338, 24)
        Me.rbSeleccionar.TabIndex = 4
        Me.rbSeleccionar.Text = "Seleccionar manualmente"
        '
        'cbGrupos
        '
        Me.cbGrupos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrupos.Location = New System.Drawing.Point(143, 61)
        Me.cbGrupos.Name = "cbGrupos"
        Me.cbGrupos.Size = New System.Drawing.Size(210, 22)
        Me.cbGrupos.TabIndex = 2
        '
        'lblGrupo
        '
        Me.lblGrupo.BackColor = System.Drawing.Color.Transparent
        Me.lblGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.Color.Black
        Me.lblGrupo.Location = New System.Drawing.Point(11, 63)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(131, 17)
        Me.lblGrupo.TabIndex = 74
        Me.lblGrupo.Text = "_intl_L_Grupo_"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnAgregarALista)
        Me.Panel3.Controls.Add(Me.btnQuitarLista)
        Me.Panel3.Controls.Add(Me.lvCaballosSeleccionados)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.DockPadding.Bottom = 40
        Me.Panel3.DockPadding.Left = 10
        Me.Panel3.DockPadding.Right = 10
        Me.Panel3.DockPadding.Top = 10
        Me.Panel3.Location = New System.Drawing.Point(0, 73)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(492, 436)
        Me.Panel3.TabIndex = 75
        '
        'btnAgregarALista
        '
        Me.btnAgregarALista.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarALista.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAgregarALista.ColorBorde = System.Drawing.Color.Transparent
        Me.btnAgregarALista.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarALista.ColorFinal = System.Drawing.Color.Transparent
        Me.btnAgregarALista.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnAgregarALista.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnAgregarALista.ColorInicial = System.Drawing.Color.Transparent
        Me.btnAgregarALista.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnAgregarALista.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnAgregarALista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarALista.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarALista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarALista.Location = New System.Drawing.Point(50, 399)
        Me.btnAgregarALista.MargenIcono = 0
        Me.btnAgregarALista.Name = "btnAgregarALista"
        Me.btnAgregarALista.Size = New System.Drawing.Size(35, 31)
        Me.btnAgregarALista.TabIndex = 78
        Me.btnAgregarALista.Text = "+"
        '
        'btnQuitarLista
        '
        Me.btnQuitarLista.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnQuitarLista.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnQuitarLista.ColorBorde = System.Drawing.Color.Transparent
        Me.btnQuitarLista.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnQuitarLista.ColorFinal = System.Drawing.Color.Transparent
        Me.btnQuitarLista.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnQuitarLista.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnQuitarLista.ColorInicial = System.Drawing.Color.Transparent
        Me.btnQuitarLista.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnQuitarLista.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnQuitarLista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuitarLista.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnQuitarLista.Enabled = False
        Me.btnQuitarLista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarLista.Location = New System.Drawing.Point(11, 399)
        Me.btnQuitarLista.MargenIcono = 0
        Me.btnQuitarLista.Name = "btnQuitarLista"
        Me.btnQuitarLista.Size = New System.Drawing.Size(35, 31)
        Me.btnQuitarLista.TabIndex = 77
        Me.btnQuitarLista.Text = "-"
        '
        'lvCaballosSeleccionados
        '
        Me.lvCaballosSeleccionados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvCaballosSeleccionados.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5})
        Me.lvCaballosSeleccionados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCaballosSeleccionados.FullRowSelect = True
        Me.lvCaballosSeleccionados.GridLines = True
        Me.lvCaballosSeleccionados.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvCaballosSeleccionados.Location = New System.Drawing.Point(10, 151)
        Me.lvCaballosSeleccionados.Name = "lvCaballosSeleccionados"
        Me.lvCaballosSeleccionados.Size = New System.Drawing.Size(470, 243)
        Me.lvCaballosSeleccionados.SmallImageList = Me.ImageList1
        Me.lvCaballosSeleccionados.TabIndex = 0
        Me.lvCaballosSeleccionados.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Column_NombreCaballo_"
        Me.ColumnHeader5.Width = 410
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lnkSeleccionarCaballos)
        Me.Panel4.Controls.Add(Me.rbGrupos)
        Me.Panel4.Controls.Add(Me.rbActivos)
        Me.Panel4.Controls.Add(Me.rbSeleccionar)
        Me.Panel4.Controls.Add(Me.cbGrupos)
        Me.Panel4.Controls.Add(Me.lblGrupo)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(10, 10)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(470, 141)
        Me.Panel4.TabIndex = 76
        '
        'lnkSeleccionarCaballos
        '
        Me.lnkSeleccionarCaballos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSeleccionarCaballos.Location = New System.Drawing.Point(143, 111)
        Me.lnkSeleccionarCaballos.Name = "lnkSeleccionarCaballos"
        Me.lnkSeleccionarCaballos.Size = New System.Drawing.Size(239, 23)
        Me.lnkSeleccionarCaballos.TabIndex = 3
        Me.lnkSeleccionarCaballos.TabStop = True
        Me.lnkSeleccionarCaballos.Text = "_intl_SeleccionarCaballos..._"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lbltituloDesc
        '
        Me.lbltituloDesc.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltituloDesc.Location = New System.Drawing.Point(85, 6)
        Me.lbltituloDesc.Name = "lbltituloDesc"
        Me.lbltituloDesc.Size = New System.Drawing.Size(370, 16)
        Me.lbltituloDesc.TabIndex = 1
        Me.lbltituloDesc.Text = "_intl_TituloDescIngresoAsientosCompartidos_"
        '
        'lblDescripcion
        '
        Me.lblDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcion.Location = New System.Drawing.Point(85, 25)
        Me.lblDescripcion.Name = "lblDescripcion"
        Me.lblDescripcion.Size = New System.Drawing.Size(392, 39)
        Me.lblDescripcion.TabIndex = 2
        Me.lblDescripcion.Text = "_intl_DescIngresoAsientosCompartidos_"
        '
        'frmAgregarGastosCompartidos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.ClientSize = New System.Drawing.Size(492, 555)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAgregarGastosCompartidos"
        Me.Opacity = 1
        Me.Text = "_intl_Titulo_Paso1SeleccionCaballos_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
