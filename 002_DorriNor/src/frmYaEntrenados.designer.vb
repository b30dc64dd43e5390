<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYaEntrenados
    Inherits DorriNor.VentanaBaseTraining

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

    Friend WithEvents lstvCaballosEnEntrenamiento As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgBar1 As CommonUI.MGBar
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnVerDesempeño As CommonUI.MGButton
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnFiltrar As CommonUI.MGButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnEliminar As CommonUI.MGButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lstvCaballosEnEntrenamiento = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MgBar1 = New CommonUI.MGBar()
        Me.btnVerDesempeño = New CommonUI.MGButton()
        Me.btnSalir = New CommonUI.MGButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.btnFiltrar = New CommonUI.MGButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.btnEliminar = New CommonUI.MGButton()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstvCaballosEnEntrenamiento
        '
        Me.lstvCaballosEnEntrenamiento.AccessibleDescription = "IntercalarComun"
        Me.lstvCaballosEnEntrenamiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstvCaballosEnEntrenamiento.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader4})
        Me.lstvCaballosEnEntrenamiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstvCaballosEnEntrenamiento.FullRowSelect = True
        Me.lstvCaballosEnEntrenamiento.GridLines = True
        Me.lstvCaballosEnEntrenamiento.Location = New System.Drawing.Point(10, 86)
        Me.lstvCaballosEnEntrenamiento.Name = "lstvCaballosEnEntrenamiento"
        Me.lstvCaballosEnEntrenamiento.Size = New System.Drawing.Size(664, 296)
        Me.lstvCaballosEnEntrenamiento.SmallImageList = Me.ImageList1
        Me.lstvCaballosEnEntrenamiento.TabIndex = 7
        Me.lstvCaballosEnEntrenamiento.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Columns_EnEntrenamiento_"
        Me.ColumnHeader1.Width = 170
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Columns_Entrenamiento_"
        Me.ColumnHeader3.Width = 115
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Columns_Prueba_"
        Me.ColumnHeader2.Width = 143
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Columns_FechaInicio_"
        Me.ColumnHeader5.Width = 102
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Columns_FechaFinalizado_"
        Me.ColumnHeader4.Width = 115
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'MgBar1
        '
        Me.MgBar1.BackColor = System.Drawing.Color.Transparent
        Me.MgBar1.ColorFinal = System.Drawing.Color.Navy
        Me.MgBar1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.MgBar1.ColorInicial = System.Drawing.Color.CornflowerBlue
        Me.MgBar1.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.MgBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MgBar1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgBar1.Location = New System.Drawing.Point(10, 10)
        Me.MgBar1.Name = "MgBar1"
        Me.MgBar1.Size = New System.Drawing.Size(664, 42)
        Me.MgBar1.TabIndex = 13
        Me.MgBar1.Text = "_intl_CE_YaEntrenados_"
        '
        'btnVerDesempeño
        '
        Me.btnVerDesempeño.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVerDesempeño.ColorBorde = System.Drawing.Color.Black
        Me.btnVerDesempeño.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnVerDesempeño.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnVerDesempeño.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnVerDesempeño.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnVerDesempeño.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnVerDesempeño.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVerDesempeño.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnVerDesempeño.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerDesempeño.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVerDesempeño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerDesempeño.Location = New System.Drawing.Point(1, 24)
        Me.btnVerDesempeño.Name = "btnVerDesempeño"
        Me.btnVerDesempeño.Size = New System.Drawing.Size(181, 35)
        Me.btnVerDesempeño.TabIndex = 14
        Me.btnVerDesempeño.Text = "_intl_CE_VerDesempeño_"
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnSalir.Location = New System.Drawing.Point(507, 23)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(156, 35)
        Me.btnSalir.TabIndex = 15
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtpDesde)
        Me.Panel1.Controls.Add(Me.dtpHasta)
        Me.Panel1.Controls.Add(Me.btnFiltrar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(10, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(664, 34)
        Me.Panel1.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(433, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 16)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "_intl_CE_y_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(135, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "_intl_CE_FinalizadoEntre_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpDesde
        '
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.Location = New System.Drawing.Point(326, 8)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(104, 21)
        Me.dtpDesde.TabIndex = 19
        '
        'dtpHasta
        '
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.Location = New System.Drawing.Point(468, 8)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(104, 21)
        Me.dtpHasta.TabIndex = 0
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnFiltrar.ColorBorde = System.Drawing.Color.Black
        Me.btnFiltrar.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnFiltrar.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnFiltrar.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnFiltrar.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnFiltrar.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnFiltrar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnFiltrar.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnFiltrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFiltrar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnFiltrar.Location = New System.Drawing.Point(582, 5)
        Me.btnFiltrar.MargenIcono = 0
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(29, 26)
        Me.btnFiltrar.TabIndex = 18
        Me.btnFiltrar.Text = "F"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.btnEliminar)
        Me.Panel2.Controls.Add(Me.btnVerDesempeño)
        Me.Panel2.Controls.Add(Me.btnSalir)
        Me.Panel2.Controls.Add(Me.MgSeparador1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(10, 382)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(664, 59)
        Me.Panel2.TabIndex = 17
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador1.Location = New System.Drawing.Point(56, 10)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(618, 8)
        Me.MgSeparador1.TabIndex = 18
        '
        'btnEliminar
        '
        Me.btnEliminar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminar.ColorBorde = System.Drawing.Color.Black
        Me.btnEliminar.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnEliminar.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnEliminar.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnEliminar.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnEliminar.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnEliminar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEliminar.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(188, 24)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(181, 35)
        Me.btnEliminar.TabIndex = 19
        Me.btnEliminar.Text = "_intl_CE_Eliminar_"
        '
        'frmYaEntrenados
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(684, 451)
        Me.Controls.Add(Me.lstvCaballosEnEntrenamiento)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MgBar1)
        Me.DockPadding.All = 10
        Me.Name = "frmYaEntrenados"
        Me.Text = "_intl_CE_TituloYaEntrenados_"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
