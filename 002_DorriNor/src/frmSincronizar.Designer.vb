Partial Public Class frmSincronizar
    Inherits CommonUI.VentanaBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbGrupos As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rbActivos As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrupos As System.Windows.Forms.RadioButton
    Friend WithEvents rbSeleccionar As System.Windows.Forms.RadioButton
    Friend WithEvents lvCaballosSeleccionados As System.Windows.Forms.ListView
    Friend WithEvents lnkSeleccionarCaballos As System.Windows.Forms.LinkLabel
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents btnSiguiente As CommonUI.MGButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblMensaje As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSiguiente = New CommonUI.MGButton()
        Me.btnSalir = New CommonUI.MGButton()
        Me.rbActivos = New System.Windows.Forms.RadioButton()
        Me.rbGrupos = New System.Windows.Forms.RadioButton()
        Me.rbSeleccionar = New System.Windows.Forms.RadioButton()
        Me.cbGrupos = New System.Windows.Forms.ComboBox()
        Me.lblGrupo = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lvCaballosSeleccionados = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lnkSeleccionarCaballos = New System.Windows.Forms.LinkLabel()
        Me.lblMensaje = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 41)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(473, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Seleccionar grupo de caballos a sincronizar"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.lblMensaje)
        Me.Panel2.Controls.Add(Me.btnSiguiente)
        Me.Panel2.Controls.Add(Me.btnSalir)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 459)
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
        Me.btnSiguiente.Location = New System.Drawing.Point(275, 7)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(102, 33)
        Me.btnSiguiente.TabIndex = 7
        Me.btnSiguiente.Text = "_intl_Sincronizar_"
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
        Me.btnSalir.TabIndex = 6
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
        Me.rbActivos.TabIndex = 2
        Me.rbActivos.TabStop = True
        Me.rbActivos.Text = "Todos los caballos ""Activos"""
        '
        'rbGrupos
        '
        Me.rbGrupos.BackColor = System.Drawing.Color.Transparent
        Me.rbGrupos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGrupos.Location = New System.Drawing.Point(25, 54)
        Me.rbGrupos.Name = "rbGrupos"
        Me.rbGrupos.Size = New System.Drawing.Size(251, 24)
        Me.rbGrupos.TabIndex = 3
        Me.rbGrupos.Text = "Todos los caballos de un grupo"
        '
        'rbSeleccionar
        '
        Me.rbSeleccionar.BackColor = System.Drawing.Color.Transparent
        Me.rbSeleccionar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSeleccionar.Location = New System.Drawing.Point(25, 125)
        Me.rbSeleccionar.Name = "rbSeleccionar"
        Me.rbSeleccionar.Size = New System.Drawing.Size(171, 24)
        Me.rbSeleccionar.TabIndex = 4
        Me.rbSeleccionar.Text = "Seleccionar caballos"
        '
        'cbGrupos
        '
        Me.cbGrupos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrupos.Location = New System.Drawing.Point(143, 85)
        Me.cbGrupos.Name = "cbGrupos"
        Me.cbGrupos.Size = New System.Drawing.Size(210, 22)
        Me.cbGrupos.TabIndex = 73
        '
        'lblGrupo
        '
        Me.lblGrupo.BackColor = System.Drawing.Color.Transparent
        Me.lblGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.Color.Black
        Me.lblGrupo.Location = New System.Drawing.Point(11, 87)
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
        Me.Panel3.Controls.Add(Me.lvCaballosSeleccionados)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.DockPadding.All = 10
        Me.Panel3.Location = New System.Drawing.Point(0, 41)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(492, 418)
        Me.Panel3.TabIndex = 75
        '
        'lvCaballosSeleccionados
        '
        Me.lvCaballosSeleccionados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvCaballosSeleccionados.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader4})
        Me.lvCaballosSeleccionados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCaballosSeleccionados.FullRowSelect = True
        Me.lvCaballosSeleccionados.GridLines = True
        Me.lvCaballosSeleccionados.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvCaballosSeleccionados.Location = New System.Drawing.Point(10, 197)
        Me.lvCaballosSeleccionados.MultiSelect = False
        Me.lvCaballosSeleccionados.Name = "lvCaballosSeleccionados"
        Me.lvCaballosSeleccionados.Size = New System.Drawing.Size(470, 209)
        Me.lvCaballosSeleccionados.SmallImageList = Me.ImageList1
        Me.lvCaballosSeleccionados.TabIndex = 75
        Me.lvCaballosSeleccionados.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Column_NombreCaballo_"
        Me.ColumnHeader5.Width = 265
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Column_Monto_"
        Me.ColumnHeader4.Width = 81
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
        Me.Panel4.Size = New System.Drawing.Size(470, 187)
        Me.Panel4.TabIndex = 76
        '
        'lnkSeleccionarCaballos
        '
        Me.lnkSeleccionarCaballos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSeleccionarCaballos.Location = New System.Drawing.Point(57, 150)
        Me.lnkSeleccionarCaballos.Name = "lnkSeleccionarCaballos"
        Me.lnkSeleccionarCaballos.Size = New System.Drawing.Size(239, 23)
        Me.lnkSeleccionarCaballos.TabIndex = 75
        Me.lnkSeleccionarCaballos.TabStop = True
        Me.lnkSeleccionarCaballos.Text = "_intl_SeleccionarCaballos..._"
        '
        'lblMensaje
        '
        Me.lblMensaje.Location = New System.Drawing.Point(9, 12)
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Size = New System.Drawing.Size(250, 23)
        Me.lblMensaje.TabIndex = 8
        '
        'frmSincronizar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.ClientSize = New System.Drawing.Size(492, 505)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmSincronizar"
        Me.Opacity = 1
        Me.Text = "_intl_Titulo_SincronizarACRIOWeb_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
