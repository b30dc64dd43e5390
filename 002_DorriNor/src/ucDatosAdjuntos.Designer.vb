Partial Class ucDatosAdjuntos
    Inherits System.Windows.Forms.UserControl

    ''' <summary> Clean up any resources being used.</summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "
    ''' <summary> Required designer variable.</summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lnkAgregarAdjunto As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlAdjuntos As System.Windows.Forms.Panel
    
    ''' <summary> Required method for Designer support - do not modify the contents of this method with the code editor.</summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lnkAgregarAdjunto = New System.Windows.Forms.LinkLabel
        Me.pnlAdjuntos = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'lnkAgregarAdjunto
        '
        Me.lnkAgregarAdjunto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkAgregarAdjunto.BackColor = System.Drawing.Color.Transparent
        Me.lnkAgregarAdjunto.Location = New System.Drawing.Point(183, 10)
        Me.lnkAgregarAdjunto.Name = "lnkAgregarAdjunto"
        Me.lnkAgregarAdjunto.Size = New System.Drawing.Size(256, 18)
        Me.lnkAgregarAdjunto.TabIndex = 5
        Me.lnkAgregarAdjunto.TabStop = True
        Me.lnkAgregarAdjunto.Text = "_intl_AgregarNuevoArchivoAdjunto..._"
        Me.lnkAgregarAdjunto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlAdjuntos
        '
        Me.pnlAdjuntos.AutoScroll = True
        Me.pnlAdjuntos.BackColor = System.Drawing.Color.OldLace
        Me.pnlAdjuntos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAdjuntos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAdjuntos.DockPadding.Bottom = 2
        Me.pnlAdjuntos.DockPadding.Top = 2
        Me.pnlAdjuntos.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.pnlAdjuntos.Location = New System.Drawing.Point(10, 30)
        Me.pnlAdjuntos.Name = "pnlAdjuntos"
        Me.pnlAdjuntos.Size = New System.Drawing.Size(429, 442)
        Me.pnlAdjuntos.TabIndex = 4
        '
        'ucDatosAdjuntos
        '
        Me.Controls.Add(Me.lnkAgregarAdjunto)
        Me.Controls.Add(Me.pnlAdjuntos)
        Me.DockPadding.Left = 10
        Me.DockPadding.Right = 10
        Me.DockPadding.Top = 30
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucDatosAdjuntos"
        Me.Size = New System.Drawing.Size(449, 472)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
