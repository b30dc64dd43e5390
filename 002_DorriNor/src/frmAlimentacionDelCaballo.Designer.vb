<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlimentacionDelCaballo
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents btnAgregarAlimentacion As CommonUI.MGButton
    Friend WithEvents comboAlimentaciones As System.Windows.Forms.ComboBox
    Friend WithEvents FeedViewer1 As FeedViewer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents lnkDetalleBox As System.Windows.Forms.LinkLabel
    Friend WithEvents btnGuardarDatos As CommonUI.MGButton
    Friend WithEvents UcHorseName1 As ucHorseName


    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnAgregarAlimentacion = New CommonUI.MGButton
        Me.comboAlimentaciones = New System.Windows.Forms.ComboBox
        Me.FeedViewer1 = New FeedViewer
        Me.Label2 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.lnkDetalleBox = New System.Windows.Forms.LinkLabel
        Me.btnSalir = New CommonUI.MGButton
        Me.btnGuardarDatos = New CommonUI.MGButton
        Me.UcHorseName1 = New DorriNor.ucHorseName
        Me.SuspendLayout()
        '
        'btnAgregarAlimentacion
        '
        Me.btnAgregarAlimentacion.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregarAlimentacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAgregarAlimentacion.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregarAlimentacion.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregarAlimentacion.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregarAlimentacion.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregarAlimentacion.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregarAlimentacion.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregarAlimentacion.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregarAlimentacion.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregarAlimentacion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregarAlimentacion.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregarAlimentacion.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarAlimentacion.ForeColor = System.Drawing.Color.White
        Me.btnAgregarAlimentacion.Location = New System.Drawing.Point(262, 108)
        Me.btnAgregarAlimentacion.Name = "btnAgregarAlimentacion"
        Me.btnAgregarAlimentacion.Size = New System.Drawing.Size(22, 21)
        Me.btnAgregarAlimentacion.TabIndex = 62
        Me.btnAgregarAlimentacion.Text = "+"
        '
        'comboAlimentaciones
        '
        Me.comboAlimentaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.comboAlimentaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboAlimentaciones.Location = New System.Drawing.Point(8, 108)
        Me.comboAlimentaciones.Name = "comboAlimentaciones"
        Me.comboAlimentaciones.Size = New System.Drawing.Size(250, 21)
        Me.comboAlimentaciones.TabIndex = 61
        '
        'FeedViewer1
        '
        Me.FeedViewer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FeedViewer1.BackColor = System.Drawing.Color.Transparent
        Me.FeedViewer1.CronogramaComidas = Nothing
        Me.FeedViewer1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FeedViewer1.Location = New System.Drawing.Point(7, 134)
        Me.FeedViewer1.MostrarHeader = False
        Me.FeedViewer1.Name = "FeedViewer1"
        Me.FeedViewer1.PermitirEditar = False
        Me.FeedViewer1.Size = New System.Drawing.Size(396, 223)
        Me.FeedViewer1.TabIndex = 60
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(207, 14)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "_intl_Feed_Alimentacion:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(40, 364)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(409, 8)
        Me.MgSeparador1.TabIndex = 63
        '
        'lnkDetalleBox
        '
        Me.lnkDetalleBox.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lnkDetalleBox.BackColor = System.Drawing.Color.Transparent
        Me.lnkDetalleBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkDetalleBox.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDetalleBox.Location = New System.Drawing.Point(0, 61)
        Me.lnkDetalleBox.Name = "lnkDetalleBox"
        Me.lnkDetalleBox.Size = New System.Drawing.Size(413, 17)
        Me.lnkDetalleBox.TabIndex = 65
        Me.lnkDetalleBox.TabStop = True
        Me.lnkDetalleBox.Text = "_intl_Feed_LinkABox..._"
        Me.lnkDetalleBox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.btnSalir.Location = New System.Drawing.Point(293, 382)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(106, 31)
        Me.btnSalir.TabIndex = 66
        Me.btnSalir.Text = "_intl_Feed_Salir_"
        '
        'btnGuardarDatos
        '
        Me.btnGuardarDatos.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardarDatos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGuardarDatos.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardarDatos.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardarDatos.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGuardarDatos.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGuardarDatos.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGuardarDatos.ColorInicial = System.Drawing.Color.Peru
        Me.btnGuardarDatos.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardarDatos.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGuardarDatos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardarDatos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnGuardarDatos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarDatos.Location = New System.Drawing.Point(180, 382)
        Me.btnGuardarDatos.Name = "btnGuardarDatos"
        Me.btnGuardarDatos.Size = New System.Drawing.Size(106, 31)
        Me.btnGuardarDatos.TabIndex = 67
        Me.btnGuardarDatos.Text = "_intl_Feed_Guardar_"
        '
        'UcHorseName1
        '
        Me.UcHorseName1.BackColor = System.Drawing.Color.Transparent
        Me.UcHorseName1.Caballo = Nothing
        Me.UcHorseName1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcHorseName1.DockPadding.Left = 5
        Me.UcHorseName1.DockPadding.Right = 5
        Me.UcHorseName1.DockPadding.Top = 5
        Me.UcHorseName1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcHorseName1.Location = New System.Drawing.Point(0, 0)
        Me.UcHorseName1.Name = "UcHorseName1"
        Me.UcHorseName1.Size = New System.Drawing.Size(413, 61)
        Me.UcHorseName1.TabIndex = 68
        '
        'frmAlimentacionDelCaballo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(413, 418)
        Me.Controls.Add(Me.lnkDetalleBox)
        Me.Controls.Add(Me.UcHorseName1)
        Me.Controls.Add(Me.btnGuardarDatos)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnAgregarAlimentacion)
        Me.Controls.Add(Me.comboAlimentaciones)
        Me.Controls.Add(Me.FeedViewer1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAlimentacionDelCaballo"
        Me.Opacity = 1
        Me.Text = "_intl_Feed_AlimentacionCaballoTitulo_"
        Me.ResumeLayout(False)

    End Sub
End Class
