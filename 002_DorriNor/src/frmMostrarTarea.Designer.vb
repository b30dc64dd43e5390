Partial Class frmMostrarTarea
    Inherits CommonUI.VentanaBase

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblFecha As System.Windows.Forms.Label
    Friend WithEvents lvInvolucrados As System.Windows.Forms.ListView
    Friend WithEvents lblRealizada As System.Windows.Forms.Label
    Friend WithEvents lblHora As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnCambiarEstado As CommonUI.MGButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnModificarTarea As CommonUI.MGButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDescripcion As System.Windows.Forms.Label
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lvInvolucrados = New System.Windows.Forms.ListView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCambiarEstado = New CommonUI.MGButton
        Me.lblRealizada = New System.Windows.Forms.Label
        Me.lblDescripcion = New System.Windows.Forms.Label
        Me.lblHora = New System.Windows.Forms.Label
        Me.lblFecha = New System.Windows.Forms.Label
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnModificarTarea = New CommonUI.MGButton
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(71, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "_intl_TASK_NombreTarea :_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(71, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "_intl_TASK_Fecha:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(71, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "_intl_TASK_Hora:_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(71, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "_intl_TASK_Descripción:_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(19, 327)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "_intl_TASK_Realizada:_"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(22, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'lvInvolucrados
        '
        Me.lvInvolucrados.BackColor = System.Drawing.Color.AntiqueWhite
        Me.lvInvolucrados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvInvolucrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvInvolucrados.Location = New System.Drawing.Point(21, 195)
        Me.lvInvolucrados.Name = "lvInvolucrados"
        Me.lvInvolucrados.Size = New System.Drawing.Size(479, 126)
        Me.lvInvolucrados.SmallImageList = Me.ImageList1
        Me.lvInvolucrados.TabIndex = 6
        Me.lvInvolucrados.View = System.Windows.Forms.View.List
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnCambiarEstado
        '
        Me.btnCambiarEstado.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCambiarEstado.ColorBorde = System.Drawing.Color.Black
        Me.btnCambiarEstado.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnCambiarEstado.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnCambiarEstado.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnCambiarEstado.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnCambiarEstado.ColorInicial = System.Drawing.Color.Peru
        Me.btnCambiarEstado.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnCambiarEstado.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnCambiarEstado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCambiarEstado.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCambiarEstado.Location = New System.Drawing.Point(279, 359)
        Me.btnCambiarEstado.Name = "btnCambiarEstado"
        Me.btnCambiarEstado.Size = New System.Drawing.Size(156, 35)
        Me.btnCambiarEstado.TabIndex = 8
        Me.btnCambiarEstado.Text = "_intl_TASK_CambiarEstado_"
        '
        'lblRealizada
        '
        Me.lblRealizada.BackColor = System.Drawing.Color.Transparent
        Me.lblRealizada.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRealizada.ForeColor = System.Drawing.Color.Firebrick
        Me.lblRealizada.Location = New System.Drawing.Point(144, 327)
        Me.lblRealizada.Name = "lblRealizada"
        Me.lblRealizada.Size = New System.Drawing.Size(58, 23)
        Me.lblRealizada.TabIndex = 13
        Me.lblRealizada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescripcion
        '
        Me.lblDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.lblDescripcion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcion.Location = New System.Drawing.Point(229, 106)
        Me.lblDescripcion.Name = "lblDescripcion"
        Me.lblDescripcion.Size = New System.Drawing.Size(278, 66)
        Me.lblDescripcion.TabIndex = 12
        '
        'lblHora
        '
        Me.lblHora.BackColor = System.Drawing.Color.Transparent
        Me.lblHora.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHora.Location = New System.Drawing.Point(229, 77)
        Me.lblHora.Name = "lblHora"
        Me.lblHora.Size = New System.Drawing.Size(278, 20)
        Me.lblHora.TabIndex = 11
        Me.lblHora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFecha
        '
        Me.lblFecha.BackColor = System.Drawing.Color.Transparent
        Me.lblFecha.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.Location = New System.Drawing.Point(229, 47)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(278, 20)
        Me.lblFecha.TabIndex = 10
        Me.lblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Transparent
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(229, 19)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(278, 20)
        Me.lblNombre.TabIndex = 9
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(21, 171)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(289, 23)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "_intl_TASK_Caballos involucrados:_"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnModificarTarea
        '
        Me.btnModificarTarea.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarTarea.ColorBorde = System.Drawing.Color.Black
        Me.btnModificarTarea.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarTarea.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnModificarTarea.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnModificarTarea.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnModificarTarea.ColorInicial = System.Drawing.Color.Peru
        Me.btnModificarTarea.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnModificarTarea.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnModificarTarea.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarTarea.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarTarea.Location = New System.Drawing.Point(86, 359)
        Me.btnModificarTarea.Name = "btnModificarTarea"
        Me.btnModificarTarea.Size = New System.Drawing.Size(181, 35)
        Me.btnModificarTarea.TabIndex = 15
        Me.btnModificarTarea.Text = "_intl_TASK_ModificarTarea..._"
        '
        'frmMostrarTarea
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.ClientSize = New System.Drawing.Size(521, 420)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnModificarTarea)
        Me.Controls.Add(Me.btnCambiarEstado)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblRealizada)
        Me.Controls.Add(Me.lblDescripcion)
        Me.Controls.Add(Me.lblHora)
        Me.Controls.Add(Me.lblFecha)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.lvInvolucrados)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmMostrarTarea"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_TASK_TituloDatosTarea_"
        Me.TransparencyKey = System.Drawing.Color.Magenta
        Me.ResumeLayout(False)

    End Sub

End Class
