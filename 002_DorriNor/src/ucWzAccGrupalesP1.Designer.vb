Partial Class ucWzAccGrupalesP1
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    Friend WithEvents rbHerrajes As System.Windows.Forms.RadioButton
    Friend WithEvents pbMedidas As System.Windows.Forms.PictureBox
    Friend WithEvents pbGrupos As System.Windows.Forms.PictureBox
    Friend WithEvents pbSanidad As System.Windows.Forms.PictureBox
    Friend WithEvents pbEstado As System.Windows.Forms.PictureBox
    Friend WithEvents pbGastos As System.Windows.Forms.PictureBox
    Friend WithEvents pbHerrajes As System.Windows.Forms.PictureBox
    Friend WithEvents rbMedidas As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrupos As System.Windows.Forms.RadioButton
    Friend WithEvents rbSanidad As System.Windows.Forms.RadioButton
    Friend WithEvents rbEstado As System.Windows.Forms.RadioButton
    Friend WithEvents rbGastos As System.Windows.Forms.RadioButton

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ucWzAccGrupalesP1))
        Me.pbMedidas = New System.Windows.Forms.PictureBox
        Me.pbGrupos = New System.Windows.Forms.PictureBox
        Me.pbSanidad = New System.Windows.Forms.PictureBox
        Me.pbEstado = New System.Windows.Forms.PictureBox
        Me.pbGastos = New System.Windows.Forms.PictureBox
        Me.pbHerrajes = New System.Windows.Forms.PictureBox
        Me.rbHerrajes = New System.Windows.Forms.RadioButton
        Me.rbMedidas = New System.Windows.Forms.RadioButton
        Me.rbGrupos = New System.Windows.Forms.RadioButton
        Me.rbSanidad = New System.Windows.Forms.RadioButton
        Me.rbEstado = New System.Windows.Forms.RadioButton
        Me.rbGastos = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'pbMedidas
        '
        Me.pbMedidas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbMedidas.Image = CType(resources.GetObject("pbMedidas.Image"), System.Drawing.Image)
        Me.pbMedidas.Location = New System.Drawing.Point(42, 67)
        Me.pbMedidas.Name = "pbMedidas"
        Me.pbMedidas.Size = New System.Drawing.Size(48, 48)
        Me.pbMedidas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbMedidas.TabIndex = 1
        Me.pbMedidas.TabStop = False
        '
        'pbGrupos
        '
        Me.pbGrupos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbGrupos.Image = CType(resources.GetObject("pbGrupos.Image"), System.Drawing.Image)
        Me.pbGrupos.Location = New System.Drawing.Point(42, 124)
        Me.pbGrupos.Name = "pbGrupos"
        Me.pbGrupos.Size = New System.Drawing.Size(48, 48)
        Me.pbGrupos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGrupos.TabIndex = 2
        Me.pbGrupos.TabStop = False
        '
        'pbSanidad
        '
        Me.pbSanidad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbSanidad.Image = CType(resources.GetObject("pbSanidad.Image"), System.Drawing.Image)
        Me.pbSanidad.Location = New System.Drawing.Point(42, 181)
        Me.pbSanidad.Name = "pbSanidad"
        Me.pbSanidad.Size = New System.Drawing.Size(48, 48)
        Me.pbSanidad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbSanidad.TabIndex = 3
        Me.pbSanidad.TabStop = False
        '
        'pbEstado
        '
        Me.pbEstado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbEstado.Image = CType(resources.GetObject("pbEstado.Image"), System.Drawing.Image)
        Me.pbEstado.Location = New System.Drawing.Point(42, 238)
        Me.pbEstado.Name = "pbEstado"
        Me.pbEstado.Size = New System.Drawing.Size(48, 48)
        Me.pbEstado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbEstado.TabIndex = 4
        Me.pbEstado.TabStop = False
        '
        'pbGastos
        '
        Me.pbGastos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbGastos.Image = CType(resources.GetObject("pbGastos.Image"), System.Drawing.Image)
        Me.pbGastos.Location = New System.Drawing.Point(42, 295)
        Me.pbGastos.Name = "pbGastos"
        Me.pbGastos.Size = New System.Drawing.Size(48, 48)
        Me.pbGastos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGastos.TabIndex = 5
        Me.pbGastos.TabStop = False
        '
        'pbHerrajes
        '
        Me.pbHerrajes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbHerrajes.Image = CType(resources.GetObject("pbHerrajes.Image"), System.Drawing.Image)
        Me.pbHerrajes.Location = New System.Drawing.Point(49, 14)
        Me.pbHerrajes.Name = "pbHerrajes"
        Me.pbHerrajes.Size = New System.Drawing.Size(41, 39)
        Me.pbHerrajes.TabIndex = 14
        Me.pbHerrajes.TabStop = False
        '
        'rbHerrajes
        '
        Me.rbHerrajes.BackColor = System.Drawing.Color.Transparent
        Me.rbHerrajes.Checked = True
        Me.rbHerrajes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbHerrajes.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHerrajes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.rbHerrajes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbHerrajes.Location = New System.Drawing.Point(101, 21)
        Me.rbHerrajes.Name = "rbHerrajes"
        Me.rbHerrajes.Size = New System.Drawing.Size(383, 24)
        Me.rbHerrajes.TabIndex = 15
        Me.rbHerrajes.TabStop = True
        Me.rbHerrajes.Text = "_intl_Multiple_Herrajes_"
        '
        'rbMedidas
        '
        Me.rbMedidas.BackColor = System.Drawing.Color.Transparent
        Me.rbMedidas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbMedidas.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMedidas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.rbMedidas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbMedidas.Location = New System.Drawing.Point(101, 78)
        Me.rbMedidas.Name = "rbMedidas"
        Me.rbMedidas.Size = New System.Drawing.Size(383, 24)
        Me.rbMedidas.TabIndex = 16
        Me.rbMedidas.Text = "_intl_Multiple_MedidasDelCaballo_"
        '
        'rbGrupos
        '
        Me.rbGrupos.BackColor = System.Drawing.Color.Transparent
        Me.rbGrupos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbGrupos.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGrupos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.rbGrupos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbGrupos.Location = New System.Drawing.Point(101, 135)
        Me.rbGrupos.Name = "rbGrupos"
        Me.rbGrupos.Size = New System.Drawing.Size(383, 24)
        Me.rbGrupos.TabIndex = 17
        Me.rbGrupos.Text = "_intl_Multiple_AsignaciónDeGrupos_"
        '
        'rbSanidad
        '
        Me.rbSanidad.BackColor = System.Drawing.Color.Transparent
        Me.rbSanidad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbSanidad.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSanidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.rbSanidad.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbSanidad.Location = New System.Drawing.Point(101, 192)
        Me.rbSanidad.Name = "rbSanidad"
        Me.rbSanidad.Size = New System.Drawing.Size(383, 24)
        Me.rbSanidad.TabIndex = 18
        Me.rbSanidad.Text = "_intl_Multiple_RegistrosSanitarios_"
        '
        'rbEstado
        '
        Me.rbEstado.BackColor = System.Drawing.Color.Transparent
        Me.rbEstado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbEstado.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEstado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.rbEstado.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbEstado.Location = New System.Drawing.Point(101, 249)
        Me.rbEstado.Name = "rbEstado"
        Me.rbEstado.Size = New System.Drawing.Size(383, 24)
        Me.rbEstado.TabIndex = 19
        Me.rbEstado.Text = "_intl_Multiple_EstadoActualDelCaballo_"
        '
        'rbGastos
        '
        Me.rbGastos.BackColor = System.Drawing.Color.Transparent
        Me.rbGastos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbGastos.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGastos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.rbGastos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbGastos.Location = New System.Drawing.Point(101, 306)
        Me.rbGastos.Name = "rbGastos"
        Me.rbGastos.Size = New System.Drawing.Size(383, 24)
        Me.rbGastos.TabIndex = 20
        Me.rbGastos.Text = "_intl_Multiple_Gastos_Ingresos_"
        '
        'ucWzAccGrupalesP1
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.rbGastos)
        Me.Controls.Add(Me.rbEstado)
        Me.Controls.Add(Me.rbSanidad)
        Me.Controls.Add(Me.rbGrupos)
        Me.Controls.Add(Me.rbMedidas)
        Me.Controls.Add(Me.pbHerrajes)
        Me.Controls.Add(Me.rbHerrajes)
        Me.Controls.Add(Me.pbGastos)
        Me.Controls.Add(Me.pbEstado)
        Me.Controls.Add(Me.pbSanidad)
        Me.Controls.Add(Me.pbGrupos)
        Me.Controls.Add(Me.pbMedidas)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucWzAccGrupalesP1"
        Me.Size = New System.Drawing.Size(500, 350)
        Me.ResumeLayout(False)

    End Sub
End Class
