<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucNodoEntrenamientoCustom
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblNombreEjercicio As System.Windows.Forms.Label
    Friend WithEvents txtComentario As System.Windows.Forms.TextBox
    Friend WithEvents cbValoracion As System.Windows.Forms.ComboBox
    Friend WithEvents btnGuardarNodo As CommonUI.MGButton
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtComentario = New System.Windows.Forms.TextBox
        Me.lblNombreEjercicio = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnGuardarNodo = New CommonUI.MGButton
        Me.cbValoracion = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtComentario
        '
        Me.txtComentario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComentario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComentario.Location = New System.Drawing.Point(5, 24)
        Me.txtComentario.Multiline = True
        Me.txtComentario.Name = "txtComentario"
        Me.txtComentario.Size = New System.Drawing.Size(240, 67)
        Me.txtComentario.TabIndex = 2
        Me.txtComentario.Text = ""
        '
        'lblNombreEjercicio
        '
        Me.lblNombreEjercicio.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNombreEjercicio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreEjercicio.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNombreEjercicio.Location = New System.Drawing.Point(5, 5)
        Me.lblNombreEjercicio.Name = "lblNombreEjercicio"
        Me.lblNombreEjercicio.Size = New System.Drawing.Size(240, 19)
        Me.lblNombreEjercicio.TabIndex = 3
        Me.lblNombreEjercicio.Text = "DOMA RACIONAL"
        Me.lblNombreEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnGuardarNodo)
        Me.Panel1.Controls.Add(Me.cbValoracion)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.DockPadding.All = 3
        Me.Panel1.Location = New System.Drawing.Point(5, 91)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 33)
        Me.Panel1.TabIndex = 4
        '
        'btnGuardarNodo
        '
        Me.btnGuardarNodo.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGuardarNodo.ColorBorde = System.Drawing.Color.Transparent
        Me.btnGuardarNodo.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnGuardarNodo.ColorFinal = System.Drawing.Color.Transparent
        Me.btnGuardarNodo.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnGuardarNodo.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnGuardarNodo.ColorInicial = System.Drawing.Color.Transparent
        Me.btnGuardarNodo.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnGuardarNodo.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnGuardarNodo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGuardarNodo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnGuardarNodo.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnGuardarNodo.Location = New System.Drawing.Point(3, 3)
        Me.btnGuardarNodo.MargenIcono = 0
        Me.btnGuardarNodo.Name = "btnGuardarNodo"
        Me.btnGuardarNodo.Size = New System.Drawing.Size(27, 27)
        Me.btnGuardarNodo.TabIndex = 4
        Me.btnGuardarNodo.Text = "G"
        '
        'cbValoracion
        '
        Me.cbValoracion.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cbValoracion.Location = New System.Drawing.Point(185, 6)
        Me.cbValoracion.Name = "cbValoracion"
        Me.cbValoracion.Size = New System.Drawing.Size(48, 21)
        Me.cbValoracion.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(37, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "_intl_CE_Valoracion:_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucNodoEntrenamientoCustom
        '
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Controls.Add(Me.txtComentario)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblNombreEjercicio)
        Me.DockPadding.All = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucNodoEntrenamientoCustom"
        Me.Size = New System.Drawing.Size(250, 129)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
