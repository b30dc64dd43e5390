Partial Public Class frmAgregarModificarCategoria
    Inherits CommonUI.VentanaBase

    'Descripción de Form reemplaza al método Dispose() de la clase base.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnCancelar As CommonUI.MGButton
    Friend WithEvents btnAceptar As CommonUI.MGButton
    Friend WithEvents txbPeloAbreviado As System.Windows.Forms.TextBox
    Friend WithEvents comboImagenes As System.Windows.Forms.ImageCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txbCategoria As System.Windows.Forms.TextBox
    Friend WithEvents pbImagen As System.Windows.Forms.PictureBox
    Friend WithEvents ImageListCategorias As System.Windows.Forms.ImageList
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txbCategoria = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnCancelar = New CommonUI.MGButton()
        Me.btnAceptar = New CommonUI.MGButton()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.txbPeloAbreviado = New System.Windows.Forms.TextBox()
        Me.comboImagenes = New System.Windows.Forms.ImageCombo()
        Me.ImageListCategorias = New System.Windows.Forms.ImageList(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pbImagen = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'txbCategoria
        '
        Me.txbCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbCategoria.Location = New System.Drawing.Point(152, 12)
        Me.txbCategoria.MaxLength = 100
        Me.txbCategoria.Name = "txbCategoria"
        Me.txbCategoria.Size = New System.Drawing.Size(188, 21)
        Me.txbCategoria.TabIndex = 0
        Me.txbCategoria.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "_intl_L_Categoria_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-36, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "_intl_Categoria_Abreviacion:_"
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
        Me.btnCancelar.Location = New System.Drawing.Point(253, 105)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 27)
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
        Me.btnAceptar.Location = New System.Drawing.Point(145, 105)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(100, 27)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "_intl_OK_"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Vertical
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(117, 93)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(242, 6)
        Me.MgSeparador1.TabIndex = 7
        '
        'txbPeloAbreviado
        '
        Me.txbPeloAbreviado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbPeloAbreviado.Location = New System.Drawing.Point(152, 38)
        Me.txbPeloAbreviado.MaxLength = 2
        Me.txbPeloAbreviado.Name = "txbPeloAbreviado"
        Me.txbPeloAbreviado.Size = New System.Drawing.Size(27, 21)
        Me.txbPeloAbreviado.TabIndex = 1
        Me.txbPeloAbreviado.Text = ""
        '
        'comboImagenes
        '
        Me.comboImagenes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.comboImagenes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboImagenes.ImageList = Me.ImageListCategorias
        Me.comboImagenes.Location = New System.Drawing.Point(153, 64)
        Me.comboImagenes.Name = "comboImagenes"
        Me.comboImagenes.Size = New System.Drawing.Size(131, 22)
        Me.comboImagenes.TabIndex = 2
        '
        'ImageListCategorias
        '
        Me.ImageListCategorias.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListCategorias.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListCategorias.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-36, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(183, 18)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "_intl_Categoria_Imagen:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbImagen
        '
        Me.pbImagen.BackColor = System.Drawing.Color.Transparent
        Me.pbImagen.Location = New System.Drawing.Point(288, 65)
        Me.pbImagen.Name = "pbImagen"
        Me.pbImagen.Size = New System.Drawing.Size(20, 20)
        Me.pbImagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbImagen.TabIndex = 11
        Me.pbImagen.TabStop = False
        '
        'frmAgregarModificarCategoria
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(357, 137)
        Me.Controls.Add(Me.pbImagen)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.comboImagenes)
        Me.Controls.Add(Me.txbPeloAbreviado)
        Me.Controls.Add(Me.txbCategoria)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAgregarModificarCategoria"
        Me.Opacity = 1
        Me.Text = "_intl_Categoria_TituloAgregarModificarCategoria_"
        Me.ResumeLayout(False)

    End Sub

End Class
