Partial Class frmAdjuntos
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAdjuntos))
        Me.pbIconoAdjuntos = New System.Windows.Forms.PictureBox
        Me.pnlAdjuntos = New System.Windows.Forms.Panel
        Me.lnkAgregarAdjunto = New System.Windows.Forms.LinkLabel
        Me.labelCaballo = New CommonUI.MGBar
        Me.SuspendLayout()
        '
        'pbIconoAdjuntos
        '
        Me.pbIconoAdjuntos.BackColor = System.Drawing.Color.Transparent
        Me.pbIconoAdjuntos.Image = CType(resources.GetObject("pbIconoAdjuntos.Image"), System.Drawing.Image)
        Me.pbIconoAdjuntos.Location = New System.Drawing.Point(14, 9)
        Me.pbIconoAdjuntos.Name = "pbIconoAdjuntos"
        Me.pbIconoAdjuntos.Size = New System.Drawing.Size(53, 56)
        Me.pbIconoAdjuntos.TabIndex = 0
        Me.pbIconoAdjuntos.TabStop = False
        '
        'pnlAdjuntos
        '
        Me.pnlAdjuntos.AutoScroll = True
        Me.pnlAdjuntos.BackColor = System.Drawing.Color.OldLace
        Me.pnlAdjuntos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAdjuntos.DockPadding.Bottom = 2
        Me.pnlAdjuntos.DockPadding.Top = 2
        Me.pnlAdjuntos.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.pnlAdjuntos.Location = New System.Drawing.Point(13, 76)
        Me.pnlAdjuntos.Name = "pnlAdjuntos"
        Me.pnlAdjuntos.Size = New System.Drawing.Size(423, 233)
        Me.pnlAdjuntos.TabIndex = 2
        '
        'lnkAgregarAdjunto
        '
        Me.lnkAgregarAdjunto.BackColor = System.Drawing.Color.Transparent
        Me.lnkAgregarAdjunto.Location = New System.Drawing.Point(179, 55)
        Me.lnkAgregarAdjunto.Name = "lnkAgregarAdjunto"
        Me.lnkAgregarAdjunto.Size = New System.Drawing.Size(256, 18)
        Me.lnkAgregarAdjunto.TabIndex = 3
        Me.lnkAgregarAdjunto.TabStop = True
        Me.lnkAgregarAdjunto.Text = "_intl_AgregarNuevoArchivoAdjunto..._"
        Me.lnkAgregarAdjunto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labelCaballo
        '
        Me.labelCaballo.BackColor = System.Drawing.Color.Transparent
        Me.labelCaballo.ColorFinal = System.Drawing.Color.Sienna
        Me.labelCaballo.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.labelCaballo.ColorInicial = System.Drawing.Color.SaddleBrown
        Me.labelCaballo.ColorInicialDisabled = System.Drawing.Color.Maroon
        Me.labelCaballo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.labelCaballo.Location = New System.Drawing.Point(88, 8)
        Me.labelCaballo.MargenIcono = 7
        Me.labelCaballo.Name = "labelCaballo"
        Me.labelCaballo.Size = New System.Drawing.Size(348, 33)
        Me.labelCaballo.TabIndex = 25
        Me.labelCaballo.Text = "DUQUE"
        '
        'frmAdjuntos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(449, 323)
        Me.Controls.Add(Me.labelCaballo)
        Me.Controls.Add(Me.lnkAgregarAdjunto)
        Me.Controls.Add(Me.pnlAdjuntos)
        Me.Controls.Add(Me.pbIconoAdjuntos)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAdjuntos"
        Me.Opacity = 1
        Me.Text = "_intl_TituloAdjuntos_"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents labelCaballo As CommonUI.MGBar
    Friend WithEvents pbIconoAdjuntos As System.Windows.Forms.PictureBox
    Friend WithEvents pnlAdjuntos As System.Windows.Forms.Panel
    Friend WithEvents lnkAgregarAdjunto As System.Windows.Forms.LinkLabel
End Class
