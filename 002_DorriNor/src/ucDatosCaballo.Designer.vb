<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDatosCaballo
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents lblADN As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents LabelRaza As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents LabelCabaña As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LabelBU As System.Windows.Forms.TextBox
    Friend WithEvents LabelRP As System.Windows.Forms.TextBox
    Friend WithEvents LabelPropietario As System.Windows.Forms.TextBox
    Friend WithEvents LabelCriador As System.Windows.Forms.TextBox
    Friend WithEvents LabelNacimiento As System.Windows.Forms.TextBox
    Friend WithEvents LabelPelo As System.Windows.Forms.TextBox
    Friend WithEvents LabelDomador As System.Windows.Forms.TextBox
    Friend WithEvents LabelDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNombre As CommonUI.MGBar
    Friend WithEvents lnkEditarInformacion As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCategoria As System.Windows.Forms.Label
    Friend WithEvents lblNombreCategoria As System.Windows.Forms.Label
    Friend WithEvents pbCategoria As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelMicrochip As System.Windows.Forms.TextBox
    Friend WithEvents lblDescCustom2 As System.Windows.Forms.Label
    Friend WithEvents lblCustom2 As System.Windows.Forms.Label
    Friend WithEvents lblDescCustom1 As System.Windows.Forms.Label
    Friend WithEvents lblCustom1 As System.Windows.Forms.Label
    Friend WithEvents lblDescVendido As System.Windows.Forms.TextBox
    Friend WithEvents lblDescMuerto As System.Windows.Forms.TextBox
    Friend WithEvents lblDescCastrado As System.Windows.Forms.TextBox
    Friend WithEvents lblFechaVendido As System.Windows.Forms.TextBox
    Friend WithEvents lblFechaMuerto As System.Windows.Forms.TextBox
    Friend WithEvents pbVendido As System.Windows.Forms.PictureBox
    Friend WithEvents pbMuerto As System.Windows.Forms.PictureBox
    Friend WithEvents pbCastrado As System.Windows.Forms.PictureBox
    Friend WithEvents grpEstadoActual As System.Windows.Forms.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblADN = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.LabelRaza = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.LabelCabaña = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.LabelBU = New System.Windows.Forms.TextBox
        Me.LabelRP = New System.Windows.Forms.TextBox
        Me.LabelPropietario = New System.Windows.Forms.TextBox
        Me.LabelCriador = New System.Windows.Forms.TextBox
        Me.LabelNacimiento = New System.Windows.Forms.TextBox
        Me.LabelPelo = New System.Windows.Forms.TextBox
        Me.LabelDomador = New System.Windows.Forms.TextBox
        Me.LabelDescripcion = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblNombre = New CommonUI.MGBar
        Me.lnkEditarInformacion = New System.Windows.Forms.LinkLabel
        Me.lblCategoria = New System.Windows.Forms.Label
        Me.pbCategoria = New System.Windows.Forms.PictureBox
        Me.lblNombreCategoria = New System.Windows.Forms.Label
        Me.LabelMicrochip = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpEstadoActual = New System.Windows.Forms.GroupBox
        Me.lblDescCustom2 = New System.Windows.Forms.Label
        Me.lblCustom2 = New System.Windows.Forms.Label
        Me.lblDescCustom1 = New System.Windows.Forms.Label
        Me.lblCustom1 = New System.Windows.Forms.Label
        Me.lblDescVendido = New System.Windows.Forms.TextBox
        Me.lblDescMuerto = New System.Windows.Forms.TextBox
        Me.lblDescCastrado = New System.Windows.Forms.TextBox
        Me.lblFechaVendido = New System.Windows.Forms.TextBox
        Me.lblFechaMuerto = New System.Windows.Forms.TextBox
        Me.pbVendido = New System.Windows.Forms.PictureBox
        Me.pbMuerto = New System.Windows.Forms.PictureBox
        Me.pbCastrado = New System.Windows.Forms.PictureBox
        Me.grpEstadoActual.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblADN
        '
        Me.lblADN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblADN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblADN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblADN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADN.ForeColor = System.Drawing.Color.Black
        Me.lblADN.Location = New System.Drawing.Point(115, 158)
        Me.lblADN.Name = "lblADN"
        Me.lblADN.ReadOnly = True
        Me.lblADN.Size = New System.Drawing.Size(308, 21)
        Me.lblADN.TabIndex = 6
        Me.lblADN.Text = ""
        Me.lblADN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(-59, 160)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(169, 16)
        Me.Label32.TabIndex = 80
        Me.Label32.Text = "_intl_Datos_RegADN:_"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRaza
        '
        Me.LabelRaza.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRaza.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelRaza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRaza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRaza.ForeColor = System.Drawing.Color.Black
        Me.LabelRaza.Location = New System.Drawing.Point(287, 112)
        Me.LabelRaza.Name = "LabelRaza"
        Me.LabelRaza.ReadOnly = True
        Me.LabelRaza.Size = New System.Drawing.Size(136, 21)
        Me.LabelRaza.TabIndex = 5
        Me.LabelRaza.Text = ""
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(222, 114)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 16)
        Me.Label31.TabIndex = 78
        Me.Label31.Text = "_intl_Datos_Raza:_"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelCabaña
        '
        Me.LabelCabaña.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCabaña.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCabaña.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCabaña.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCabaña.ForeColor = System.Drawing.Color.Black
        Me.LabelCabaña.Location = New System.Drawing.Point(115, 254)
        Me.LabelCabaña.Name = "LabelCabaña"
        Me.LabelCabaña.ReadOnly = True
        Me.LabelCabaña.Size = New System.Drawing.Size(308, 21)
        Me.LabelCabaña.TabIndex = 10
        Me.LabelCabaña.Text = ""
        Me.LabelCabaña.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(-65, 257)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(175, 14)
        Me.Label14.TabIndex = 76
        Me.Label14.Text = "_intl_Datos_Cabaña:_"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelBU
        '
        Me.LabelBU.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelBU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelBU.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBU.ForeColor = System.Drawing.Color.Black
        Me.LabelBU.Location = New System.Drawing.Point(115, 45)
        Me.LabelBU.Name = "LabelBU"
        Me.LabelBU.ReadOnly = True
        Me.LabelBU.Size = New System.Drawing.Size(161, 21)
        Me.LabelBU.TabIndex = 1
        Me.LabelBU.Text = ""
        '
        'LabelRP
        '
        Me.LabelRP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRP.ForeColor = System.Drawing.Color.Black
        Me.LabelRP.Location = New System.Drawing.Point(322, 45)
        Me.LabelRP.Name = "LabelRP"
        Me.LabelRP.ReadOnly = True
        Me.LabelRP.Size = New System.Drawing.Size(101, 21)
        Me.LabelRP.TabIndex = 2
        Me.LabelRP.Text = ""
        Me.LabelRP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelPropietario
        '
        Me.LabelPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPropietario.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelPropietario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPropietario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPropietario.ForeColor = System.Drawing.Color.Black
        Me.LabelPropietario.Location = New System.Drawing.Point(115, 230)
        Me.LabelPropietario.Name = "LabelPropietario"
        Me.LabelPropietario.ReadOnly = True
        Me.LabelPropietario.Size = New System.Drawing.Size(308, 21)
        Me.LabelPropietario.TabIndex = 9
        Me.LabelPropietario.Text = ""
        Me.LabelPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelCriador
        '
        Me.LabelCriador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCriador.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCriador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCriador.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCriador.ForeColor = System.Drawing.Color.Black
        Me.LabelCriador.Location = New System.Drawing.Point(115, 206)
        Me.LabelCriador.Name = "LabelCriador"
        Me.LabelCriador.ReadOnly = True
        Me.LabelCriador.Size = New System.Drawing.Size(308, 21)
        Me.LabelCriador.TabIndex = 8
        Me.LabelCriador.Text = ""
        Me.LabelCriador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNacimiento
        '
        Me.LabelNacimiento.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelNacimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNacimiento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNacimiento.ForeColor = System.Drawing.Color.Black
        Me.LabelNacimiento.Location = New System.Drawing.Point(115, 112)
        Me.LabelNacimiento.Name = "LabelNacimiento"
        Me.LabelNacimiento.ReadOnly = True
        Me.LabelNacimiento.Size = New System.Drawing.Size(98, 21)
        Me.LabelNacimiento.TabIndex = 4
        Me.LabelNacimiento.Text = ""
        Me.LabelNacimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelPelo
        '
        Me.LabelPelo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPelo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelPelo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPelo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPelo.ForeColor = System.Drawing.Color.Black
        Me.LabelPelo.Location = New System.Drawing.Point(115, 69)
        Me.LabelPelo.Multiline = True
        Me.LabelPelo.Name = "LabelPelo"
        Me.LabelPelo.ReadOnly = True
        Me.LabelPelo.Size = New System.Drawing.Size(308, 39)
        Me.LabelPelo.TabIndex = 3
        Me.LabelPelo.Text = ""
        '
        'LabelDomador
        '
        Me.LabelDomador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDomador.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDomador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDomador.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDomador.ForeColor = System.Drawing.Color.Black
        Me.LabelDomador.Location = New System.Drawing.Point(115, 278)
        Me.LabelDomador.Name = "LabelDomador"
        Me.LabelDomador.ReadOnly = True
        Me.LabelDomador.Size = New System.Drawing.Size(308, 21)
        Me.LabelDomador.TabIndex = 11
        Me.LabelDomador.Text = ""
        Me.LabelDomador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelDescripcion
        '
        Me.LabelDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDescripcion.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDescripcion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescripcion.ForeColor = System.Drawing.Color.Black
        Me.LabelDescripcion.Location = New System.Drawing.Point(21, 325)
        Me.LabelDescripcion.Multiline = True
        Me.LabelDescripcion.Name = "LabelDescripcion"
        Me.LabelDescripcion.ReadOnly = True
        Me.LabelDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LabelDescripcion.Size = New System.Drawing.Size(402, 60)
        Me.LabelDescripcion.TabIndex = 13
        Me.LabelDescripcion.Text = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(-68, 280)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(178, 16)
        Me.Label12.TabIndex = 66
        Me.Label12.Text = "_intl_Datos_Domador:_"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(-65, 233)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(175, 14)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "_intl_Datos_Propietario:_"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(-59, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(169, 16)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "_intl_Datos_Nacimiento:_"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(-58, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(168, 12)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "_intl_Datos_Pelo:_"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(284, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "_intl_Datos_RP:_"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(-5, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 14)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "_intl_Datos_BU:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 308)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(207, 16)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "_intl_Datos_Comentario:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-65, 209)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 14)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "_intl_Datos_Criador:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Transparent
        Me.lblNombre.ColorFinal = System.Drawing.Color.Sienna
        Me.lblNombre.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.lblNombre.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.lblNombre.ColorInicialDisabled = System.Drawing.Color.Maroon
        Me.lblNombre.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblNombre.Location = New System.Drawing.Point(5, 0)
        Me.lblNombre.MargenIcono = 7
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(431, 39)
        Me.lblNombre.TabIndex = 83
        Me.lblNombre.Text = Nothing
        '
        'lnkEditarInformacion
        '
        Me.lnkEditarInformacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkEditarInformacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkEditarInformacion.Location = New System.Drawing.Point(219, 389)
        Me.lnkEditarInformacion.Name = "lnkEditarInformacion"
        Me.lnkEditarInformacion.Size = New System.Drawing.Size(204, 17)
        Me.lnkEditarInformacion.TabIndex = 84
        Me.lnkEditarInformacion.TabStop = True
        Me.lnkEditarInformacion.Text = "_intl_EditarInformacion..._"
        Me.lnkEditarInformacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCategoria
        '
        Me.lblCategoria.BackColor = System.Drawing.Color.Transparent
        Me.lblCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoria.Location = New System.Drawing.Point(-68, 138)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(178, 16)
        Me.lblCategoria.TabIndex = 85
        Me.lblCategoria.Text = "_intl_Datos_Categoria:_"
        Me.lblCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbCategoria
        '
        Me.pbCategoria.BackColor = System.Drawing.Color.Transparent
        Me.pbCategoria.Location = New System.Drawing.Point(115, 136)
        Me.pbCategoria.Name = "pbCategoria"
        Me.pbCategoria.Size = New System.Drawing.Size(20, 20)
        Me.pbCategoria.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbCategoria.TabIndex = 86
        Me.pbCategoria.TabStop = False
        '
        'lblNombreCategoria
        '
        Me.lblNombreCategoria.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreCategoria.Location = New System.Drawing.Point(140, 138)
        Me.lblNombreCategoria.Name = "lblNombreCategoria"
        Me.lblNombreCategoria.Size = New System.Drawing.Size(281, 16)
        Me.lblNombreCategoria.TabIndex = 87
        Me.lblNombreCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMicrochip
        '
        Me.LabelMicrochip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMicrochip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelMicrochip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMicrochip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMicrochip.ForeColor = System.Drawing.Color.Black
        Me.LabelMicrochip.Location = New System.Drawing.Point(115, 182)
        Me.LabelMicrochip.Name = "LabelMicrochip"
        Me.LabelMicrochip.ReadOnly = True
        Me.LabelMicrochip.Size = New System.Drawing.Size(308, 21)
        Me.LabelMicrochip.TabIndex = 7
        Me.LabelMicrochip.Text = ""
        Me.LabelMicrochip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-31, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 16)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "_intl_Datos_Microchip:_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpEstadoActual
        '
        Me.grpEstadoActual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpEstadoActual.BackColor = System.Drawing.Color.Transparent
        Me.grpEstadoActual.Controls.Add(Me.lblDescCustom2)
        Me.grpEstadoActual.Controls.Add(Me.lblCustom2)
        Me.grpEstadoActual.Controls.Add(Me.lblDescCustom1)
        Me.grpEstadoActual.Controls.Add(Me.lblCustom1)
        Me.grpEstadoActual.Controls.Add(Me.lblDescVendido)
        Me.grpEstadoActual.Controls.Add(Me.lblDescMuerto)
        Me.grpEstadoActual.Controls.Add(Me.lblDescCastrado)
        Me.grpEstadoActual.Controls.Add(Me.lblFechaVendido)
        Me.grpEstadoActual.Controls.Add(Me.lblFechaMuerto)
        Me.grpEstadoActual.Controls.Add(Me.pbVendido)
        Me.grpEstadoActual.Controls.Add(Me.pbMuerto)
        Me.grpEstadoActual.Controls.Add(Me.pbCastrado)
        Me.grpEstadoActual.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEstadoActual.Location = New System.Drawing.Point(21, 404)
        Me.grpEstadoActual.Name = "grpEstadoActual"
        Me.grpEstadoActual.Size = New System.Drawing.Size(402, 139)
        Me.grpEstadoActual.TabIndex = 89
        Me.grpEstadoActual.TabStop = False
        Me.grpEstadoActual.Text = "_intl_Datos_EstadoActual_"
        '
        'lblDescCustom2
        '
        Me.lblDescCustom2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescCustom2.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.lblDescCustom2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescCustom2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescCustom2.Location = New System.Drawing.Point(114, 110)
        Me.lblDescCustom2.Name = "lblDescCustom2"
        Me.lblDescCustom2.Size = New System.Drawing.Size(276, 18)
        Me.lblDescCustom2.TabIndex = 13
        Me.lblDescCustom2.Text = "lblCustom2"
        Me.lblDescCustom2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCustom2
        '
        Me.lblCustom2.BackColor = System.Drawing.Color.Transparent
        Me.lblCustom2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustom2.Location = New System.Drawing.Point(4, 110)
        Me.lblCustom2.Name = "lblCustom2"
        Me.lblCustom2.Size = New System.Drawing.Size(108, 18)
        Me.lblCustom2.TabIndex = 12
        Me.lblCustom2.Text = "lblFechaCustom2"
        Me.lblCustom2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescCustom1
        '
        Me.lblDescCustom1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescCustom1.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.lblDescCustom1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescCustom1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescCustom1.Location = New System.Drawing.Point(114, 86)
        Me.lblDescCustom1.Name = "lblDescCustom1"
        Me.lblDescCustom1.Size = New System.Drawing.Size(276, 18)
        Me.lblDescCustom1.TabIndex = 11
        Me.lblDescCustom1.Text = "lblCustom1"
        Me.lblDescCustom1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCustom1
        '
        Me.lblCustom1.BackColor = System.Drawing.Color.Transparent
        Me.lblCustom1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustom1.Location = New System.Drawing.Point(4, 86)
        Me.lblCustom1.Name = "lblCustom1"
        Me.lblCustom1.Size = New System.Drawing.Size(108, 18)
        Me.lblCustom1.TabIndex = 10
        Me.lblCustom1.Text = "lblFechaCustom1"
        Me.lblCustom1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescVendido
        '
        Me.lblDescVendido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescVendido.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.lblDescVendido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescVendido.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescVendido.Location = New System.Drawing.Point(114, 62)
        Me.lblDescVendido.Name = "lblDescVendido"
        Me.lblDescVendido.Size = New System.Drawing.Size(276, 18)
        Me.lblDescVendido.TabIndex = 8
        Me.lblDescVendido.Text = "lblDescVendido"
        '
        'lblDescMuerto
        '
        Me.lblDescMuerto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescMuerto.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.lblDescMuerto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescMuerto.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescMuerto.Location = New System.Drawing.Point(114, 39)
        Me.lblDescMuerto.Name = "lblDescMuerto"
        Me.lblDescMuerto.Size = New System.Drawing.Size(276, 18)
        Me.lblDescMuerto.TabIndex = 7
        Me.lblDescMuerto.Text = "lblDescMuerto"
        '
        'lblDescCastrado
        '
        Me.lblDescCastrado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescCastrado.BackColor = System.Drawing.Color.PapayaWhip
        Me.lblDescCastrado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescCastrado.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescCastrado.Location = New System.Drawing.Point(44, 16)
        Me.lblDescCastrado.Name = "lblDescCastrado"
        Me.lblDescCastrado.Size = New System.Drawing.Size(346, 18)
        Me.lblDescCastrado.TabIndex = 6
        Me.lblDescCastrado.Text = "lblDescCastrado"
        '
        'lblFechaVendido
        '
        Me.lblFechaVendido.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.lblFechaVendido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFechaVendido.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaVendido.Location = New System.Drawing.Point(44, 62)
        Me.lblFechaVendido.Name = "lblFechaVendido"
        Me.lblFechaVendido.Size = New System.Drawing.Size(68, 18)
        Me.lblFechaVendido.TabIndex = 5
        Me.lblFechaVendido.Text = "lblFechaVendido"
        '
        'lblFechaMuerto
        '
        Me.lblFechaMuerto.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.lblFechaMuerto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFechaMuerto.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaMuerto.Location = New System.Drawing.Point(44, 39)
        Me.lblFechaMuerto.Name = "lblFechaMuerto"
        Me.lblFechaMuerto.Size = New System.Drawing.Size(68, 18)
        Me.lblFechaMuerto.TabIndex = 4
        Me.lblFechaMuerto.Text = "lblFechaMuerto"
        '
        'pbVendido
        '
        Me.pbVendido.BackColor = System.Drawing.Color.Transparent
        Me.pbVendido.Location = New System.Drawing.Point(16, 59)
        Me.pbVendido.Name = "pbVendido"
        Me.pbVendido.Size = New System.Drawing.Size(23, 23)
        Me.pbVendido.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbVendido.TabIndex = 2
        Me.pbVendido.TabStop = False
        '
        'pbMuerto
        '
        Me.pbMuerto.BackColor = System.Drawing.Color.Transparent
        Me.pbMuerto.Location = New System.Drawing.Point(16, 36)
        Me.pbMuerto.Name = "pbMuerto"
        Me.pbMuerto.Size = New System.Drawing.Size(23, 23)
        Me.pbMuerto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbMuerto.TabIndex = 1
        Me.pbMuerto.TabStop = False
        '
        'pbCastrado
        '
        Me.pbCastrado.BackColor = System.Drawing.Color.Transparent
        Me.pbCastrado.Location = New System.Drawing.Point(16, 13)
        Me.pbCastrado.Name = "pbCastrado"
        Me.pbCastrado.Size = New System.Drawing.Size(23, 23)
        Me.pbCastrado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCastrado.TabIndex = 0
        Me.pbCastrado.TabStop = False
        '
        'ucDatosCaballo
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.grpEstadoActual)
        Me.Controls.Add(Me.lblADN)
        Me.Controls.Add(Me.LabelMicrochip)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblNombreCategoria)
        Me.Controls.Add(Me.pbCategoria)
        Me.Controls.Add(Me.lblCategoria)
        Me.Controls.Add(Me.lnkEditarInformacion)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.LabelRaza)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.LabelCabaña)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LabelBU)
        Me.Controls.Add(Me.LabelRP)
        Me.Controls.Add(Me.LabelPropietario)
        Me.Controls.Add(Me.LabelCriador)
        Me.Controls.Add(Me.LabelNacimiento)
        Me.Controls.Add(Me.LabelPelo)
        Me.Controls.Add(Me.LabelDomador)
        Me.Controls.Add(Me.LabelDescripcion)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.DockPadding.Left = 5
        Me.DockPadding.Right = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucDatosCaballo"
        Me.Size = New System.Drawing.Size(441, 555)
        Me.grpEstadoActual.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
