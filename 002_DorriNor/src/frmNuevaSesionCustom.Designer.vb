Partial Class frmNuevaSesionCustom
	Inherits VentanaBaseTraining

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	Friend WithEvents btnGuardarSesion As CommonUI.MGButton
	Friend WithEvents MgSeparador3 As CommonUI.MGSeparador
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
	Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
	Friend WithEvents btnSalir As CommonUI.MGButton
	Friend WithEvents lblEntrenador As System.Windows.Forms.Label
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents lblTipoDePrueba As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents lblNombre As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents Panel3 As System.Windows.Forms.Panel
	Friend WithEvents Panel4 As System.Windows.Forms.Panel
	Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
	Friend WithEvents Panel5 As System.Windows.Forms.Panel
	Friend WithEvents tvEjercicios As System.Windows.Forms.TreeView
	Friend WithEvents lblNombreDefinicion As System.Windows.Forms.Label
	Friend WithEvents pnlNodos As System.Windows.Forms.Panel
	Friend WithEvents Panel6 As System.Windows.Forms.Panel
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtEntrenador As System.Windows.Forms.TextBox
	Friend WithEvents txtObservacionGeneral As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents dtpFechaSesion As System.Windows.Forms.DateTimePicker
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.btnSalir = New CommonUI.MGButton
		Me.dtpFechaSesion = New System.Windows.Forms.DateTimePicker
		Me.btnGuardarSesion = New CommonUI.MGButton
		Me.MgSeparador3 = New CommonUI.MGSeparador
		Me.Label1 = New System.Windows.Forms.Label
		Me.MgSeparador2 = New CommonUI.MGSeparador
		Me.MgSeparador1 = New CommonUI.MGSeparador
		Me.lblEntrenador = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.lblTipoDePrueba = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.lblNombre = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.Panel3 = New System.Windows.Forms.Panel
		Me.Panel4 = New System.Windows.Forms.Panel
		Me.tvEjercicios = New System.Windows.Forms.TreeView
		Me.lblNombreDefinicion = New System.Windows.Forms.Label
		Me.Splitter1 = New System.Windows.Forms.Splitter
		Me.Panel5 = New System.Windows.Forms.Panel
		Me.pnlNodos = New System.Windows.Forms.Panel
		Me.Panel6 = New System.Windows.Forms.Panel
		Me.txtObservacionGeneral = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtEntrenador = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me.Panel4.SuspendLayout()
		Me.Panel5.SuspendLayout()
		Me.Panel6.SuspendLayout()
		Me.SuspendLayout()
		'
		'btnSalir
		'
		Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
		Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnSalir.ColorBorde = System.Drawing.Color.Black
		Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Black
		Me.btnSalir.ColorFinal = System.Drawing.Color.AliceBlue
		Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.Wheat
		Me.btnSalir.ColorFinalOver = System.Drawing.Color.Navy
		Me.btnSalir.ColorInicial = System.Drawing.Color.SteelBlue
		Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
		Me.btnSalir.ColorInicialOver = System.Drawing.Color.Navy
		Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
		Me.btnSalir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnSalir.Location = New System.Drawing.Point(667, 13)
		Me.btnSalir.Name = "btnSalir"
		Me.btnSalir.Size = New System.Drawing.Size(100, 35)
		Me.btnSalir.TabIndex = 0
		Me.btnSalir.Text = "_intl_Salir_"
		'
		'dtpFechaSesion
		'
		Me.dtpFechaSesion.Location = New System.Drawing.Point(331, 6)
		Me.dtpFechaSesion.Name = "dtpFechaSesion"
		Me.dtpFechaSesion.Size = New System.Drawing.Size(262, 21)
		Me.dtpFechaSesion.TabIndex = 84
		'
		'btnGuardarSesion
		'
		Me.btnGuardarSesion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
		Me.btnGuardarSesion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnGuardarSesion.ColorBorde = System.Drawing.Color.Black
		Me.btnGuardarSesion.ColorBordeFocus = System.Drawing.Color.Black
		Me.btnGuardarSesion.ColorFinal = System.Drawing.Color.AliceBlue
		Me.btnGuardarSesion.ColorFinalDisabled = System.Drawing.Color.Wheat
		Me.btnGuardarSesion.ColorFinalOver = System.Drawing.Color.Navy
		Me.btnGuardarSesion.ColorInicial = System.Drawing.Color.SteelBlue
		Me.btnGuardarSesion.ColorInicialDisabled = System.Drawing.Color.SeaShell
		Me.btnGuardarSesion.ColorInicialOver = System.Drawing.Color.Navy
		Me.btnGuardarSesion.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnGuardarSesion.DialogResult = System.Windows.Forms.DialogResult.None
		Me.btnGuardarSesion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnGuardarSesion.Location = New System.Drawing.Point(492, 13)
		Me.btnGuardarSesion.Name = "btnGuardarSesion"
		Me.btnGuardarSesion.Size = New System.Drawing.Size(163, 35)
		Me.btnGuardarSesion.TabIndex = 52
		Me.btnGuardarSesion.Text = "_intl_CE_GuardarDatosSesion_"
		'
		'MgSeparador3
		'
		Me.MgSeparador3.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
		Me.MgSeparador3.BackColor = System.Drawing.Color.Transparent
		Me.MgSeparador3.ColorDeshabilitado = System.Drawing.Color.Gainsboro
		Me.MgSeparador3.ColorSeparador = System.Drawing.Color.MidnightBlue
		Me.MgSeparador3.Dock = System.Windows.Forms.DockStyle.Top
		Me.MgSeparador3.Location = New System.Drawing.Point(0, 0)
		Me.MgSeparador3.Name = "MgSeparador3"
		Me.MgSeparador3.Size = New System.Drawing.Size(775, 8)
		Me.MgSeparador3.TabIndex = 51
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(-42, 7)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(364, 19)
		Me.Label1.TabIndex = 50
		Me.Label1.Text = "_intl_CE_DatosDeSesionDeEntrenamientoDel_"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'MgSeparador2
		'
		Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
		Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
		Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
		Me.MgSeparador2.ColorSeparador = System.Drawing.Color.MidnightBlue
		Me.MgSeparador2.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.MgSeparador2.Location = New System.Drawing.Point(0, 68)
		Me.MgSeparador2.Name = "MgSeparador2"
		Me.MgSeparador2.Size = New System.Drawing.Size(775, 8)
		Me.MgSeparador2.TabIndex = 49
		'
		'MgSeparador1
		'
		Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
		Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
		Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
		Me.MgSeparador1.ColorSeparador = System.Drawing.Color.MidnightBlue
		Me.MgSeparador1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.MgSeparador1.Location = New System.Drawing.Point(0, 108)
		Me.MgSeparador1.Name = "MgSeparador1"
		Me.MgSeparador1.Size = New System.Drawing.Size(775, 8)
		Me.MgSeparador1.TabIndex = 48
		'
		'lblEntrenador
		'
		Me.lblEntrenador.BackColor = System.Drawing.Color.Transparent
		Me.lblEntrenador.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEntrenador.ForeColor = System.Drawing.Color.DarkRed
		Me.lblEntrenador.Location = New System.Drawing.Point(273, 44)
		Me.lblEntrenador.Name = "lblEntrenador"
		Me.lblEntrenador.Size = New System.Drawing.Size(353, 13)
		Me.lblEntrenador.TabIndex = 128
		Me.lblEntrenador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label29
		'
		Me.Label29.BackColor = System.Drawing.Color.Transparent
		Me.Label29.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.Location = New System.Drawing.Point(92, 44)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(168, 13)
		Me.Label29.TabIndex = 127
		Me.Label29.Text = "_intl_CE_Entrenador:_"
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTipoDePrueba
		'
		Me.lblTipoDePrueba.BackColor = System.Drawing.Color.Transparent
		Me.lblTipoDePrueba.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTipoDePrueba.ForeColor = System.Drawing.Color.DarkRed
		Me.lblTipoDePrueba.Location = New System.Drawing.Point(273, 27)
		Me.lblTipoDePrueba.Name = "lblTipoDePrueba"
		Me.lblTipoDePrueba.Size = New System.Drawing.Size(353, 13)
		Me.lblTipoDePrueba.TabIndex = 126
		Me.lblTipoDePrueba.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.Color.Transparent
		Me.Label21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.Location = New System.Drawing.Point(111, 27)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(149, 13)
		Me.Label21.TabIndex = 125
		Me.Label21.Text = "_intl_CE_Prueba:_"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblNombre
		'
		Me.lblNombre.BackColor = System.Drawing.Color.Transparent
		Me.lblNombre.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNombre.ForeColor = System.Drawing.Color.DarkRed
		Me.lblNombre.Location = New System.Drawing.Point(273, 7)
		Me.lblNombre.Name = "lblNombre"
		Me.lblNombre.Size = New System.Drawing.Size(353, 16)
		Me.lblNombre.TabIndex = 124
		Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.Color.Transparent
		Me.Label19.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.Location = New System.Drawing.Point(111, 7)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(149, 16)
		Me.Label19.TabIndex = 123
		Me.Label19.Text = "_intl_CE_Nombre_"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.Transparent
		Me.Panel1.Controls.Add(Me.btnSalir)
		Me.Panel1.Controls.Add(Me.MgSeparador3)
		Me.Panel1.Controls.Add(Me.btnGuardarSesion)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel1.Location = New System.Drawing.Point(0, 502)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(775, 53)
		Me.Panel1.TabIndex = 129
		'
		'Panel2
		'
		Me.Panel2.BackColor = System.Drawing.Color.Transparent
		Me.Panel2.Controls.Add(Me.MgSeparador2)
		Me.Panel2.Controls.Add(Me.Panel3)
		Me.Panel2.Controls.Add(Me.MgSeparador1)
		Me.Panel2.Controls.Add(Me.Label29)
		Me.Panel2.Controls.Add(Me.lblTipoDePrueba)
		Me.Panel2.Controls.Add(Me.Label21)
		Me.Panel2.Controls.Add(Me.lblNombre)
		Me.Panel2.Controls.Add(Me.Label19)
		Me.Panel2.Controls.Add(Me.lblEntrenador)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel2.Location = New System.Drawing.Point(0, 0)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(775, 116)
		Me.Panel2.TabIndex = 130
		'
		'Panel3
		'
		Me.Panel3.Controls.Add(Me.dtpFechaSesion)
		Me.Panel3.Controls.Add(Me.Label1)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel3.Location = New System.Drawing.Point(0, 76)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(775, 32)
		Me.Panel3.TabIndex = 50
		'
		'Panel4
		'
		Me.Panel4.BackColor = System.Drawing.Color.Transparent
		Me.Panel4.Controls.Add(Me.tvEjercicios)
		Me.Panel4.Controls.Add(Me.lblNombreDefinicion)
		Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
		Me.Panel4.DockPadding.Bottom = 5
		Me.Panel4.DockPadding.Left = 5
		Me.Panel4.DockPadding.Right = 5
		Me.Panel4.DockPadding.Top = 5
		Me.Panel4.Location = New System.Drawing.Point(0, 116)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(200, 386)
		Me.Panel4.TabIndex = 131
		'
		'tvEjercicios
		'
		Me.tvEjercicios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tvEjercicios.Dock = System.Windows.Forms.DockStyle.Fill
		Me.tvEjercicios.FullRowSelect = True
		Me.tvEjercicios.HideSelection = False
		Me.tvEjercicios.ImageList = Me.ImageList1
		Me.tvEjercicios.Location = New System.Drawing.Point(5, 24)
		Me.tvEjercicios.Name = "tvEjercicios"
		Me.tvEjercicios.Size = New System.Drawing.Size(190, 357)
		Me.tvEjercicios.TabIndex = 0
		'
		'lblNombreDefinicion
		'
		Me.lblNombreDefinicion.Dock = System.Windows.Forms.DockStyle.Top
		Me.lblNombreDefinicion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNombreDefinicion.ForeColor = System.Drawing.Color.Brown
		Me.lblNombreDefinicion.Location = New System.Drawing.Point(5, 5)
		Me.lblNombreDefinicion.Name = "lblNombreDefinicion"
		Me.lblNombreDefinicion.Size = New System.Drawing.Size(190, 19)
		Me.lblNombreDefinicion.TabIndex = 1
		Me.lblNombreDefinicion.Text = "<Nombre Definicion>"
		'
		'Splitter1
		'
		Me.Splitter1.BackColor = System.Drawing.Color.MidnightBlue
		Me.Splitter1.Location = New System.Drawing.Point(200, 116)
		Me.Splitter1.MinExtra = 500
		Me.Splitter1.MinSize = 190
		Me.Splitter1.Name = "Splitter1"
		Me.Splitter1.Size = New System.Drawing.Size(1, 386)
		Me.Splitter1.TabIndex = 132
		Me.Splitter1.TabStop = False
		'
		'Panel5
		'
		Me.Panel5.BackColor = System.Drawing.Color.Transparent
		Me.Panel5.Controls.Add(Me.pnlNodos)
		Me.Panel5.Controls.Add(Me.Panel6)
		Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel5.DockPadding.All = 5
		Me.Panel5.Location = New System.Drawing.Point(201, 116)
		Me.Panel5.Name = "Panel5"
		Me.Panel5.Size = New System.Drawing.Size(574, 386)
		Me.Panel5.TabIndex = 133
		'
		'pnlNodos
		'
		Me.pnlNodos.AutoScroll = True
		Me.pnlNodos.BackColor = System.Drawing.Color.White
		Me.pnlNodos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pnlNodos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnlNodos.Location = New System.Drawing.Point(5, 5)
		Me.pnlNodos.Name = "pnlNodos"
		Me.pnlNodos.Size = New System.Drawing.Size(564, 303)
		Me.pnlNodos.TabIndex = 0
		'
		'Panel6
		'
		Me.Panel6.Controls.Add(Me.txtObservacionGeneral)
		Me.Panel6.Controls.Add(Me.Label3)
		Me.Panel6.Controls.Add(Me.txtEntrenador)
		Me.Panel6.Controls.Add(Me.Label2)
		Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel6.Location = New System.Drawing.Point(5, 308)
		Me.Panel6.Name = "Panel6"
		Me.Panel6.Size = New System.Drawing.Size(564, 73)
		Me.Panel6.TabIndex = 1
		'
		'txtObservacionGeneral
		'
		Me.txtObservacionGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtObservacionGeneral.Location = New System.Drawing.Point(219, 23)
		Me.txtObservacionGeneral.Multiline = True
		Me.txtObservacionGeneral.Name = "txtObservacionGeneral"
		Me.txtObservacionGeneral.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtObservacionGeneral.Size = New System.Drawing.Size(335, 49)
		Me.txtObservacionGeneral.TabIndex = 3
		Me.txtObservacionGeneral.Text = ""
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(219, 4)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(319, 18)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "_intl_CE_ObservacionesGenerales:_"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtEntrenador
		'
		Me.txtEntrenador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtEntrenador.Location = New System.Drawing.Point(0, 23)
		Me.txtEntrenador.Name = "txtEntrenador"
		Me.txtEntrenador.Size = New System.Drawing.Size(194, 21)
		Me.txtEntrenador.TabIndex = 1
		Me.txtEntrenador.Text = ""
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(0, 4)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(147, 18)
		Me.Label2.TabIndex = 0
		Me.Label2.Text = "_intl_CE_Entrenador:_"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'ToolTip1
		'
		Me.ToolTip1.AutomaticDelay = 300
		Me.ToolTip1.ShowAlways = True
		'
		'ImageList1
		'
		Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
		Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
		'
		'frmNuevaSesionCustom
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.ClientSize = New System.Drawing.Size(775, 555)
		Me.Controls.Add(Me.Panel5)
		Me.Controls.Add(Me.Splitter1)
		Me.Controls.Add(Me.Panel4)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.Panel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = True
		Me.Name = "frmNuevaSesionCustom"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "_intl_CE_TituloNuevaSesionCustom_"
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.Panel3.ResumeLayout(False)
		Me.Panel4.ResumeLayout(False)
		Me.Panel5.ResumeLayout(False)
		Me.Panel6.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
