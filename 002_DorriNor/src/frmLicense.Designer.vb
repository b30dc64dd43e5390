Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmLicense
#Region "Código generado por el Diseñador de Windows Forms "
	Public Sub New()
		MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        
    End Sub
    'Form reemplaza a Dispose para limpiar la lista de componentes.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	Friend WithEvents txtLicenseOUT As System.Windows.Forms.TextBox
	Friend WithEvents txtLicenseIN As System.Windows.Forms.TextBox
    Friend WithEvents btnCopiar As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnActivar As CommonUI.MGButton
    Friend WithEvents txtSalir As CommonUI.MGButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLicense))
        Me.txtLicenseOUT = New System.Windows.Forms.TextBox
        Me.txtLicenseIN = New System.Windows.Forms.TextBox
        Me.btnCopiar = New CommonUI.MGButton
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnActivar = New CommonUI.MGButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSalir = New CommonUI.MGButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtLicenseOUT
        '
        Me.txtLicenseOUT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLicenseOUT.Location = New System.Drawing.Point(12, 122)
        Me.txtLicenseOUT.Multiline = True
        Me.txtLicenseOUT.Name = "txtLicenseOUT"
        Me.txtLicenseOUT.ReadOnly = True
        Me.txtLicenseOUT.Size = New System.Drawing.Size(397, 78)
        Me.txtLicenseOUT.TabIndex = 0
        Me.txtLicenseOUT.Text = ""
        '
        'txtLicenseIN
        '
        Me.txtLicenseIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLicenseIN.Location = New System.Drawing.Point(11, 297)
        Me.txtLicenseIN.Multiline = True
        Me.txtLicenseIN.Name = "txtLicenseIN"
        Me.txtLicenseIN.Size = New System.Drawing.Size(469, 67)
        Me.txtLicenseIN.TabIndex = 1
        Me.txtLicenseIN.Text = ""
        '
        'btnCopiar
        '
        Me.btnCopiar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCopiar.ColorBorde = System.Drawing.Color.Black
        Me.btnCopiar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCopiar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCopiar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCopiar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCopiar.ColorInicial = System.Drawing.Color.Peru
        Me.btnCopiar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCopiar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCopiar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopiar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCopiar.Location = New System.Drawing.Point(414, 123)
        Me.btnCopiar.Name = "btnCopiar"
        Me.btnCopiar.Size = New System.Drawing.Size(66, 40)
        Me.btnCopiar.TabIndex = 2
        Me.btnCopiar.Text = "Copiar (Ctrl + C)"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(42, 213)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(455, 8)
        Me.MgSeparador1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(195, 19)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "_intl_LIC_TextoAenviar:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Brown
        Me.Label2.Location = New System.Drawing.Point(12, 231)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(284, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "_intl_LIC_IngreseAquíLaLicencia_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnActivar
        '
        Me.btnActivar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnActivar.ColorBorde = System.Drawing.Color.Black
        Me.btnActivar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnActivar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnActivar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnActivar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnActivar.ColorInicial = System.Drawing.Color.Peru
        Me.btnActivar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnActivar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnActivar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnActivar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnActivar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivar.Location = New System.Drawing.Point(247, 376)
        Me.btnActivar.Name = "btnActivar"
        Me.btnActivar.Size = New System.Drawing.Size(100, 30)
        Me.btnActivar.TabIndex = 6
        Me.btnActivar.Text = "Activar CRIO"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(457, 43)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Nota: Tenga cuidado de ingresar el texto tal cual se le fue enviado. Se recomiend" & _
            "a que copie el texto recibido (Ctrl + C)y lo pegue aquí (Ctrl + V)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSalir
        '
        Me.txtSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSalir.ColorBorde = System.Drawing.Color.Black
        Me.txtSalir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.txtSalir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.txtSalir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.txtSalir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.txtSalir.ColorInicial = System.Drawing.Color.Peru
        Me.txtSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.txtSalir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.txtSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtSalir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.txtSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalir.Location = New System.Drawing.Point(356, 376)
        Me.txtSalir.Name = "txtSalir"
        Me.txtSalir.Size = New System.Drawing.Size(123, 30)
        Me.txtSalir.TabIndex = 8
        Me.txtSalir.Text = "Salir SIN Activar"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(497, 83)
        Me.Panel1.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(82, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(401, 65)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Si usted aquirió una licencia, por favor envie por correo el texto seleccionado y" & _
            " espere a que se le provea una clave.  Si adquirió más de una licencia, deberá r" & _
            "epetir el proceso desde cada una de las máquinas en las que desee instalar CRIO."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(63, 63)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frmLicense
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(497, 418)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtSalir)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnActivar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnCopiar)
        Me.Controls.Add(Me.txtLicenseIN)
        Me.Controls.Add(Me.txtLicenseOUT)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmLicense"
        Me.Opacity = 1
        Me.Text = "_intl_TituloLicencia_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
