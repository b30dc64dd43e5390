Partial Class frmAgregarModificarRaza
    Inherits CommonUI.VentanaBase

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents radio_SI_MostrarArriba As System.Windows.Forms.RadioButton
    Friend WithEvents radio_NO_MostrarArriba As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents txbRaza As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txbRaza = New System.Windows.Forms.TextBox
        Me.radio_SI_MostrarArriba = New System.Windows.Forms.RadioButton
        Me.radio_NO_MostrarArriba = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCancelar = New CommonUI.MGButton
        Me.btnAceptar = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.SuspendLayout()
        '
        'txbRaza
        '
        Me.txbRaza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbRaza.Location = New System.Drawing.Point(148, 25)
        Me.txbRaza.MaxLength = 100
        Me.txbRaza.Name = "txbRaza"
        Me.txbRaza.Size = New System.Drawing.Size(188, 21)
        Me.txbRaza.TabIndex = 0
        Me.txbRaza.Text = ""
        '
        'radio_SI_MostrarArriba
        '
        Me.radio_SI_MostrarArriba.BackColor = System.Drawing.Color.Transparent
        Me.radio_SI_MostrarArriba.Location = New System.Drawing.Point(149, 54)
        Me.radio_SI_MostrarArriba.Name = "radio_SI_MostrarArriba"
        Me.radio_SI_MostrarArriba.Size = New System.Drawing.Size(81, 19)
        Me.radio_SI_MostrarArriba.TabIndex = 1
        Me.radio_SI_MostrarArriba.Text = "_intl_crioC_Si_"
        '
        'radio_NO_MostrarArriba
        '
        Me.radio_NO_MostrarArriba.BackColor = System.Drawing.Color.Transparent
        Me.radio_NO_MostrarArriba.Checked = True
        Me.radio_NO_MostrarArriba.Location = New System.Drawing.Point(231, 54)
        Me.radio_NO_MostrarArriba.Name = "radio_NO_MostrarArriba"
        Me.radio_NO_MostrarArriba.Size = New System.Drawing.Size(81, 19)
        Me.radio_NO_MostrarArriba.TabIndex = 2
        Me.radio_NO_MostrarArriba.TabStop = True
        Me.radio_NO_MostrarArriba.Text = "_intl_crioC_No_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "_intl_L_Raza:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-41, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "_intl_L_MostrarArriba:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancelar.ColorBorde = System.Drawing.Color.Black
        Me.btnCancelar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCancelar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCancelar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCancelar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCancelar.ColorInicial = System.Drawing.Color.Peru
        Me.btnCancelar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCancelar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(250, 102)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 30)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "_intl_Cancelar_"
        '
        'btnAceptar
        '
        Me.btnAceptar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAceptar.ColorBorde = System.Drawing.Color.Black
        Me.btnAceptar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAceptar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAceptar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAceptar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAceptar.ColorInicial = System.Drawing.Color.Peru
        Me.btnAceptar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAceptar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(142, 102)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(100, 30)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "_intl_OK_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(116, 85)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(242, 6)
        Me.MgSeparador1.TabIndex = 7
        '
        'frmAgregarModificarRaza
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(357, 145)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.radio_NO_MostrarArriba)
        Me.Controls.Add(Me.radio_SI_MostrarArriba)
        Me.Controls.Add(Me.txbRaza)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAgregarModificarRaza"
        Me.Opacity = 1
        Me.Text = "_intl_Breeds_TituloAgregarModificarRaza_"
        Me.ResumeLayout(False)

    End Sub

End Class
