<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgregarModificarSanidad
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnGuardarModificar As CommonUI.MGButton
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents cbTipoAntecedente As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCantProducto As System.Windows.Forms.TextBox
    Friend WithEvents txtProducto As System.Windows.Forms.TextBox
    Friend WithEvents txtResponsable As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UcHorseName1 As ucHorseName
    Friend WithEvents lnkCancelarTodos As System.Windows.Forms.LinkLabel

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAgregarModificarSanidad))
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDescripcion = New System.Windows.Forms.TextBox
        Me.btnGuardarModificar = New CommonUI.MGButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.btnSalir = New CommonUI.MGButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.cbTipoAntecedente = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCantProducto = New System.Windows.Forms.TextBox
        Me.txtProducto = New System.Windows.Forms.TextBox
        Me.txtResponsable = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.UcHorseName1 = New ucHorseName
        Me.lnkCancelarTodos = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'dtpFecha
        '
        Me.dtpFecha.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dtpFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFecha.Location = New System.Drawing.Point(230, 107)
        Me.dtpFecha.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(127, 21)
        Me.dtpFecha.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(197, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "_intl_EHR_Descripción:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(43, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "_intl_EHR_Fecha:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(230, 163)
        Me.txtDescripcion.MaxLength = 250
        Me.txtDescripcion.Multiline = True
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescripcion.Size = New System.Drawing.Size(258, 55)
        Me.txtDescripcion.TabIndex = 2
        Me.txtDescripcion.Text = ""
        '
        'btnGuardarModificar
        '
        Me.btnGuardarModificar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardarModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardarModificar.ColorBorde = System.Drawing.Color.Black
        Me.btnGuardarModificar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardarModificar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnGuardarModificar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnGuardarModificar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnGuardarModificar.ColorInicial = System.Drawing.Color.Peru
        Me.btnGuardarModificar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnGuardarModificar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnGuardarModificar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardarModificar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGuardarModificar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarModificar.Location = New System.Drawing.Point(171, 332)
        Me.btnGuardarModificar.Name = "btnGuardarModificar"
        Me.btnGuardarModificar.Size = New System.Drawing.Size(168, 33)
        Me.btnGuardarModificar.TabIndex = 6
        Me.btnGuardarModificar.Text = "_intl_EHR_GUARDARModificar_"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(285, 18)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "_intl_EHR_DatosDelNuevoAntecedente_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(229, 79)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(282, 8)
        Me.MgSeparador1.TabIndex = 29
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MgSeparador2.Location = New System.Drawing.Point(4, 314)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(510, 6)
        Me.MgSeparador2.TabIndex = 31
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.btnSalir.Location = New System.Drawing.Point(349, 332)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(139, 33)
        Me.btnSalir.TabIndex = 7
        Me.btnSalir.Text = "_intl_tr_Btn_Cancelar_"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(15, 89)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        '
        'cbTipoAntecedente
        '
        Me.cbTipoAntecedente.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cbTipoAntecedente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoAntecedente.Location = New System.Drawing.Point(230, 134)
        Me.cbTipoAntecedente.Name = "cbTipoAntecedente"
        Me.cbTipoAntecedente.Size = New System.Drawing.Size(172, 21)
        Me.cbTipoAntecedente.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(-22, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(248, 17)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "_intl_EHR_TipoAntecedente:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(-22, 227)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(248, 17)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "_intl_EHR_Producto:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-22, 254)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(248, 17)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "_intl_EHR_CantProducto:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCantProducto
        '
        Me.txtCantProducto.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtCantProducto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantProducto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantProducto.Location = New System.Drawing.Point(230, 252)
        Me.txtCantProducto.MaxLength = 50
        Me.txtCantProducto.Name = "txtCantProducto"
        Me.txtCantProducto.Size = New System.Drawing.Size(258, 21)
        Me.txtCantProducto.TabIndex = 4
        Me.txtCantProducto.Text = ""
        '
        'txtProducto
        '
        Me.txtProducto.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtProducto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProducto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProducto.Location = New System.Drawing.Point(230, 225)
        Me.txtProducto.MaxLength = 50
        Me.txtProducto.Name = "txtProducto"
        Me.txtProducto.Size = New System.Drawing.Size(258, 21)
        Me.txtProducto.TabIndex = 3
        Me.txtProducto.Text = ""
        '
        'txtResponsable
        '
        Me.txtResponsable.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtResponsable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtResponsable.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponsable.Location = New System.Drawing.Point(230, 279)
        Me.txtResponsable.MaxLength = 50
        Me.txtResponsable.Name = "txtResponsable"
        Me.txtResponsable.Size = New System.Drawing.Size(258, 21)
        Me.txtResponsable.TabIndex = 5
        Me.txtResponsable.Text = ""
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-22, 281)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(248, 17)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "_intl_EHR_VeterinarioResponsable:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.UcHorseName1.Size = New System.Drawing.Size(512, 61)
        Me.UcHorseName1.TabIndex = 47
        '
        'lnkCancelarTodos
        '
        Me.lnkCancelarTodos.BackColor = System.Drawing.Color.Transparent
        Me.lnkCancelarTodos.Location = New System.Drawing.Point(8, 340)
        Me.lnkCancelarTodos.Name = "lnkCancelarTodos"
        Me.lnkCancelarTodos.Size = New System.Drawing.Size(158, 23)
        Me.lnkCancelarTodos.TabIndex = 48
        Me.lnkCancelarTodos.TabStop = True
        Me.lnkCancelarTodos.Text = "_intl_Multiple_CancelarTodos..._"
        Me.lnkCancelarTodos.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frmAgregarModificarSanidad
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(512, 378)
        Me.Controls.Add(Me.lnkCancelarTodos)
        Me.Controls.Add(Me.UcHorseName1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCantProducto)
        Me.Controls.Add(Me.txtProducto)
        Me.Controls.Add(Me.txtResponsable)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cbTipoAntecedente)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnGuardarModificar)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDescripcion)
        Me.Controls.Add(Me.dtpFecha)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAgregarModificarSanidad"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_EHR_Titulo_IngresoDeAntecedentesSanitarios_"
        Me.ResumeLayout(False)

    End Sub

End Class
