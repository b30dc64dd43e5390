Partial Class VisorDeImagenes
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

    Friend WithEvents LabelNroFotos As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelFecha As System.Windows.Forms.Label
    Friend WithEvents labelTotalFotos As System.Windows.Forms.Label
    Friend WithEvents ButtonIzq As CommonUI.MGButton
    Friend WithEvents ButtonDer As CommonUI.MGButton
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents lnkAgregarFoto As System.Windows.Forms.LinkLabel

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(VisorDeImagenes))
        Me.ButtonDer = New CommonUI.MGButton
        Me.ButtonIzq = New CommonUI.MGButton
        Me.LabelFecha = New System.Windows.Forms.Label
        Me.TextBoxDescripcion = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.labelTotalFotos = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelNroFotos = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblError = New System.Windows.Forms.Label
        Me.lnkAgregarFoto = New System.Windows.Forms.LinkLabel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonDer
        '
        Me.ButtonDer.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.ButtonDer.ColorBorde = System.Drawing.Color.Transparent
        Me.ButtonDer.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.ButtonDer.ColorFinal = System.Drawing.Color.Transparent
        Me.ButtonDer.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.ButtonDer.ColorFinalOver = System.Drawing.Color.Transparent
        Me.ButtonDer.ColorInicial = System.Drawing.Color.Transparent
        Me.ButtonDer.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.ButtonDer.ColorInicialOver = System.Drawing.Color.Transparent
        Me.ButtonDer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDer.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonDer.Location = New System.Drawing.Point(253, 216)
        Me.ButtonDer.MargenIcono = 0
        Me.ButtonDer.Name = "ButtonDer"
        Me.ButtonDer.Size = New System.Drawing.Size(34, 34)
        Me.ButtonDer.TabIndex = 7
        Me.ButtonDer.Text = Nothing
        '
        'ButtonIzq
        '
        Me.ButtonIzq.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.ButtonIzq.ColorBorde = System.Drawing.Color.Transparent
        Me.ButtonIzq.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.ButtonIzq.ColorFinal = System.Drawing.Color.Transparent
        Me.ButtonIzq.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.ButtonIzq.ColorFinalOver = System.Drawing.Color.Transparent
        Me.ButtonIzq.ColorInicial = System.Drawing.Color.Transparent
        Me.ButtonIzq.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.ButtonIzq.ColorInicialOver = System.Drawing.Color.Transparent
        Me.ButtonIzq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonIzq.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonIzq.Location = New System.Drawing.Point(6, 216)
        Me.ButtonIzq.MargenIcono = 0
        Me.ButtonIzq.Name = "ButtonIzq"
        Me.ButtonIzq.Size = New System.Drawing.Size(34, 34)
        Me.ButtonIzq.TabIndex = 6
        Me.ButtonIzq.Text = Nothing
        '
        'LabelFecha
        '
        Me.LabelFecha.BackColor = System.Drawing.Color.Transparent
        Me.LabelFecha.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFecha.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelFecha.Location = New System.Drawing.Point(116, 246)
        Me.LabelFecha.Name = "LabelFecha"
        Me.LabelFecha.Size = New System.Drawing.Size(100, 14)
        Me.LabelFecha.TabIndex = 5
        '
        'TextBoxDescripcion
        '
        Me.TextBoxDescripcion.AutoSize = False
        Me.TextBoxDescripcion.BackColor = System.Drawing.Color.OldLace
        Me.TextBoxDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDescripcion.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDescripcion.Location = New System.Drawing.Point(5, 277)
        Me.TextBoxDescripcion.Multiline = True
        Me.TextBoxDescripcion.Name = "TextBoxDescripcion"
        Me.TextBoxDescripcion.ReadOnly = True
        Me.TextBoxDescripcion.Size = New System.Drawing.Size(285, 40)
        Me.TextBoxDescripcion.TabIndex = 0
        Me.TextBoxDescripcion.TabStop = False
        Me.TextBoxDescripcion.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(-18, 261)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "_intl_VisorI_Informacion_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(2, 247)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "_intl_VisorI_Fecha_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.OldLace
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.labelTotalFotos)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LabelNroFotos)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1.Location = New System.Drawing.Point(41, 222)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(212, 22)
        Me.Panel1.TabIndex = 1
        '
        'labelTotalFotos
        '
        Me.labelTotalFotos.Cursor = System.Windows.Forms.Cursors.Default
        Me.labelTotalFotos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTotalFotos.Location = New System.Drawing.Point(150, 4)
        Me.labelTotalFotos.Name = "labelTotalFotos"
        Me.labelTotalFotos.Size = New System.Drawing.Size(40, 12)
        Me.labelTotalFotos.TabIndex = 7
        Me.labelTotalFotos.Text = "0"
        Me.labelTotalFotos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(116, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "_intl_VisorI_de_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "_intl_VisorI_Foto_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelNroFotos
        '
        Me.LabelNroFotos.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelNroFotos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNroFotos.Location = New System.Drawing.Point(89, 4)
        Me.LabelNroFotos.Name = "LabelNroFotos"
        Me.LabelNroFotos.Size = New System.Drawing.Size(31, 12)
        Me.LabelNroFotos.TabIndex = 5
        Me.LabelNroFotos.Text = "0"
        Me.LabelNroFotos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.NoMove2D
        Me.PictureBox1.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(284, 209)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblError
        '
        Me.lblError.BackColor = System.Drawing.Color.Transparent
        Me.lblError.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Brown
        Me.lblError.Image = CType(resources.GetObject("lblError.Image"), System.Drawing.Image)
        Me.lblError.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblError.Location = New System.Drawing.Point(14, 12)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(265, 100)
        Me.lblError.TabIndex = 8
        Me.lblError.Text = "_intl_VisorI_NoExisteLaImagen_"
        Me.lblError.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lnkAgregarFoto
        '
        Me.lnkAgregarFoto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lnkAgregarFoto.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAgregarFoto.Location = New System.Drawing.Point(13, 143)
        Me.lnkAgregarFoto.Name = "lnkAgregarFoto"
        Me.lnkAgregarFoto.Size = New System.Drawing.Size(265, 23)
        Me.lnkAgregarFoto.TabIndex = 9
        Me.lnkAgregarFoto.TabStop = True
        Me.lnkAgregarFoto.Text = "_intl_VisorI_AgregarFotosCaballo..._"
        Me.lnkAgregarFoto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VisorDeImagenes
        '
        Me.BackColor = System.Drawing.Color.LightGray
        Me.Controls.Add(Me.lnkAgregarFoto)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ButtonDer)
        Me.Controls.Add(Me.ButtonIzq)
        Me.Controls.Add(Me.LabelFecha)
        Me.Controls.Add(Me.TextBoxDescripcion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "VisorDeImagenes"
        Me.Size = New System.Drawing.Size(294, 322)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
