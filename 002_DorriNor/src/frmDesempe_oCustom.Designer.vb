<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDesempeñoCustom
#Region " Windows Form Designer generated code "

    Inherits VentanaBaseTraining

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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblEdad As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblRP As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents zgcDesempeño As ZedGraph.ZedGraphControl
    Friend WithEvents lblFechaInicio As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCantSesiones As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCompetencia As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PanelContenido As System.Windows.Forms.Panel
    Friend WithEvents ContenedorBitacora As System.Windows.Forms.Panel
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents MgPicture1 As CommonUI.MGPicture
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tvEjercicios As System.Windows.Forms.TreeView
    Friend WithEvents btnVerBitacora As CommonUI.MGButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCantSesiones = New System.Windows.Forms.Label()
        Me.MgPicture1 = New CommonUI.MGPicture()
        Me.lblFechaInicio = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblCompetencia = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblEdad = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblRP = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSalir = New CommonUI.MGButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tvEjercicios = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnVerBitacora = New CommonUI.MGButton()
        Me.PanelContenido = New System.Windows.Forms.Panel()
        Me.ContenedorBitacora = New System.Windows.Forms.Panel()
        Me.zgcDesempeño = New ZedGraph.ZedGraphControl()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelContenido.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MidnightBlue
        Me.Panel1.Controls.Add(Me.lblCantSesiones)
        Me.Panel1.Controls.Add(Me.MgPicture1)
        Me.Panel1.Controls.Add(Me.lblFechaInicio)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lblCompetencia)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lblEdad)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblRP)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblNombre)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(815, 100)
        Me.Panel1.TabIndex = 0
        '
        'lblCantSesiones
        '
        Me.lblCantSesiones.BackColor = System.Drawing.Color.Azure
        Me.lblCantSesiones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCantSesiones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantSesiones.Location = New System.Drawing.Point(527, 56)
        Me.lblCantSesiones.Name = "lblCantSesiones"
        Me.lblCantSesiones.Size = New System.Drawing.Size(51, 23)
        Me.lblCantSesiones.TabIndex = 29
        Me.lblCantSesiones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MgPicture1
        '
        Me.MgPicture1.BackColor = System.Drawing.Color.Brown
        Me.MgPicture1.Imagen = Nothing
        Me.MgPicture1.Location = New System.Drawing.Point(5, 4)
        Me.MgPicture1.Name = "MgPicture1"
        Me.MgPicture1.Size = New System.Drawing.Size(129, 92)
        Me.MgPicture1.TabIndex = 32
        '
        'lblFechaInicio
        '
        Me.lblFechaInicio.BackColor = System.Drawing.Color.Azure
        Me.lblFechaInicio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFechaInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaInicio.Location = New System.Drawing.Point(698, 56)
        Me.lblFechaInicio.Name = "lblFechaInicio"
        Me.lblFechaInicio.Size = New System.Drawing.Size(109, 23)
        Me.lblFechaInicio.TabIndex = 31
        Me.lblFechaInicio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(580, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "_intl_CE_Inicio_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Location = New System.Drawing.Point(430, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 23)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "_intl_CE_Sesiones_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCompetencia
        '
        Me.lblCompetencia.BackColor = System.Drawing.Color.Azure
        Me.lblCompetencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCompetencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompetencia.Location = New System.Drawing.Point(252, 56)
        Me.lblCompetencia.Name = "lblCompetencia"
        Me.lblCompetencia.Size = New System.Drawing.Size(185, 23)
        Me.lblCompetencia.TabIndex = 27
        Me.lblCompetencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Location = New System.Drawing.Point(78, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(166, 23)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "_intl_CE_Competencia_"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEdad
        '
        Me.lblEdad.BackColor = System.Drawing.Color.Azure
        Me.lblEdad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEdad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdad.Location = New System.Drawing.Point(737, 22)
        Me.lblEdad.Name = "lblEdad"
        Me.lblEdad.Size = New System.Drawing.Size(70, 23)
        Me.lblEdad.TabIndex = 19
        Me.lblEdad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Location = New System.Drawing.Point(682, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 23)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "_intl_CE_Edad_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRP
        '
        Me.lblRP.BackColor = System.Drawing.Color.Azure
        Me.lblRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP.Location = New System.Drawing.Point(579, 22)
        Me.lblRP.Name = "lblRP"
        Me.lblRP.Size = New System.Drawing.Size(99, 23)
        Me.lblRP.TabIndex = 17
        Me.lblRP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Location = New System.Drawing.Point(524, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 23)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "_intl_CE_RP_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Azure
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(252, 22)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(265, 23)
        Me.lblNombre.TabIndex = 13
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(101, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 23)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "_intl_CE_Nombre_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.MidnightBlue
        Me.Panel2.Controls.Add(Me.btnSalir)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 513)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(815, 40)
        Me.Panel2.TabIndex = 1
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnSalir.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.WhiteSmoke
        Me.btnSalir.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(694, 3)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(112, 34)
        Me.btnSalir.TabIndex = 0
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.tvEjercicios)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.DockPadding.All = 5
        Me.Panel3.Location = New System.Drawing.Point(0, 100)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 413)
        Me.Panel3.TabIndex = 28
        '
        'tvEjercicios
        '
        Me.tvEjercicios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvEjercicios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvEjercicios.ImageList = Me.ImageList1
        Me.tvEjercicios.Location = New System.Drawing.Point(5, 40)
        Me.tvEjercicios.Name = "tvEjercicios"
        Me.tvEjercicios.Size = New System.Drawing.Size(188, 366)
        Me.tvEjercicios.TabIndex = 4
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.btnVerBitacora)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.DockPadding.Bottom = 4
        Me.Panel4.DockPadding.Right = 4
        Me.Panel4.DockPadding.Top = 4
        Me.Panel4.Location = New System.Drawing.Point(5, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(188, 35)
        Me.Panel4.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 27)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "_intl_CE_Ejercicios:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnVerBitacora
        '
        Me.btnVerBitacora.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVerBitacora.ColorBorde = System.Drawing.Color.Transparent
        Me.btnVerBitacora.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnVerBitacora.ColorFinal = System.Drawing.Color.Transparent
        Me.btnVerBitacora.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnVerBitacora.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnVerBitacora.ColorInicial = System.Drawing.Color.Transparent
        Me.btnVerBitacora.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnVerBitacora.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnVerBitacora.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerBitacora.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVerBitacora.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnVerBitacora.Location = New System.Drawing.Point(157, 4)
        Me.btnVerBitacora.MargenIcono = 0
        Me.btnVerBitacora.Name = "btnVerBitacora"
        Me.btnVerBitacora.Size = New System.Drawing.Size(27, 27)
        Me.btnVerBitacora.TabIndex = 5
        Me.btnVerBitacora.Text = "B"
        '
        'PanelContenido
        '
        Me.PanelContenido.BackColor = System.Drawing.Color.AliceBlue
        Me.PanelContenido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelContenido.Controls.Add(Me.ContenedorBitacora)
        Me.PanelContenido.Controls.Add(Me.zgcDesempeño)
        Me.PanelContenido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContenido.Location = New System.Drawing.Point(200, 100)
        Me.PanelContenido.Name = "PanelContenido"
        Me.PanelContenido.Size = New System.Drawing.Size(615, 413)
        Me.PanelContenido.TabIndex = 29
        '
        'ContenedorBitacora
        '
        Me.ContenedorBitacora.AutoScroll = True
        Me.ContenedorBitacora.DockPadding.All = 5
        Me.ContenedorBitacora.Location = New System.Drawing.Point(209, 25)
        Me.ContenedorBitacora.Name = "ContenedorBitacora"
        Me.ContenedorBitacora.Size = New System.Drawing.Size(200, 180)
        Me.ContenedorBitacora.TabIndex = 2
        '
        'zgcDesempeño
        '
        Me.zgcDesempeño.BackColor = System.Drawing.Color.LightCyan
        Me.zgcDesempeño.Location = New System.Drawing.Point(3, 24)
        Me.zgcDesempeño.Name = "zgcDesempeño"
        Me.zgcDesempeño.ScrollGrace = 0
        Me.zgcDesempeño.ScrollMaxX = 0
        Me.zgcDesempeño.ScrollMaxY = 0
        Me.zgcDesempeño.ScrollMaxY2 = 0
        Me.zgcDesempeño.ScrollMinX = 0
        Me.zgcDesempeño.ScrollMinY = 0
        Me.zgcDesempeño.ScrollMinY2 = 0
        Me.zgcDesempeño.Size = New System.Drawing.Size(200, 180)
        Me.zgcDesempeño.TabIndex = 1
        '
        'frmDesempeñoCustom
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(815, 553)
        Me.Controls.Add(Me.PanelContenido)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmDesempeñoCustom"
        Me.Text = "_intl_CE_TituloDesempeñoCustom_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PanelContenido.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
