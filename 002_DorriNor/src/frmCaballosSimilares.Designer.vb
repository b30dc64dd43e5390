Partial Public Class frmCaballosSimilares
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

    Friend WithEvents lblCantidad As System.Windows.Forms.Label
    Friend WithEvents lvCaballos As System.Windows.Forms.ListView
    Friend WithEvents colNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRP As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBU As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRaza As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNacimiento As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSexo As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnCerrar As CommonUI.MGButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblCantidad = New System.Windows.Forms.Label()
        Me.lvCaballos = New System.Windows.Forms.ListView()
        Me.colNombre = New System.Windows.Forms.ColumnHeader()
        Me.colRP = New System.Windows.Forms.ColumnHeader()
        Me.colBU = New System.Windows.Forms.ColumnHeader()
        Me.colRaza = New System.Windows.Forms.ColumnHeader()
        Me.colNacimiento = New System.Windows.Forms.ColumnHeader()
        Me.colSexo = New System.Windows.Forms.ColumnHeader()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.btnCerrar = New CommonUI.MGButton()
        Me.SuspendLayout()
        '
        'lblCantidad
        '
        Me.lblCantidad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCantidad.BackColor = System.Drawing.Color.Transparent
        Me.lblCantidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidad.Location = New System.Drawing.Point(12, 10)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(580, 20)
        Me.lblCantidad.TabIndex = 0
        Me.lblCantidad.Text = "_intl_SIM_CaballosEncontrados_"
        Me.lblCantidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvCaballos
        '
        Me.lvCaballos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvCaballos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvCaballos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNombre, Me.colRP, Me.colBU, Me.colRaza, Me.colNacimiento, Me.colSexo})
        Me.lvCaballos.FullRowSelect = True
        Me.lvCaballos.GridLines = True
        Me.lvCaballos.HideSelection = False
        Me.lvCaballos.Location = New System.Drawing.Point(12, 34)
        Me.lvCaballos.Name = "lvCaballos"
        Me.lvCaballos.Size = New System.Drawing.Size(600, 230)
        Me.lvCaballos.TabIndex = 1
        Me.lvCaballos.MultiSelect = False
        Me.lvCaballos.View = System.Windows.Forms.View.Details
        '
        'colNombre
        '
        Me.colNombre.Text = "_intl_Columnas_Nombre_"
        Me.colNombre.Width = 170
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
        'colRaza
        '
        Me.colRaza.Text = "_intl_Column_Raza_"
        Me.colRaza.Width = 100
        '
        'colNacimiento
        '
        Me.colNacimiento.Text = "_intl_Columnas_Nacimiento_"
        Me.colNacimiento.Width = 90
        '
        'colSexo
        '
        Me.colSexo.Text = "_intl_Column_Sexo_"
        Me.colSexo.Width = 70
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(12, 272)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(600, 7)
        Me.MgSeparador1.TabIndex = 2
        '
        'btnCerrar
        '
        Me.btnCerrar.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.ColorBorde = System.Drawing.Color.Black
        Me.btnCerrar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCerrar.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCerrar.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCerrar.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCerrar.ColorInicial = System.Drawing.Color.Peru
        Me.btnCerrar.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCerrar.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCerrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Location = New System.Drawing.Point(486, 286)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(126, 32)
        Me.btnCerrar.TabIndex = 3
        Me.btnCerrar.Text = "_intl_SIM_Cerrar_"
        '
        'frmCaballosSimilares
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(624, 328)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opacity = 1
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_SIM_TituloCaballosSimilares_"
        Me.TopMost = True
        Me.Controls.Add(Me.lblCantidad)
        Me.Controls.Add(Me.lvCaballos)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnCerrar)
        Me.Name = "frmCaballosSimilares"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
