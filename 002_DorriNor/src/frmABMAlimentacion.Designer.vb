<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmABMAlimentacion
    Inherits CommonUI.VentanaBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents FeedViewer2 As DorriNor.FeedViewer

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FeedViewer2 = New DorriNor.FeedViewer
        Me.SuspendLayout()
        '
        'FeedViewer2
        '
        Me.FeedViewer2.BackColor = System.Drawing.Color.Transparent
        Me.FeedViewer2.CronogramaComidas = Nothing
        Me.FeedViewer2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FeedViewer2.Location = New System.Drawing.Point(14, 5)
        Me.FeedViewer2.MostrarHeader = False
        Me.FeedViewer2.Name = "FeedViewer2"
        Me.FeedViewer2.PermitirEditar = False
        Me.FeedViewer2.Size = New System.Drawing.Size(409, 357)
        Me.FeedViewer2.TabIndex = 1
        '
        'frmABMAlimentacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(438, 375)
        Me.Controls.Add(Me.FeedViewer2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmABMAlimentacion"
        Me.Opacity = 1
        Me.Text = "_intl_Feed_TituloEdicion_"
        Me.ResumeLayout(False)

    End Sub

End Class
