Partial Public Class frmSeleccCaballo
    Inherits CommonUI.VentanaBase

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

    Friend WithEvents lvCaballos As System.Windows.Forms.ListView
    Friend WithEvents colNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRP As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBU As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNacimiento As System.Windows.Forms.ColumnHeader
    Friend WithEvents colPelo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblBuscar As System.Windows.Forms.Label
    Friend WithEvents txtBuscar As System.Windows.Forms.TextBox
    Friend WithEvents pbBuscar As System.Windows.Forms.PictureBox
    Friend WithEvents lnkIngresoRapido As System.Windows.Forms.LinkLabel
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents btnCancelar As CommonUI.MGButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lvCaballos = New System.Windows.Forms.ListView()
        Me.colNombre = New System.Windows.Forms.ColumnHeader()
        Me.colRP = New System.Windows.Forms.ColumnHeader()
        Me.colBU = New System.Windows.Forms.ColumnHeader()
        Me.colNacimiento = New System.Windows.Forms.ColumnHeader()
        Me.colPelo = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblBuscar = New System.Windows.Forms.Label()
        Me.txtBuscar = New System.Windows.Forms.TextBox()
        Me.pbBuscar = New System.Windows.Forms.PictureBox()
        Me.lnkIngresoRapido = New System.Windows.Forms.LinkLabel()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.btnAceptar = New CommonUI.MGButton()
        Me.btnCancelar = New CommonUI.MGButton()
        Me.SuspendLayout()
        '
        'pbBuscar
        '
        Me.pbBuscar.BackColor = System.Drawing.Color.Transparent
        Me.pbBuscar.Location = New System.Drawing.Point(14, 16)
        Me.pbBuscar.Name = "pbBuscar"
        Me.pbBuscar.Size = New System.Drawing.Size(16, 16)
        Me.pbBuscar.TabIndex = 0
        Me.pbBuscar.TabStop = False
        '
        'lblBuscar
        '
        Me.lblBuscar.BackColor = System.Drawing.Color.Transparent
        Me.lblBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuscar.Location = New System.Drawing.Point(34, 14)
        Me.lblBuscar.Name = "lblBuscar"
        Me.lblBuscar.Size = New System.Drawing.Size(150, 20)
        Me.lblBuscar.TabIndex = 1
        Me.lblBuscar.Text = "_intl_SEL_BuscarPorNombre_"
        Me.lblBuscar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuscar
        '
        Me.txtBuscar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBuscar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBuscar.Location = New System.Drawing.Point(190, 14)
        Me.txtBuscar.Name = "txtBuscar"
        Me.txtBuscar.Size = New System.Drawing.Size(370, 21)
        Me.txtBuscar.TabIndex = 2
        '
        'lvCaballos
        '
        Me.lvCaballos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvCaballos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvCaballos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNombre, Me.colRP, Me.colBU, Me.colNacimiento, Me.colPelo})
        Me.lvCaballos.FullRowSelect = True
        Me.lvCaballos.GridLines = True
        Me.lvCaballos.HideSelection = False
        Me.lvCaballos.Location = New System.Drawing.Point(14, 44)
        Me.lvCaballos.MultiSelect = False
        Me.lvCaballos.Name = "lvCaballos"
        Me.lvCaballos.Size = New System.Drawing.Size(546, 300)
        Me.lvCaballos.SmallImageList = Me.ImageList1
        Me.lvCaballos.TabIndex = 3
        Me.lvCaballos.View = System.Windows.Forms.View.Details
        '
        'colNombre
        '
        Me.colNombre.Text = "_intl_Columnas_Nombre_"
        Me.colNombre.Width = 190
        '
        'colRP
        '
        Me.colRP.Text = "_intl_Columnas_RP_"
        Me.colRP.Width = 70
        '
        'colBU
        '
        Me.colBU.Text = "_intl_Columnas_BU_"
        Me.colBU.Width = 80
        '
        'colNacimiento
        '
        Me.colNacimiento.Text = "_intl_Columnas_Nacimiento_"
        Me.colNacimiento.Width = 90
        '
        'colPelo
        '
        Me.colPelo.Text = "_intl_Columnas_Pelo_"
        Me.colPelo.Width = 90
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'lnkIngresoRapido
        '
        Me.lnkIngresoRapido.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkIngresoRapido.BackColor = System.Drawing.Color.Transparent
        Me.lnkIngresoRapido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkIngresoRapido.Location = New System.Drawing.Point(14, 350)
        Me.lnkIngresoRapido.Name = "lnkIngresoRapido"
        Me.lnkIngresoRapido.Size = New System.Drawing.Size(300, 19)
        Me.lnkIngresoRapido.TabIndex = 4
        Me.lnkIngresoRapido.TabStop = True
        Me.lnkIngresoRapido.Text = "_intl_SEL_IngresoRapido..._"
        Me.lnkIngresoRapido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkIngresoRapido.Visible = False
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(14, 374)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(546, 7)
        Me.MgSeparador1.TabIndex = 5
        '
        'btnAceptar
        '
        Me.btnAceptar.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.ColorBorde = System.Drawing.Color.Black
        Me.btnAceptar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAceptar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAceptar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAceptar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAceptar.ColorInicial = System.Drawing.Color.Peru
        Me.btnAceptar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAceptar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(300, 388)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(126, 32)
        Me.btnAceptar.TabIndex = 6
        Me.btnAceptar.Text = "_intl_SEL_Aceptar_"
        '
        'btnCancelar
        '
        Me.btnCancelar.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.ColorBorde = System.Drawing.Color.Black
        Me.btnCancelar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCancelar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCancelar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCancelar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCancelar.ColorInicial = System.Drawing.Color.Peru
        Me.btnCancelar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCancelar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(434, 388)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(126, 32)
        Me.btnCancelar.TabIndex = 7
        Me.btnCancelar.Text = "_intl_SEL_Cancelar_"
        '
        'frmSeleccCaballo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(574, 430)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.lnkIngresoRapido)
        Me.Controls.Add(Me.lvCaballos)
        Me.Controls.Add(Me.txtBuscar)
        Me.Controls.Add(Me.lblBuscar)
        Me.Controls.Add(Me.pbBuscar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmSeleccCaballo"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "_intl_SEL_TituloSeleccionarCaballo_"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
