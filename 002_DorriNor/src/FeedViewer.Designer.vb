<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FeedViewer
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

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents panelHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlBotones As System.Windows.Forms.Panel
    Friend WithEvents btnAgregar As CommonUI.MGButton
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents tvComidas As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    'Observación: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.panelHeader = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlBotones = New System.Windows.Forms.Panel
        Me.btnModificar = New CommonUI.MGButton
        Me.btnEliminar = New CommonUI.MGButton
        Me.btnAgregar = New CommonUI.MGButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.tvComidas = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panelHeader.SuspendLayout()
        Me.pnlBotones.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelHeader
        '
        Me.panelHeader.BackColor = System.Drawing.Color.Transparent
        Me.panelHeader.Controls.Add(Me.Label1)
        Me.panelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelHeader.DockPadding.All = 2
        Me.panelHeader.Location = New System.Drawing.Point(0, 0)
        Me.panelHeader.Name = "panelHeader"
        Me.panelHeader.Size = New System.Drawing.Size(400, 35)
        Me.panelHeader.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(396, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlBotones
        '
        Me.pnlBotones.BackColor = System.Drawing.Color.Transparent
        Me.pnlBotones.Controls.Add(Me.btnModificar)
        Me.pnlBotones.Controls.Add(Me.btnEliminar)
        Me.pnlBotones.Controls.Add(Me.btnAgregar)
        Me.pnlBotones.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBotones.Location = New System.Drawing.Point(360, 35)
        Me.pnlBotones.Name = "pnlBotones"
        Me.pnlBotones.Size = New System.Drawing.Size(40, 322)
        Me.pnlBotones.TabIndex = 2
        '
        'btnModificar
        '
        Me.btnModificar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificar.ColorBorde = System.Drawing.Color.Black
        Me.btnModificar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificar.ColorFinal = System.Drawing.Color.Transparent
        Me.btnModificar.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnModificar.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnModificar.ColorInicial = System.Drawing.Color.Transparent
        Me.btnModificar.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnModificar.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnModificar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificar.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnModificar.Location = New System.Drawing.Point(0, 86)
        Me.btnModificar.MargenIcono = 0
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(40, 43)
        Me.btnModificar.TabIndex = 2
        Me.btnModificar.Tag = "OverrideDefaults"
        Me.btnModificar.Text = "Editar"
        '
        'btnEliminar
        '
        Me.btnEliminar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminar.ColorBorde = System.Drawing.Color.Black
        Me.btnEliminar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEliminar.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminar.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnEliminar.Location = New System.Drawing.Point(0, 43)
        Me.btnEliminar.MargenIcono = 0
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(40, 43)
        Me.btnEliminar.TabIndex = 1
        Me.btnEliminar.Tag = "OverrideDefaults"
        Me.btnEliminar.Text = "-"
        '
        'btnAgregar
        '
        Me.btnAgregar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAgregar.ColorBorde = System.Drawing.Color.Black
        Me.btnAgregar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinal = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorInicial = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnAgregar.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnAgregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgregar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAgregar.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAgregar.Location = New System.Drawing.Point(0, 0)
        Me.btnAgregar.MargenIcono = 0
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(40, 43)
        Me.btnAgregar.TabIndex = 0
        Me.btnAgregar.Tag = "OverrideDefaults"
        Me.btnAgregar.Text = "+"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.tvComidas)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.DockPadding.Bottom = 1
        Me.Panel3.DockPadding.Left = 2
        Me.Panel3.DockPadding.Right = 5
        Me.Panel3.Location = New System.Drawing.Point(0, 35)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(360, 322)
        Me.Panel3.TabIndex = 3
        '
        'tvComidas
        '
        Me.tvComidas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvComidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvComidas.FullRowSelect = True
        Me.tvComidas.HideSelection = False
        Me.tvComidas.ImageList = Me.ImageList1
        Me.tvComidas.Location = New System.Drawing.Point(2, 0)
        Me.tvComidas.Name = "tvComidas"
        Me.tvComidas.Size = New System.Drawing.Size(353, 321)
        Me.tvComidas.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'FeedViewer
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.pnlBotones)
        Me.Controls.Add(Me.panelHeader)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FeedViewer"
        Me.Size = New System.Drawing.Size(400, 357)
        Me.panelHeader.ResumeLayout(False)
        Me.pnlBotones.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
