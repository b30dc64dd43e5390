<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MGBitacoraResistencia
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
    Friend WithEvents PanelFecha As System.Windows.Forms.Panel
    Friend WithEvents lblFechaSesion As System.Windows.Forms.Label
    Friend WithEvents PanelBitacora As System.Windows.Forms.Panel
    Friend WithEvents panelObservacion As System.Windows.Forms.Panel
    Friend WithEvents PanelLabelObs As System.Windows.Forms.Panel
    Friend WithEvents PanelMostrarObs As System.Windows.Forms.Panel
    Friend WithEvents lblObservaciones As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelFecha = New System.Windows.Forms.Panel
        Me.lblFechaSesion = New System.Windows.Forms.Label
        Me.PanelBitacora = New System.Windows.Forms.Panel
        Me.panelObservacion = New System.Windows.Forms.Panel
        Me.PanelMostrarObs = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelLabelObs = New System.Windows.Forms.Panel
        Me.lblObservaciones = New System.Windows.Forms.Label
        Me.PanelFecha.SuspendLayout()
        Me.PanelBitacora.SuspendLayout()
        Me.panelObservacion.SuspendLayout()
        Me.PanelMostrarObs.SuspendLayout()
        Me.PanelLabelObs.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelFecha
        '
        Me.PanelFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelFecha.Controls.Add(Me.lblFechaSesion)
        Me.PanelFecha.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFecha.Location = New System.Drawing.Point(0, 0)
        Me.PanelFecha.Name = "PanelFecha"
        Me.PanelFecha.Size = New System.Drawing.Size(600, 32)
        Me.PanelFecha.TabIndex = 0
        '
        'lblFechaSesion
        '
        Me.lblFechaSesion.BackColor = System.Drawing.Color.Transparent
        Me.lblFechaSesion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaSesion.Location = New System.Drawing.Point(9, 5)
        Me.lblFechaSesion.Name = "lblFechaSesion"
        Me.lblFechaSesion.Size = New System.Drawing.Size(158, 23)
        Me.lblFechaSesion.TabIndex = 0
        Me.lblFechaSesion.Text = "27 / 11 / 1980"
        Me.lblFechaSesion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBitacora
        '
        Me.PanelBitacora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBitacora.Controls.Add(Me.panelObservacion)
        Me.PanelBitacora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBitacora.DockPadding.Bottom = 5
        Me.PanelBitacora.DockPadding.Right = 5
        Me.PanelBitacora.DockPadding.Top = 5
        Me.PanelBitacora.Location = New System.Drawing.Point(0, 32)
        Me.PanelBitacora.Name = "PanelBitacora"
        Me.PanelBitacora.Size = New System.Drawing.Size(600, 118)
        Me.PanelBitacora.TabIndex = 1
        '
        'panelObservacion
        '
        Me.panelObservacion.BackColor = System.Drawing.Color.Transparent
        Me.panelObservacion.Controls.Add(Me.PanelMostrarObs)
        Me.panelObservacion.Controls.Add(Me.PanelLabelObs)
        Me.panelObservacion.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelObservacion.Location = New System.Drawing.Point(0, 5)
        Me.panelObservacion.Name = "panelObservacion"
        Me.panelObservacion.Size = New System.Drawing.Size(593, 106)
        Me.panelObservacion.TabIndex = 1
        '
        'PanelMostrarObs
        '
        Me.PanelMostrarObs.Controls.Add(Me.Label1)
        Me.PanelMostrarObs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMostrarObs.Location = New System.Drawing.Point(128, 0)
        Me.PanelMostrarObs.Name = "PanelMostrarObs"
        Me.PanelMostrarObs.Size = New System.Drawing.Size(465, 106)
        Me.PanelMostrarObs.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(465, 106)
        Me.Label1.TabIndex = 1
        '
        'PanelLabelObs
        '
        Me.PanelLabelObs.Controls.Add(Me.lblObservaciones)
        Me.PanelLabelObs.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLabelObs.Location = New System.Drawing.Point(0, 0)
        Me.PanelLabelObs.Name = "PanelLabelObs"
        Me.PanelLabelObs.Size = New System.Drawing.Size(128, 106)
        Me.PanelLabelObs.TabIndex = 0
        '
        'lblObservaciones
        '
        Me.lblObservaciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblObservaciones.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservaciones.Location = New System.Drawing.Point(0, 0)
        Me.lblObservaciones.Name = "lblObservaciones"
        Me.lblObservaciones.Size = New System.Drawing.Size(128, 21)
        Me.lblObservaciones.TabIndex = 0
        Me.lblObservaciones.Text = "_intl_CE_Observaciones_"
        Me.lblObservaciones.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MGBitacoraResistencia
        '
        Me.Controls.Add(Me.PanelBitacora)
        Me.Controls.Add(Me.PanelFecha)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "MGBitacoraResistencia"
        Me.Size = New System.Drawing.Size(600, 150)
        Me.PanelFecha.ResumeLayout(False)
        Me.PanelBitacora.ResumeLayout(False)
        Me.panelObservacion.ResumeLayout(False)
        Me.PanelMostrarObs.ResumeLayout(False)
        Me.PanelLabelObs.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
