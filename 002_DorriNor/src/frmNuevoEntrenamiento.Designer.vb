Partial Class frmNuevoEntrenamiento
    Inherits VentanaBaseTraining

#Region " Dispose "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Windows Form Designer generated code "

    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents lblBU As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblRP As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblEdad As System.Windows.Forms.Label
    Friend WithEvents rbResistencia As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustom As System.Windows.Forms.RadioButton
    Friend WithEvents MgPicture1 As CommonUI.MGPicture
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlContenedor As System.Windows.Forms.Panel
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
#End Region

#Region " Código generado con Windows Form Designer "

    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblNombre = New System.Windows.Forms.Label
        Me.lblBU = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblRP = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblEdad = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbResistencia = New System.Windows.Forms.RadioButton
        Me.rbCustom = New System.Windows.Forms.RadioButton
        Me.MgPicture1 = New CommonUI.MGPicture
        Me.pnlContenedor = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.SuspendLayout()
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador1.Location = New System.Drawing.Point(52, 110)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(684, 7)
        Me.MgSeparador1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(92, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "_intl_CE_Nombre_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Azure
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(210, 22)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(442, 23)
        Me.lblNombre.TabIndex = 4
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBU
        '
        Me.lblBU.BackColor = System.Drawing.Color.Azure
        Me.lblBU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBU.Location = New System.Drawing.Point(211, 52)
        Me.lblBU.Name = "lblBU"
        Me.lblBU.Size = New System.Drawing.Size(135, 23)
        Me.lblBU.TabIndex = 6
        Me.lblBU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(93, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "_intl_CE_BU_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRP
        '
        Me.lblRP.BackColor = System.Drawing.Color.Azure
        Me.lblRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP.Location = New System.Drawing.Point(408, 52)
        Me.lblRP.Name = "lblRP"
        Me.lblRP.Size = New System.Drawing.Size(114, 23)
        Me.lblRP.TabIndex = 8
        Me.lblRP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(353, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "_intl_CE_RP_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEdad
        '
        Me.lblEdad.BackColor = System.Drawing.Color.Azure
        Me.lblEdad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEdad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdad.Location = New System.Drawing.Point(582, 52)
        Me.lblEdad.Name = "lblEdad"
        Me.lblEdad.Size = New System.Drawing.Size(70, 23)
        Me.lblEdad.TabIndex = 10
        Me.lblEdad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(528, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "_intl_CE_Edad_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbResistencia
        '
        Me.rbResistencia.BackColor = System.Drawing.Color.Transparent
        Me.rbResistencia.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbResistencia.Location = New System.Drawing.Point(240, 119)
        Me.rbResistencia.Name = "rbResistencia"
        Me.rbResistencia.Size = New System.Drawing.Size(219, 18)
        Me.rbResistencia.TabIndex = 0
        Me.rbResistencia.Text = "_intl_CE_Resistencia_"
        '
        'rbCustom
        '
        Me.rbCustom.BackColor = System.Drawing.Color.Transparent
        Me.rbCustom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCustom.Location = New System.Drawing.Point(454, 119)
        Me.rbCustom.Name = "rbCustom"
        Me.rbCustom.Size = New System.Drawing.Size(219, 18)
        Me.rbCustom.TabIndex = 1
        Me.rbCustom.Text = "_intl_CE_Custom_"
        '
        'MgPicture1
        '
        Me.MgPicture1.BackColor = System.Drawing.Color.Brown
        Me.MgPicture1.Imagen = Nothing
        Me.MgPicture1.Location = New System.Drawing.Point(4, 5)
        Me.MgPicture1.Name = "MgPicture1"
        Me.MgPicture1.Size = New System.Drawing.Size(131, 98)
        Me.MgPicture1.TabIndex = 30
        '
        'pnlContenedor
        '
        Me.pnlContenedor.BackColor = System.Drawing.Color.Transparent
        Me.pnlContenedor.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlContenedor.Location = New System.Drawing.Point(3, 154)
        Me.pnlContenedor.Name = "pnlContenedor"
        Me.pnlContenedor.Size = New System.Drawing.Size(705, 353)
        Me.pnlContenedor.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(4, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(215, 23)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "_intl_CE_TipoDeEntrenamiento:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.MidnightBlue
        Me.MgSeparador2.Location = New System.Drawing.Point(36, 141)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(684, 7)
        Me.MgSeparador2.TabIndex = 33
        '
        'frmNuevoEntrenamiento
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(711, 510)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pnlContenedor)
        Me.Controls.Add(Me.MgPicture1)
        Me.Controls.Add(Me.rbCustom)
        Me.Controls.Add(Me.rbResistencia)
        Me.Controls.Add(Me.lblEdad)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblRP)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblBU)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MgSeparador1)
        Me.DockPadding.All = 3
        Me.Name = "frmNuevoEntrenamiento"
        Me.Text = "_intl_CE_TVNuevoEntrenamiento_"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
