Partial Class frmIngresarServicio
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnIngresarServicio As CommonUI.MGButton
    Friend WithEvents cbTipoServicio As System.Windows.Forms.ComboBox
    Friend WithEvents tbObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents lblYegua As System.Windows.Forms.Label
    Friend WithEvents lblPadrillo As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
    Friend WithEvents checkCosto As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblProducto As System.Windows.Forms.Label
    Friend WithEvents MgSeparador5 As CommonUI.MGSeparador
    Friend WithEvents dtpFechaConfirmacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSeleccionarYegua As CommonUI.MGButton
    Friend WithEvents btnSeleccionarPadrillo As CommonUI.MGButton
    Friend WithEvents btnSeleccionarProducto As CommonUI.MGButton
    Friend WithEvents lblFechaEstimada As System.Windows.Forms.Label
    Friend WithEvents linkAgregarPadre As System.Windows.Forms.LinkLabel
    Friend WithEvents linkAgregarMadre As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckConfirmacion As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtpFechaServicioINI As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFechaServicioFIN As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlConfirmacion As System.Windows.Forms.Panel
    Friend WithEvents pbHembra As System.Windows.Forms.PictureBox
    Friend WithEvents pbMacho As System.Windows.Forms.PictureBox
    Friend WithEvents lnkQuitarProducto As System.Windows.Forms.LinkLabel
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIngresarServicio))
        Me.btnIngresarServicio = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.dtpFechaServicioINI = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbTipoServicio = New System.Windows.Forms.ComboBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.tbObservaciones = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Label4 = New System.Windows.Forms.Label
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.pbHembra = New System.Windows.Forms.PictureBox
        Me.pbMacho = New System.Windows.Forms.PictureBox
        Me.lblYegua = New System.Windows.Forms.Label
        Me.lblPadrillo = New System.Windows.Forms.Label
        Me.btnSeleccionarYegua = New CommonUI.MGButton
        Me.btnSeleccionarPadrillo = New CommonUI.MGButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.MgSeparador3 = New CommonUI.MGSeparador
        Me.checkCosto = New System.Windows.Forms.CheckBox
        Me.dtpFechaConfirmacion = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckConfirmacion = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblFechaEstimada = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblProducto = New System.Windows.Forms.Label
        Me.btnSeleccionarProducto = New CommonUI.MGButton
        Me.MgSeparador5 = New CommonUI.MGSeparador
        Me.linkAgregarPadre = New System.Windows.Forms.LinkLabel
        Me.linkAgregarMadre = New System.Windows.Forms.LinkLabel
        Me.dtpFechaServicioFIN = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.pnlConfirmacion = New System.Windows.Forms.Panel
        Me.lnkQuitarProducto = New System.Windows.Forms.LinkLabel
        Me.pnlConfirmacion.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnIngresarServicio
        '
        Me.btnIngresarServicio.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnIngresarServicio.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnIngresarServicio.ColorBorde = System.Drawing.Color.Black
        Me.btnIngresarServicio.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnIngresarServicio.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnIngresarServicio.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnIngresarServicio.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnIngresarServicio.ColorInicial = System.Drawing.Color.Peru
        Me.btnIngresarServicio.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnIngresarServicio.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnIngresarServicio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIngresarServicio.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnIngresarServicio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIngresarServicio.Location = New System.Drawing.Point(415, 389)
        Me.btnIngresarServicio.Name = "btnIngresarServicio"
        Me.btnIngresarServicio.Size = New System.Drawing.Size(129, 36)
        Me.btnIngresarServicio.TabIndex = 13
        Me.btnIngresarServicio.Text = "_intl_SERV_IngresarSERVICIO_"
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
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
        Me.btnSalir.Location = New System.Drawing.Point(548, 389)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(129, 36)
        Me.btnSalir.TabIndex = 14
        Me.btnSalir.Text = "_intl_SERV_VOLVER_"
        '
        'dtpFechaServicioINI
        '
        Me.dtpFechaServicioINI.CustomFormat = ""
        Me.dtpFechaServicioINI.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaServicioINI.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaServicioINI.Location = New System.Drawing.Point(63, 195)
        Me.dtpFechaServicioINI.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.dtpFechaServicioINI.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaServicioINI.Name = "dtpFechaServicioINI"
        Me.dtpFechaServicioINI.Size = New System.Drawing.Size(119, 21)
        Me.dtpFechaServicioINI.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(63, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(197, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "_intl_SERV_TipoDeServicio:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoServicio
        '
        Me.cbTipoServicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoServicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoServicio.Location = New System.Drawing.Point(63, 153)
        Me.cbTipoServicio.Name = "cbTipoServicio"
        Me.cbTipoServicio.Size = New System.Drawing.Size(213, 21)
        Me.cbTipoServicio.TabIndex = 6
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(13, 369)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'tbObservaciones
        '
        Me.tbObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbObservaciones.Location = New System.Drawing.Point(412, 153)
        Me.tbObservaciones.MaxLength = 250
        Me.tbObservaciones.Multiline = True
        Me.tbObservaciones.Name = "tbObservaciones"
        Me.tbObservaciones.Size = New System.Drawing.Size(261, 90)
        Me.tbObservaciones.TabIndex = 9
        Me.tbObservaciones.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(412, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(229, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "_intl_SERV_Observaciones:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(63, 181)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 11)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "_intl_SERV_FechaServicioIni:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(167, 15)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(528, 9)
        Me.MgSeparador1.TabIndex = 25
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(178, 17)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "_intl_SERV_DatosServicio_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(197, 117)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(498, 9)
        Me.MgSeparador2.TabIndex = 27
        '
        'pbHembra
        '
        Me.pbHembra.BackColor = System.Drawing.Color.Transparent
        Me.pbHembra.Image = CType(resources.GetObject("pbHembra.Image"), System.Drawing.Image)
        Me.pbHembra.Location = New System.Drawing.Point(351, 24)
        Me.pbHembra.Name = "pbHembra"
        Me.pbHembra.Size = New System.Drawing.Size(40, 40)
        Me.pbHembra.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbHembra.TabIndex = 30
        Me.pbHembra.TabStop = False
        '
        'pbMacho
        '
        Me.pbMacho.BackColor = System.Drawing.Color.Transparent
        Me.pbMacho.Image = CType(resources.GetObject("pbMacho.Image"), System.Drawing.Image)
        Me.pbMacho.Location = New System.Drawing.Point(19, 24)
        Me.pbMacho.Name = "pbMacho"
        Me.pbMacho.Size = New System.Drawing.Size(40, 40)
        Me.pbMacho.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbMacho.TabIndex = 31
        Me.pbMacho.TabStop = False
        '
        'lblYegua
        '
        Me.lblYegua.BackColor = System.Drawing.Color.Moccasin
        Me.lblYegua.Location = New System.Drawing.Point(408, 33)
        Me.lblYegua.Name = "lblYegua"
        Me.lblYegua.Size = New System.Drawing.Size(262, 23)
        Me.lblYegua.TabIndex = 32
        Me.lblYegua.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPadrillo
        '
        Me.lblPadrillo.BackColor = System.Drawing.Color.Moccasin
        Me.lblPadrillo.Location = New System.Drawing.Point(63, 33)
        Me.lblPadrillo.Name = "lblPadrillo"
        Me.lblPadrillo.Size = New System.Drawing.Size(262, 23)
        Me.lblPadrillo.TabIndex = 33
        Me.lblPadrillo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSeleccionarYegua
        '
        Me.btnSeleccionarYegua.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSeleccionarYegua.ColorBorde = System.Drawing.Color.Black
        Me.btnSeleccionarYegua.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSeleccionarYegua.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSeleccionarYegua.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSeleccionarYegua.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarYegua.ColorInicial = System.Drawing.Color.Peru
        Me.btnSeleccionarYegua.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSeleccionarYegua.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarYegua.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleccionarYegua.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSeleccionarYegua.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarYegua.Location = New System.Drawing.Point(408, 63)
        Me.btnSeleccionarYegua.Name = "btnSeleccionarYegua"
        Me.btnSeleccionarYegua.Size = New System.Drawing.Size(262, 32)
        Me.btnSeleccionarYegua.TabIndex = 4
        Me.btnSeleccionarYegua.Text = "_intl_SERV_SeleccioneLaYegua_"
        '
        'btnSeleccionarPadrillo
        '
        Me.btnSeleccionarPadrillo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSeleccionarPadrillo.ColorBorde = System.Drawing.Color.Black
        Me.btnSeleccionarPadrillo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSeleccionarPadrillo.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSeleccionarPadrillo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSeleccionarPadrillo.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarPadrillo.ColorInicial = System.Drawing.Color.Peru
        Me.btnSeleccionarPadrillo.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSeleccionarPadrillo.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarPadrillo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleccionarPadrillo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSeleccionarPadrillo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarPadrillo.Location = New System.Drawing.Point(63, 63)
        Me.btnSeleccionarPadrillo.Name = "btnSeleccionarPadrillo"
        Me.btnSeleccionarPadrillo.Size = New System.Drawing.Size(262, 32)
        Me.btnSeleccionarPadrillo.TabIndex = 2
        Me.btnSeleccionarPadrillo.Text = "_intl_SERV_SeleccioneElPadrillo_"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(184, 17)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "_intl_SERV_Reproductores_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(25, 252)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(207, 17)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "_intl_SERV_DatosSeguimiento_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador3
        '
        Me.MgSeparador3.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador3.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador3.Location = New System.Drawing.Point(215, 258)
        Me.MgSeparador3.Name = "MgSeparador3"
        Me.MgSeparador3.Size = New System.Drawing.Size(481, 9)
        Me.MgSeparador3.TabIndex = 38
        '
        'checkCosto
        '
        Me.checkCosto.BackColor = System.Drawing.Color.Transparent
        Me.checkCosto.Location = New System.Drawing.Point(63, 220)
        Me.checkCosto.Name = "checkCosto"
        Me.checkCosto.Size = New System.Drawing.Size(297, 24)
        Me.checkCosto.TabIndex = 10
        Me.checkCosto.Text = "_intl_SERV_GastoOIngresoAsociado?_"
        Me.checkCosto.Visible = False
        '
        'dtpFechaConfirmacion
        '
        Me.dtpFechaConfirmacion.CustomFormat = ""
        Me.dtpFechaConfirmacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaConfirmacion.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaConfirmacion.Location = New System.Drawing.Point(9, 27)
        Me.dtpFechaConfirmacion.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.dtpFechaConfirmacion.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaConfirmacion.Name = "dtpFechaConfirmacion"
        Me.dtpFechaConfirmacion.Size = New System.Drawing.Size(119, 21)
        Me.dtpFechaConfirmacion.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(156, 16)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "_intl_SERV_FechaConfirmacion:_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckConfirmacion
        '
        Me.CheckConfirmacion.BackColor = System.Drawing.Color.Transparent
        Me.CheckConfirmacion.Location = New System.Drawing.Point(63, 301)
        Me.CheckConfirmacion.Name = "CheckConfirmacion"
        Me.CheckConfirmacion.Size = New System.Drawing.Size(163, 20)
        Me.CheckConfirmacion.TabIndex = 11
        Me.CheckConfirmacion.Text = "_intl_SERV_PreñezConfirmada?_"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(203, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(222, 16)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "_intl_SERV_FechaProbableParto:_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFechaEstimada
        '
        Me.lblFechaEstimada.BackColor = System.Drawing.Color.Transparent
        Me.lblFechaEstimada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaEstimada.Location = New System.Drawing.Point(203, 27)
        Me.lblFechaEstimada.Name = "lblFechaEstimada"
        Me.lblFechaEstimada.Size = New System.Drawing.Size(126, 16)
        Me.lblFechaEstimada.TabIndex = 49
        Me.lblFechaEstimada.Text = "<<Fecha>>"
        Me.lblFechaEstimada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(28, 336)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(212, 16)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "_intl_SERV_ProductoRelacionado:_"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProducto
        '
        Me.lblProducto.BackColor = System.Drawing.Color.Moccasin
        Me.lblProducto.Location = New System.Drawing.Point(240, 333)
        Me.lblProducto.Name = "lblProducto"
        Me.lblProducto.Size = New System.Drawing.Size(262, 23)
        Me.lblProducto.TabIndex = 51
        Me.lblProducto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSeleccionarProducto
        '
        Me.btnSeleccionarProducto.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSeleccionarProducto.ColorBorde = System.Drawing.Color.Black
        Me.btnSeleccionarProducto.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSeleccionarProducto.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSeleccionarProducto.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSeleccionarProducto.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarProducto.ColorInicial = System.Drawing.Color.Peru
        Me.btnSeleccionarProducto.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSeleccionarProducto.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSeleccionarProducto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleccionarProducto.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSeleccionarProducto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarProducto.Location = New System.Drawing.Point(511, 328)
        Me.btnSeleccionarProducto.Name = "btnSeleccionarProducto"
        Me.btnSeleccionarProducto.Size = New System.Drawing.Size(159, 32)
        Me.btnSeleccionarProducto.TabIndex = 12
        Me.btnSeleccionarProducto.Text = "_intl_SERV_SeleccionarProducto_"
        '
        'MgSeparador5
        '
        Me.MgSeparador5.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador5.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.MgSeparador5.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador5.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador5.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador5.Location = New System.Drawing.Point(79, 370)
        Me.MgSeparador5.Name = "MgSeparador5"
        Me.MgSeparador5.Size = New System.Drawing.Size(617, 9)
        Me.MgSeparador5.TabIndex = 53
        '
        'linkAgregarPadre
        '
        Me.linkAgregarPadre.BackColor = System.Drawing.Color.Transparent
        Me.linkAgregarPadre.Location = New System.Drawing.Point(181, 97)
        Me.linkAgregarPadre.Name = "linkAgregarPadre"
        Me.linkAgregarPadre.Size = New System.Drawing.Size(153, 12)
        Me.linkAgregarPadre.TabIndex = 3
        Me.linkAgregarPadre.TabStop = True
        Me.linkAgregarPadre.Text = "_intl_oIngresarNuevo..._"
        Me.linkAgregarPadre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'linkAgregarMadre
        '
        Me.linkAgregarMadre.BackColor = System.Drawing.Color.Transparent
        Me.linkAgregarMadre.Location = New System.Drawing.Point(509, 97)
        Me.linkAgregarMadre.Name = "linkAgregarMadre"
        Me.linkAgregarMadre.Size = New System.Drawing.Size(161, 12)
        Me.linkAgregarMadre.TabIndex = 5
        Me.linkAgregarMadre.TabStop = True
        Me.linkAgregarMadre.Text = "_intl_oIngresarNueva..._"
        Me.linkAgregarMadre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFechaServicioFIN
        '
        Me.dtpFechaServicioFIN.CustomFormat = ""
        Me.dtpFechaServicioFIN.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaServicioFIN.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaServicioFIN.Location = New System.Drawing.Point(228, 195)
        Me.dtpFechaServicioFIN.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.dtpFechaServicioFIN.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaServicioFIN.Name = "dtpFechaServicioFIN"
        Me.dtpFechaServicioFIN.Size = New System.Drawing.Size(119, 21)
        Me.dtpFechaServicioFIN.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(228, 181)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(174, 11)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "_intl_SERV_FechaServicioFin:_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlConfirmacion
        '
        Me.pnlConfirmacion.BackColor = System.Drawing.Color.Transparent
        Me.pnlConfirmacion.Controls.Add(Me.dtpFechaConfirmacion)
        Me.pnlConfirmacion.Controls.Add(Me.Label8)
        Me.pnlConfirmacion.Controls.Add(Me.Label9)
        Me.pnlConfirmacion.Controls.Add(Me.lblFechaEstimada)
        Me.pnlConfirmacion.Enabled = False
        Me.pnlConfirmacion.Location = New System.Drawing.Point(250, 271)
        Me.pnlConfirmacion.Name = "pnlConfirmacion"
        Me.pnlConfirmacion.Size = New System.Drawing.Size(437, 54)
        Me.pnlConfirmacion.TabIndex = 61
        '
        'lnkQuitarProducto
        '
        Me.lnkQuitarProducto.BackColor = System.Drawing.Color.Transparent
        Me.lnkQuitarProducto.Location = New System.Drawing.Point(350, 357)
        Me.lnkQuitarProducto.Name = "lnkQuitarProducto"
        Me.lnkQuitarProducto.Size = New System.Drawing.Size(153, 12)
        Me.lnkQuitarProducto.TabIndex = 62
        Me.lnkQuitarProducto.TabStop = True
        Me.lnkQuitarProducto.Text = "_intl_Quitar_"
        Me.lnkQuitarProducto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmIngresarServicio
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(693, 431)
        Me.Controls.Add(Me.lnkQuitarProducto)
        Me.Controls.Add(Me.pnlConfirmacion)
        Me.Controls.Add(Me.dtpFechaServicioFIN)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.linkAgregarMadre)
        Me.Controls.Add(Me.linkAgregarPadre)
        Me.Controls.Add(Me.MgSeparador5)
        Me.Controls.Add(Me.btnSeleccionarProducto)
        Me.Controls.Add(Me.lblProducto)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CheckConfirmacion)
        Me.Controls.Add(Me.checkCosto)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MgSeparador3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnSeleccionarPadrillo)
        Me.Controls.Add(Me.btnSeleccionarYegua)
        Me.Controls.Add(Me.lblPadrillo)
        Me.Controls.Add(Me.lblYegua)
        Me.Controls.Add(Me.pbMacho)
        Me.Controls.Add(Me.pbHembra)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbObservaciones)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.dtpFechaServicioINI)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbTipoServicio)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnIngresarServicio)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmIngresarServicio"
        Me.Opacity = 1
        Me.Text = "_intl_SERV_Titulo_IngresoNuevoServicio_"
        Me.pnlConfirmacion.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
