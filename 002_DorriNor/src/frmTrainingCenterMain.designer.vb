<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrainingCenterMain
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lstvCaballosEnEntrenamiento = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSalir = New CommonUI.MGButton
        Me.btnNuevaSesion = New CommonUI.MGButton
        Me.btnVerEvolucion = New CommonUI.MGButton
        Me.btnAgregarEntrenamiento = New CommonUI.MGButton
        Me.btnEntrenamientosPrevios = New CommonUI.MGButton
        Me.MgBar1 = New CommonUI.MGBar
        Me.Label5 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnFinalizarEntrenamiento = New CommonUI.MGButton
        Me.btnVerSesiones = New CommonUI.MGButton
        Me.btnModificarEntrenamiento = New CommonUI.MGButton
        Me.MgPicture1 = New CommonUI.MGPicture
        Me.btnDefiniciones = New CommonUI.MGButton
        Me.SuspendLayout()
        '
        'lstvCaballosEnEntrenamiento
        '
        Me.lstvCaballosEnEntrenamiento.AccessibleDescription = "IntercalarComun"
        Me.lstvCaballosEnEntrenamiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstvCaballosEnEntrenamiento.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2})
        Me.lstvCaballosEnEntrenamiento.FullRowSelect = True
        Me.lstvCaballosEnEntrenamiento.GridLines = True
        Me.lstvCaballosEnEntrenamiento.Location = New System.Drawing.Point(17, 216)
        Me.lstvCaballosEnEntrenamiento.Name = "lstvCaballosEnEntrenamiento"
        Me.lstvCaballosEnEntrenamiento.Size = New System.Drawing.Size(524, 260)
        Me.lstvCaballosEnEntrenamiento.SmallImageList = Me.ImageList1
        Me.lstvCaballosEnEntrenamiento.TabIndex = 6
        Me.lstvCaballosEnEntrenamiento.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Columns_EnEntrenamiento_"
        Me.ColumnHeader1.Width = 222
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Columns_Entrenamiento_"
        Me.ColumnHeader3.Width = 137
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Columns_Prueba_"
        Me.ColumnHeader2.Width = 144
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnSalir.Location = New System.Drawing.Point(556, 441)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(198, 35)
        Me.btnSalir.TabIndex = 7
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'btnNuevaSesion
        '
        Me.btnNuevaSesion.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuevaSesion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuevaSesion.ColorBorde = System.Drawing.Color.Black
        Me.btnNuevaSesion.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnNuevaSesion.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnNuevaSesion.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnNuevaSesion.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnNuevaSesion.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnNuevaSesion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnNuevaSesion.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnNuevaSesion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaSesion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaSesion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaSesion.Location = New System.Drawing.Point(556, 261)
        Me.btnNuevaSesion.Name = "btnNuevaSesion"
        Me.btnNuevaSesion.Size = New System.Drawing.Size(198, 35)
        Me.btnNuevaSesion.TabIndex = 8
        Me.btnNuevaSesion.Text = "_intl_CE_NuevaSesión_"
        '
        'btnVerEvolucion
        '
        Me.btnVerEvolucion.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerEvolucion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerEvolucion.ColorBorde = System.Drawing.Color.Black
        Me.btnVerEvolucion.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnVerEvolucion.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnVerEvolucion.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnVerEvolucion.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnVerEvolucion.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnVerEvolucion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVerEvolucion.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnVerEvolucion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerEvolucion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVerEvolucion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerEvolucion.Location = New System.Drawing.Point(556, 351)
        Me.btnVerEvolucion.Name = "btnVerEvolucion"
        Me.btnVerEvolucion.Size = New System.Drawing.Size(198, 35)
        Me.btnVerEvolucion.TabIndex = 9
        Me.btnVerEvolucion.Text = "_intl_CE_VerEvolución_"
        '
        'btnAgregarEntrenamiento
        '
        Me.btnAgregarEntrenamiento.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAgregarEntrenamiento.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarEntrenamiento.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnAgregarEntrenamiento.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnAgregarEntrenamiento.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnAgregarEntrenamiento.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnAgregarEntrenamiento.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnAgregarEntrenamiento.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarEntrenamiento.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnAgregarEntrenamiento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarEntrenamiento.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarEntrenamiento.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarEntrenamiento.Location = New System.Drawing.Point(19, 63)
        Me.btnAgregarEntrenamiento.Name = "btnAgregarEntrenamiento"
        Me.btnAgregarEntrenamiento.Size = New System.Drawing.Size(242, 60)
        Me.btnAgregarEntrenamiento.TabIndex = 10
        Me.btnAgregarEntrenamiento.Text = "_intl_CE_AgregarUnCaballo_"
        '
        'btnEntrenamientosPrevios
        '
        Me.btnEntrenamientosPrevios.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEntrenamientosPrevios.ColorBorde = System.Drawing.Color.Black
        Me.btnEntrenamientosPrevios.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnEntrenamientosPrevios.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnEntrenamientosPrevios.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnEntrenamientosPrevios.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnEntrenamientosPrevios.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnEntrenamientosPrevios.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEntrenamientosPrevios.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnEntrenamientosPrevios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEntrenamientosPrevios.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEntrenamientosPrevios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntrenamientosPrevios.Location = New System.Drawing.Point(314, 65)
        Me.btnEntrenamientosPrevios.Name = "btnEntrenamientosPrevios"
        Me.btnEntrenamientosPrevios.Size = New System.Drawing.Size(197, 35)
        Me.btnEntrenamientosPrevios.TabIndex = 11
        Me.btnEntrenamientosPrevios.Text = "_intl_CE_CaballosEntrenadosPreviamente_"
        '
        'MgBar1
        '
        Me.MgBar1.BackColor = System.Drawing.Color.Transparent
        Me.MgBar1.ColorFinal = System.Drawing.Color.Navy
        Me.MgBar1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.MgBar1.ColorInicial = System.Drawing.Color.CornflowerBlue
        Me.MgBar1.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.MgBar1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgBar1.Location = New System.Drawing.Point(5, 6)
        Me.MgBar1.Name = "MgBar1"
        Me.MgBar1.Size = New System.Drawing.Size(749, 42)
        Me.MgBar1.TabIndex = 12
        Me.MgBar1.Text = "_intl_CE_CentroDeEntrenamiento_"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(187, 18)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "_intl_CE_EnEntrenamiento_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador1
        '
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador1.Location = New System.Drawing.Point(17, 173)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(510, 5)
        Me.MgSeparador1.TabIndex = 20
        '
        'btnFinalizarEntrenamiento
        '
        Me.btnFinalizarEntrenamiento.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFinalizarEntrenamiento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFinalizarEntrenamiento.ColorBorde = System.Drawing.Color.Black
        Me.btnFinalizarEntrenamiento.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnFinalizarEntrenamiento.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnFinalizarEntrenamiento.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnFinalizarEntrenamiento.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnFinalizarEntrenamiento.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnFinalizarEntrenamiento.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnFinalizarEntrenamiento.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnFinalizarEntrenamiento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFinalizarEntrenamiento.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnFinalizarEntrenamiento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinalizarEntrenamiento.Location = New System.Drawing.Point(556, 396)
        Me.btnFinalizarEntrenamiento.Name = "btnFinalizarEntrenamiento"
        Me.btnFinalizarEntrenamiento.Size = New System.Drawing.Size(198, 35)
        Me.btnFinalizarEntrenamiento.TabIndex = 21
        Me.btnFinalizarEntrenamiento.Text = "_intl_CE_FinalizarEntrenamiento_"
        '
        'btnVerSesiones
        '
        Me.btnVerSesiones.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerSesiones.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerSesiones.ColorBorde = System.Drawing.Color.Black
        Me.btnVerSesiones.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnVerSesiones.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnVerSesiones.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnVerSesiones.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnVerSesiones.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnVerSesiones.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnVerSesiones.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnVerSesiones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerSesiones.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnVerSesiones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerSesiones.Location = New System.Drawing.Point(556, 306)
        Me.btnVerSesiones.Name = "btnVerSesiones"
        Me.btnVerSesiones.Size = New System.Drawing.Size(198, 35)
        Me.btnVerSesiones.TabIndex = 22
        Me.btnVerSesiones.Text = "_intl_CE_VerSesiones_"
        '
        'btnModificarEntrenamiento
        '
        Me.btnModificarEntrenamiento.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModificarEntrenamiento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModificarEntrenamiento.ColorBorde = System.Drawing.Color.Black
        Me.btnModificarEntrenamiento.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnModificarEntrenamiento.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnModificarEntrenamiento.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnModificarEntrenamiento.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnModificarEntrenamiento.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnModificarEntrenamiento.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnModificarEntrenamiento.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnModificarEntrenamiento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarEntrenamiento.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarEntrenamiento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarEntrenamiento.Location = New System.Drawing.Point(556, 216)
        Me.btnModificarEntrenamiento.Name = "btnModificarEntrenamiento"
        Me.btnModificarEntrenamiento.Size = New System.Drawing.Size(198, 35)
        Me.btnModificarEntrenamiento.TabIndex = 23
        Me.btnModificarEntrenamiento.Text = "_intl_CE_ModificarEntrenamiento_"
        '
        'MgPicture1
        '
        Me.MgPicture1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgPicture1.BackColor = System.Drawing.Color.Brown
        Me.MgPicture1.Imagen = Nothing
        Me.MgPicture1.Location = New System.Drawing.Point(558, 53)
        Me.MgPicture1.Name = "MgPicture1"
        Me.MgPicture1.Size = New System.Drawing.Size(196, 149)
        Me.MgPicture1.TabIndex = 24
        '
        'btnDefiniciones
        '
        Me.btnDefiniciones.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDefiniciones.ColorBorde = System.Drawing.Color.Black
        Me.btnDefiniciones.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnDefiniciones.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnDefiniciones.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnDefiniciones.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnDefiniciones.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnDefiniciones.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnDefiniciones.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnDefiniciones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDefiniciones.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnDefiniciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefiniciones.Location = New System.Drawing.Point(314, 108)
        Me.btnDefiniciones.Name = "btnDefiniciones"
        Me.btnDefiniciones.Size = New System.Drawing.Size(197, 35)
        Me.btnDefiniciones.TabIndex = 25
        Me.btnDefiniciones.Text = "_intl_CE_DefinicionesDeEntrenamientos_"
        '
        'frmTrainingCenterMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(774, 487)
        Me.Controls.Add(Me.btnDefiniciones)
        Me.Controls.Add(Me.MgPicture1)
        Me.Controls.Add(Me.btnModificarEntrenamiento)
        Me.Controls.Add(Me.btnVerSesiones)
        Me.Controls.Add(Me.lstvCaballosEnEntrenamiento)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnFinalizarEntrenamiento)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MgBar1)
        Me.Controls.Add(Me.btnEntrenamientosPrevios)
        Me.Controls.Add(Me.btnAgregarEntrenamiento)
        Me.Controls.Add(Me.btnVerEvolucion)
        Me.Controls.Add(Me.btnNuevaSesion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmTrainingCenterMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_CentroEntr_TituloVentana_"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstvCaballosEnEntrenamiento As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgBar1 As CommonUI.MGBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents btnNuevaSesion As CommonUI.MGButton
    Friend WithEvents btnVerEvolucion As CommonUI.MGButton
    Friend WithEvents btnAgregarEntrenamiento As CommonUI.MGButton
    Friend WithEvents btnEntrenamientosPrevios As CommonUI.MGButton
    Friend WithEvents btnFinalizarEntrenamiento As CommonUI.MGButton
    Friend WithEvents btnVerSesiones As CommonUI.MGButton
    Friend WithEvents btnModificarEntrenamiento As CommonUI.MGButton
    Friend WithEvents MgPicture1 As CommonUI.MGPicture
    Friend WithEvents btnDefiniciones As CommonUI.MGButton
End Class
