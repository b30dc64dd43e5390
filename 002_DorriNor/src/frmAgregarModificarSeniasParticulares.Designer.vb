Partial Class frmAgregarModificarSeniasParticulares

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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents txbNombreSenia As System.Windows.Forms.TextBox
    Friend WithEvents pictureBoxCuerpo As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBoxCabeza As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBoxPatas As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txbNombreSenia = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCancelar = New CommonUI.MGButton()
        Me.btnAceptar = New CommonUI.MGButton()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.pictureBoxCuerpo = New System.Windows.Forms.PictureBox()
        Me.pictureBoxCabeza = New System.Windows.Forms.PictureBox()
        Me.pictureBoxPatas = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'txbNombreSenia
        '
        Me.txbNombreSenia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbNombreSenia.Location = New System.Drawing.Point(13, 76)
        Me.txbNombreSenia.MaxLength = 100
        Me.txbNombreSenia.Name = "txbNombreSenia"
        Me.txbNombreSenia.Size = New System.Drawing.Size(272, 21)
        Me.txbNombreSenia.TabIndex = 0
        Me.txbNombreSenia.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "_intl_L_Senia:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnCancelar.Location = New System.Drawing.Point(199, 124)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 30)
        Me.btnCancelar.TabIndex = 2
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
        Me.btnAceptar.Location = New System.Drawing.Point(91, 124)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(100, 30)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "_intl_OK_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(76, 109)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(242, 6)
        Me.MgSeparador1.TabIndex = 7
        '
        'pictureBoxCuerpo
        '
        Me.pictureBoxCuerpo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pictureBoxCuerpo.BackColor = System.Drawing.Color.Transparent
        Me.pictureBoxCuerpo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBoxCuerpo.Location = New System.Drawing.Point(125, -2)
        Me.pictureBoxCuerpo.Name = "pictureBoxCuerpo"
        Me.pictureBoxCuerpo.Size = New System.Drawing.Size(118, 76)
        Me.pictureBoxCuerpo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBoxCuerpo.TabIndex = 44
        Me.pictureBoxCuerpo.TabStop = False
        '
        'pictureBoxCabeza
        '
        Me.pictureBoxCabeza.BackColor = System.Drawing.Color.Transparent
        Me.pictureBoxCabeza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBoxCabeza.Location = New System.Drawing.Point(239, 5)
        Me.pictureBoxCabeza.Name = "pictureBoxCabeza"
        Me.pictureBoxCabeza.Size = New System.Drawing.Size(75, 60)
        Me.pictureBoxCabeza.TabIndex = 43
        Me.pictureBoxCabeza.TabStop = False
        '
        'pictureBoxPatas
        '
        Me.pictureBoxPatas.BackColor = System.Drawing.Color.Transparent
        Me.pictureBoxPatas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBoxPatas.Location = New System.Drawing.Point(13, 3)
        Me.pictureBoxPatas.Name = "pictureBoxPatas"
        Me.pictureBoxPatas.Size = New System.Drawing.Size(94, 65)
        Me.pictureBoxPatas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBoxPatas.TabIndex = 42
        Me.pictureBoxPatas.TabStop = False
        '
        'frmAgregarModificarSeniasParticulares
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(318, 162)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txbNombreSenia)
        Me.Controls.Add(Me.pictureBoxCuerpo)
        Me.Controls.Add(Me.pictureBoxCabeza)
        Me.Controls.Add(Me.pictureBoxPatas)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAgregarModificarSeniasParticulares"
        Me.Opacity = 1
        Me.Text = "_intl_Senias_TituloAgregarModificarSenias_"
        Me.ResumeLayout(False)

    End Sub

End Class
