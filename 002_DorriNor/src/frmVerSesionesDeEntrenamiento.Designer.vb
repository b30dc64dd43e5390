Option Explicit On 
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVerSesionesDeEntrenamiento
    Inherits VentanaBaseTraining

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents MgBar1 As CommonUI.MGBar
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents lstvSesionesDeEntrenamiento As System.Windows.Forms.ListView
    Friend WithEvents btnModificarSesion As CommonUI.MGButton
    Friend WithEvents btnEliminarSesion As CommonUI.MGButton
    Friend WithEvents btnNuevaSesion As CommonUI.MGButton
    Friend WithEvents FechaEntrenamiento As System.Windows.Forms.ColumnHeader
    Friend WithEvents Entrenamiento As System.Windows.Forms.ColumnHeader
    Friend WithEvents Prueba As System.Windows.Forms.ColumnHeader

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSalir = New CommonUI.MGButton
        Me.lstvSesionesDeEntrenamiento = New System.Windows.Forms.ListView
        Me.FechaEntrenamiento = New System.Windows.Forms.ColumnHeader
        Me.Entrenamiento = New System.Windows.Forms.ColumnHeader
        Me.Prueba = New System.Windows.Forms.ColumnHeader
        Me.btnModificarSesion = New CommonUI.MGButton
        Me.btnEliminarSesion = New CommonUI.MGButton
        Me.btnNuevaSesion = New CommonUI.MGButton
        Me.MgBar1 = New CommonUI.MGBar
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.SuspendLayout()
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
        Me.btnSalir.Location = New System.Drawing.Point(405, 304)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(194, 34)
        Me.btnSalir.TabIndex = 4
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'lstvSesionesDeEntrenamiento
        '
        Me.lstvSesionesDeEntrenamiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstvSesionesDeEntrenamiento.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FechaEntrenamiento, Me.Entrenamiento, Me.Prueba})
        Me.lstvSesionesDeEntrenamiento.FullRowSelect = True
        Me.lstvSesionesDeEntrenamiento.GridLines = True
        Me.lstvSesionesDeEntrenamiento.HideSelection = False
        Me.lstvSesionesDeEntrenamiento.Location = New System.Drawing.Point(20, 118)
        Me.lstvSesionesDeEntrenamiento.MultiSelect = False
        Me.lstvSesionesDeEntrenamiento.Name = "lstvSesionesDeEntrenamiento"
        Me.lstvSesionesDeEntrenamiento.Size = New System.Drawing.Size(371, 221)
        Me.lstvSesionesDeEntrenamiento.TabIndex = 0
        Me.lstvSesionesDeEntrenamiento.View = System.Windows.Forms.View.Details
        '
        'FechaEntrenamiento
        '
        Me.FechaEntrenamiento.Text = "_intl_Columns_FechaEntrenamiento_"
        Me.FechaEntrenamiento.Width = 138
        '
        'Entrenamiento
        '
        Me.Entrenamiento.Text = "_intl_Columns_Entrenamiento_"
        Me.Entrenamiento.Width = 103
        '
        'Prueba
        '
        Me.Prueba.Text = "_intl_Columns_Prueba_"
        Me.Prueba.Width = 130
        '
        'btnModificarSesion
        '
        Me.btnModificarSesion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarSesion.ColorBorde = System.Drawing.Color.Black
        Me.btnModificarSesion.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnModificarSesion.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnModificarSesion.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnModificarSesion.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnModificarSesion.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnModificarSesion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnModificarSesion.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnModificarSesion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarSesion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarSesion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarSesion.Location = New System.Drawing.Point(405, 159)
        Me.btnModificarSesion.Name = "btnModificarSesion"
        Me.btnModificarSesion.Size = New System.Drawing.Size(194, 34)
        Me.btnModificarSesion.TabIndex = 2
        Me.btnModificarSesion.Text = "_intl_CE_ModificarDatos_"
        '
        'btnEliminarSesion
        '
        Me.btnEliminarSesion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminarSesion.ColorBorde = System.Drawing.Color.Black
        Me.btnEliminarSesion.ColorBordeFocus = System.Drawing.Color.Black
        Me.btnEliminarSesion.ColorFinal = System.Drawing.Color.AliceBlue
        Me.btnEliminarSesion.ColorFinalDisabled = System.Drawing.Color.Wheat
        Me.btnEliminarSesion.ColorFinalOver = System.Drawing.Color.Navy
        Me.btnEliminarSesion.ColorInicial = System.Drawing.Color.SteelBlue
        Me.btnEliminarSesion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnEliminarSesion.ColorInicialOver = System.Drawing.Color.Navy
        Me.btnEliminarSesion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarSesion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarSesion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarSesion.Location = New System.Drawing.Point(405, 197)
        Me.btnEliminarSesion.Name = "btnEliminarSesion"
        Me.btnEliminarSesion.Size = New System.Drawing.Size(194, 34)
        Me.btnEliminarSesion.TabIndex = 3
        Me.btnEliminarSesion.Text = "_intl_CE_EliminarEntrenamiento_"
        '
        'btnNuevaSesion
        '
        Me.btnNuevaSesion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnNuevaSesion.Location = New System.Drawing.Point(405, 121)
        Me.btnNuevaSesion.Name = "btnNuevaSesion"
        Me.btnNuevaSesion.Size = New System.Drawing.Size(194, 34)
        Me.btnNuevaSesion.TabIndex = 1
        Me.btnNuevaSesion.Text = "_intl_CE_NuevaSesionEntrenamiento_"
        '
        'MgBar1
        '
        Me.MgBar1.BackColor = System.Drawing.Color.Transparent
        Me.MgBar1.ColorFinal = System.Drawing.Color.Navy
        Me.MgBar1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.MgBar1.ColorInicial = System.Drawing.Color.CornflowerBlue
        Me.MgBar1.ColorInicialDisabled = System.Drawing.Color.Gray
        Me.MgBar1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgBar1.Location = New System.Drawing.Point(4, 4)
        Me.MgBar1.Name = "MgBar1"
        Me.MgBar1.Size = New System.Drawing.Size(598, 42)
        Me.MgBar1.TabIndex = 13
        Me.MgBar1.Text = "_intl_CE_SesionesDeEntrenamiento_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador1.Location = New System.Drawing.Point(20, 105)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(566, 7)
        Me.MgSeparador1.TabIndex = 21
        '
        'frmVerSesionesDeEntrenamiento
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(607, 354)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.MgBar1)
        Me.Controls.Add(Me.btnNuevaSesion)
        Me.Controls.Add(Me.btnEliminarSesion)
        Me.Controls.Add(Me.btnModificarSesion)
        Me.Controls.Add(Me.lstvSesionesDeEntrenamiento)
        Me.Controls.Add(Me.btnSalir)
        Me.Name = "frmVerSesionesDeEntrenamiento"
        Me.Text = "_intl_CE_TituloVerSesiones_"
        Me.ResumeLayout(False)

    End Sub

End Class
