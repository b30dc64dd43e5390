Partial Class frmAltaModItemAlimentacion
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents radioNoche As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txbCantidad As System.Windows.Forms.TextBox
    Friend WithEvents comboCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comboAlimentacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAgregar As CommonUI.MGButton
    Friend WithEvents btnAgregarAlimentacion As CommonUI.MGButton
    Friend WithEvents radioDia As System.Windows.Forms.RadioButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents radioTarde As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAltaModItemAlimentacion))
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnAgregar = New CommonUI.MGButton
        Me.btnSalir = New CommonUI.MGButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.comboAlimentacion = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.radioNoche = New System.Windows.Forms.RadioButton
        Me.radioTarde = New System.Windows.Forms.RadioButton
        Me.radioDia = New System.Windows.Forms.RadioButton
        Me.comboCategoria = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txbCantidad = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnAgregarAlimentacion = New CommonUI.MGButton
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(13, 147)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(369, 6)
        Me.MgSeparador1.TabIndex = 37
        '
        'btnAgregar
        '
        Me.btnAgregar.Alineartexto = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAgregar.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAgregar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAgregar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAgregar.ColorInicial = System.Drawing.Color.Peru
        Me.btnAgregar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAgregar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAgregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar.Location = New System.Drawing.Point(137, 159)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(109, 31)
        Me.btnAgregar.TabIndex = 36
        Me.btnAgregar.Text = "_intl_Feed_Aceptar_"
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnSalir.Location = New System.Drawing.Point(254, 159)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(112, 31)
        Me.btnSalir.TabIndex = 40
        Me.btnSalir.Text = "_intl_Feed_Cancelar_"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-1, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 17)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "_intl_Feed_Tipo:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboAlimentacion
        '
        Me.comboAlimentacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboAlimentacion.Location = New System.Drawing.Point(160, 82)
        Me.comboAlimentacion.Name = "comboAlimentacion"
        Me.comboAlimentacion.Size = New System.Drawing.Size(184, 21)
        Me.comboAlimentacion.TabIndex = 46
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-3, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 17)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "_intl_Feed_Categoría:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'radioNoche
        '
        Me.radioNoche.BackColor = System.Drawing.Color.Transparent
        Me.radioNoche.Image = CType(resources.GetObject("radioNoche.Image"), System.Drawing.Image)
        Me.radioNoche.Location = New System.Drawing.Point(236, 7)
        Me.radioNoche.Name = "radioNoche"
        Me.radioNoche.Size = New System.Drawing.Size(72, 42)
        Me.radioNoche.TabIndex = 44
        '
        'radioTarde
        '
        Me.radioTarde.BackColor = System.Drawing.Color.Transparent
        Me.radioTarde.Image = CType(resources.GetObject("radioTarde.Image"), System.Drawing.Image)
        Me.radioTarde.Location = New System.Drawing.Point(136, 7)
        Me.radioTarde.Name = "radioTarde"
        Me.radioTarde.Size = New System.Drawing.Size(72, 42)
        Me.radioTarde.TabIndex = 43
        '
        'radioDia
        '
        Me.radioDia.BackColor = System.Drawing.Color.Transparent
        Me.radioDia.Image = CType(resources.GetObject("radioDia.Image"), System.Drawing.Image)
        Me.radioDia.Location = New System.Drawing.Point(36, 7)
        Me.radioDia.Name = "radioDia"
        Me.radioDia.Size = New System.Drawing.Size(72, 42)
        Me.radioDia.TabIndex = 42
        '
        'comboCategoria
        '
        Me.comboCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboCategoria.Location = New System.Drawing.Point(160, 56)
        Me.comboCategoria.Name = "comboCategoria"
        Me.comboCategoria.Size = New System.Drawing.Size(184, 21)
        Me.comboCategoria.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 17)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "_intl_Feed_Cantidad:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbCantidad
        '
        Me.txbCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbCantidad.Location = New System.Drawing.Point(160, 108)
        Me.txbCantidad.Name = "txbCantidad"
        Me.txbCantidad.Size = New System.Drawing.Size(183, 21)
        Me.txbCantidad.TabIndex = 49
        Me.txbCantidad.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.radioDia)
        Me.Panel1.Controls.Add(Me.radioNoche)
        Me.Panel1.Controls.Add(Me.radioTarde)
        Me.Panel1.Location = New System.Drawing.Point(40, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(337, 54)
        Me.Panel1.TabIndex = 51
        '
        'btnAgregarAlimentacion
        '
        Me.btnAgregarAlimentacion.Alineartexto = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnAgregarAlimentacion.Location = New System.Drawing.Point(347, 82)
        Me.btnAgregarAlimentacion.Name = "btnAgregarAlimentacion"
        Me.btnAgregarAlimentacion.Size = New System.Drawing.Size(22, 21)
        Me.btnAgregarAlimentacion.TabIndex = 59
        Me.btnAgregarAlimentacion.Text = "+"
        '
        'frmAltaModItemAlimentacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(383, 199)
        Me.Controls.Add(Me.btnAgregarAlimentacion)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txbCantidad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.comboAlimentacion)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.comboCategoria)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnAgregar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAltaModItemAlimentacion"
        Me.Opacity = 1
        Me.Text = "_intl_Feed_NuevaAlimentacion_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
