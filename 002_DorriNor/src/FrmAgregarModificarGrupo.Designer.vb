<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgregarModificarGrupo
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txbDescripcionGrupo = New System.Windows.Forms.TextBox
        Me.txbNombreGrupo = New System.Windows.Forms.TextBox
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnAceptar = New CommonUI.MGButton
        Me.btnCancelar = New CommonUI.MGButton
        Me.pbGrupos = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-19, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(188, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "_intl_GRP_Descripción:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-4, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(174, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "_intl_GRP_Nombre:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbDescripcionGrupo
        '
        Me.txbDescripcionGrupo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbDescripcionGrupo.Location = New System.Drawing.Point(172, 35)
        Me.txbDescripcionGrupo.MaxLength = 200
        Me.txbDescripcionGrupo.Multiline = True
        Me.txbDescripcionGrupo.Name = "txbDescripcionGrupo"
        Me.txbDescripcionGrupo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txbDescripcionGrupo.Size = New System.Drawing.Size(234, 45)
        Me.txbDescripcionGrupo.TabIndex = 1
        Me.txbDescripcionGrupo.Text = ""
        '
        'txbNombreGrupo
        '
        Me.txbNombreGrupo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbNombreGrupo.Location = New System.Drawing.Point(172, 11)
        Me.txbNombreGrupo.MaxLength = 50
        Me.txbNombreGrupo.Name = "txbNombreGrupo"
        Me.txbNombreGrupo.Size = New System.Drawing.Size(234, 21)
        Me.txbNombreGrupo.TabIndex = 0
        Me.txbNombreGrupo.Text = ""
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(88, 86)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(352, 6)
        Me.MgSeparador1.TabIndex = 10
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
        Me.btnAceptar.Location = New System.Drawing.Point(213, 99)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(100, 30)
        Me.btnAceptar.TabIndex = 2
        Me.btnAceptar.Text = "_intl_OK_"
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
        Me.btnCancelar.Location = New System.Drawing.Point(322, 99)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 30)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "_intl_Cancelar_"
        '
        'pbGrupos
        '
        Me.pbGrupos.BackColor = System.Drawing.Color.Transparent
        Me.pbGrupos.Location = New System.Drawing.Point(6, 67)
        Me.pbGrupos.Name = "pbGrupos"
        Me.pbGrupos.Size = New System.Drawing.Size(64, 64)
        Me.pbGrupos.TabIndex = 46
        Me.pbGrupos.TabStop = False
        '
        'frmAgregarModificarGrupo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(434, 137)
        Me.Controls.Add(Me.pbGrupos)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txbDescripcionGrupo)
        Me.Controls.Add(Me.txbNombreGrupo)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAgregarModificarGrupo"
        Me.Opacity = 1
        Me.Text = "_intl_GRP_AgregarModificarGrupo_"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txbDescripcionGrupo As System.Windows.Forms.TextBox
    Friend WithEvents txbNombreGrupo As System.Windows.Forms.TextBox
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents pbGrupos As System.Windows.Forms.PictureBox
End Class
