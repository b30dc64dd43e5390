Partial Class frmIngresarTarea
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DatePickerNuevaTarea As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboPrioridad As System.Windows.Forms.ComboBox
    Friend WithEvents TBDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents CheckRealizada As System.Windows.Forms.CheckBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBBusqueda As System.Windows.Forms.TextBox
    Friend WithEvents btnQuitarSeleccionados As CommonUI.MGButton
    Friend WithEvents btnGuardar As CommonUI.MGButton
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnBuscarDer As CommonUI.MGButton
    Friend WithEvents btnBuscar As CommonUI.MGButton
    Friend WithEvents btnAgregarSeleccionados As CommonUI.MGButton
    Friend WithEvents txtTitulo As System.Windows.Forms.TextBox
    Friend WithEvents ComboHora As System.Windows.Forms.ComboBox

    'NOTA: el siguiente procedimiento es necesario para el Diseñador de Windows Forms
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIngresarTarea))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnBuscarDer = New CommonUI.MGButton
        Me.btnQuitarSeleccionados = New CommonUI.MGButton
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.txtTitulo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboHora = New System.Windows.Forms.ComboBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.CheckRealizada = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TBDescripcion = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboPrioridad = New System.Windows.Forms.ComboBox
        Me.DatePickerNuevaTarea = New System.Windows.Forms.DateTimePicker
        Me.btnGuardar = New CommonUI.MGButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSalir = New CommonUI.MGButton
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.TBBusqueda = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnBuscar = New CommonUI.MGButton
        Me.btnAgregarSeleccionados = New CommonUI.MGButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnBuscarDer)
        Me.GroupBox1.Controls.Add(Me.btnQuitarSeleccionados)
        Me.GroupBox1.Controls.Add(Me.ListView1)
        Me.GroupBox1.Controls.Add(Me.txtTitulo)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ComboHora)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.CheckRealizada)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TBDescripcion)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboPrioridad)
        Me.GroupBox1.Controls.Add(Me.DatePickerNuevaTarea)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Brown
        Me.GroupBox1.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(468, 382)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "_intl_Tasks_NuevaTarea_"
        '
        'btnBuscarDer
        '
        Me.btnBuscarDer.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscarDer.ColorBorde = System.Drawing.Color.Black
        Me.btnBuscarDer.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnBuscarDer.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnBuscarDer.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnBuscarDer.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnBuscarDer.ColorInicial = System.Drawing.Color.Peru
        Me.btnBuscarDer.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnBuscarDer.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnBuscarDer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBuscarDer.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnBuscarDer.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarDer.ForeColor = System.Drawing.Color.Black
        Me.btnBuscarDer.Location = New System.Drawing.Point(328, 345)
        Me.btnBuscarDer.Name = "btnBuscarDer"
        Me.btnBuscarDer.Size = New System.Drawing.Size(118, 26)
        Me.btnBuscarDer.TabIndex = 7
        Me.btnBuscarDer.Text = "_intl_Tasks_BuscarDer_"
        '
        'btnQuitarSeleccionados
        '
        Me.btnQuitarSeleccionados.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnQuitarSeleccionados.ColorBorde = System.Drawing.Color.Black
        Me.btnQuitarSeleccionados.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnQuitarSeleccionados.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnQuitarSeleccionados.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnQuitarSeleccionados.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnQuitarSeleccionados.ColorInicial = System.Drawing.Color.Peru
        Me.btnQuitarSeleccionados.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnQuitarSeleccionados.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnQuitarSeleccionados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuitarSeleccionados.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnQuitarSeleccionados.Enabled = False
        Me.btnQuitarSeleccionados.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarSeleccionados.ForeColor = System.Drawing.Color.Black
        Me.btnQuitarSeleccionados.Location = New System.Drawing.Point(73, 345)
        Me.btnQuitarSeleccionados.Name = "btnQuitarSeleccionados"
        Me.btnQuitarSeleccionados.Size = New System.Drawing.Size(196, 26)
        Me.btnQuitarSeleccionados.TabIndex = 6
        Me.btnQuitarSeleccionados.Text = "_intl_Tasks_QuitarSeleccionados_"
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(26, 193)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(419, 145)
        Me.ListView1.TabIndex = 20
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Columnas_Nombre_"
        Me.ColumnHeader1.Width = 255
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Columnas_RP_"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Columnas_BU_"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 90
        '
        'txtTitulo
        '
        Me.txtTitulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTitulo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitulo.ForeColor = System.Drawing.Color.Black
        Me.txtTitulo.Location = New System.Drawing.Point(97, 57)
        Me.txtTitulo.MaxLength = 100
        Me.txtTitulo.Multiline = True
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(279, 22)
        Me.txtTitulo.TabIndex = 2
        Me.txtTitulo.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(-24, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 14)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "_intl_Tasks_Nombre:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(239, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 14)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "_intl_Tasks_Hora:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboHora
        '
        Me.ComboHora.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboHora.Items.AddRange(New Object() {"--:--", "00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.ComboHora.Location = New System.Drawing.Point(307, 25)
        Me.ComboHora.Name = "ComboHora"
        Me.ComboHora.Size = New System.Drawing.Size(67, 21)
        Me.ComboHora.TabIndex = 1
        Me.ComboHora.Text = "--:--"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(401, 50)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(45, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'CheckRealizada
        '
        Me.CheckRealizada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckRealizada.ForeColor = System.Drawing.Color.Black
        Me.CheckRealizada.Location = New System.Drawing.Point(272, 163)
        Me.CheckRealizada.Name = "CheckRealizada"
        Me.CheckRealizada.Size = New System.Drawing.Size(160, 20)
        Me.CheckRealizada.TabIndex = 5
        Me.CheckRealizada.Text = "_intl_Tasks_Realizada_"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(-33, 167)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 14)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "_intl_Tasks_Prioridad:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(-29, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 14)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "_intl_Tasks_Descripción:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBDescripcion
        '
        Me.TBDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBDescripcion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBDescripcion.ForeColor = System.Drawing.Color.Black
        Me.TBDescripcion.Location = New System.Drawing.Point(97, 89)
        Me.TBDescripcion.MaxLength = 250
        Me.TBDescripcion.Multiline = True
        Me.TBDescripcion.Name = "TBDescripcion"
        Me.TBDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TBDescripcion.Size = New System.Drawing.Size(279, 63)
        Me.TBDescripcion.TabIndex = 3
        Me.TBDescripcion.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(-14, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "_intl_Tasks_Fecha:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboPrioridad
        '
        Me.ComboPrioridad.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPrioridad.ForeColor = System.Drawing.Color.Black
        Me.ComboPrioridad.Location = New System.Drawing.Point(97, 162)
        Me.ComboPrioridad.Name = "ComboPrioridad"
        Me.ComboPrioridad.Size = New System.Drawing.Size(128, 22)
        Me.ComboPrioridad.TabIndex = 4
        '
        'DatePickerNuevaTarea
        '
        Me.DatePickerNuevaTarea.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatePickerNuevaTarea.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DatePickerNuevaTarea.Location = New System.Drawing.Point(97, 25)
        Me.DatePickerNuevaTarea.Name = "DatePickerNuevaTarea"
        Me.DatePickerNuevaTarea.Size = New System.Drawing.Size(124, 21)
        Me.DatePickerNuevaTarea.TabIndex = 0
        '
        'btnGuardar
        '
        Me.btnGuardar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardar.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGuardar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGuardar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGuardar.ColorInicial = System.Drawing.Color.Peru
        Me.btnGuardar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGuardar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.ForeColor = System.Drawing.Color.Black
        Me.btnGuardar.Location = New System.Drawing.Point(73, 394)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(151, 38)
        Me.btnGuardar.TabIndex = 0
        Me.btnGuardar.Text = "_intl_Tasks_GuardarCambios_"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(257, 394)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(151, 38)
        Me.btnSalir.TabIndex = 1
        Me.btnSalir.Text = "_intl_Tasks_VOLVER_"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(484, 55)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(201, 242)
        Me.CheckedListBox1.TabIndex = 15
        '
        'TBBusqueda
        '
        Me.TBBusqueda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBBusqueda.Location = New System.Drawing.Point(484, 30)
        Me.TBBusqueda.MaxLength = 30
        Me.TBBusqueda.Name = "TBBusqueda"
        Me.TBBusqueda.Size = New System.Drawing.Size(131, 21)
        Me.TBBusqueda.TabIndex = 3
        Me.TBBusqueda.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(484, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(202, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "_intl_Tasks_BusquedaPorNombre :_"
        '
        'btnBuscar
        '
        Me.btnBuscar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBuscar.ColorBorde = System.Drawing.Color.Black
        Me.btnBuscar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnBuscar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnBuscar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnBuscar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnBuscar.ColorInicial = System.Drawing.Color.Peru
        Me.btnBuscar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnBuscar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnBuscar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBuscar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.ForeColor = System.Drawing.Color.Black
        Me.btnBuscar.Location = New System.Drawing.Point(617, 30)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(67, 21)
        Me.btnBuscar.TabIndex = 4
        Me.btnBuscar.Text = "_intl_Tasks_Buscar_"
        '
        'btnAgregarSeleccionados
        '
        Me.btnAgregarSeleccionados.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarSeleccionados.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarSeleccionados.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarSeleccionados.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarSeleccionados.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarSeleccionados.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarSeleccionados.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarSeleccionados.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarSeleccionados.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarSeleccionados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarSeleccionados.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarSeleccionados.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarSeleccionados.ForeColor = System.Drawing.Color.Black
        Me.btnAgregarSeleccionados.Location = New System.Drawing.Point(496, 319)
        Me.btnAgregarSeleccionados.Name = "btnAgregarSeleccionados"
        Me.btnAgregarSeleccionados.Size = New System.Drawing.Size(182, 31)
        Me.btnAgregarSeleccionados.TabIndex = 2
        Me.btnAgregarSeleccionados.Text = "_intl_Tasks_AgregarSeleccionados_"
        '
        'frmIngresarTarea
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(694, 446)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TBBusqueda)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.btnAgregarSeleccionados)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmIngresarTarea"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_Tasks_TituloNuevaTarea_"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
