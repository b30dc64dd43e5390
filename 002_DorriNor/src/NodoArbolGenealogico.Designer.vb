<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NodoArbolGenealogico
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Friend WithEvents BtnAgregar As CommonUI.MGButton
    Friend WithEvents btnSeleccionar As CommonUI.MGButton
    Friend WithEvents lblNombre As CommonUI.MGBar
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlCategoria = New System.Windows.Forms.Panel()
        Me.lblNombre = New CommonUI.MGBar()
        Me.BtnAgregar = New CommonUI.MGButton()
        Me.btnSeleccionar = New CommonUI.MGButton()
        Me.lblDatos = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lblDatos)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(178, 49)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnlCategoria)
        Me.Panel2.Controls.Add(Me.lblNombre)
        Me.Panel2.Controls.Add(Me.BtnAgregar)
        Me.Panel2.Controls.Add(Me.btnSeleccionar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(176, 22)
        Me.Panel2.TabIndex = 7
        '
        'pnlCategoria
        '
        Me.pnlCategoria.BackColor = System.Drawing.Color.Transparent
        Me.pnlCategoria.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCategoria.Location = New System.Drawing.Point(50, 0)
        Me.pnlCategoria.Name = "pnlCategoria"
        Me.pnlCategoria.Size = New System.Drawing.Size(22, 22)
        Me.pnlCategoria.TabIndex = 7
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.Color.Transparent
        Me.lblNombre.ColorBorde = System.Drawing.Color.MistyRose
        Me.lblNombre.ColorFinal = System.Drawing.Color.Tomato
        Me.lblNombre.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.lblNombre.ColorInicial = System.Drawing.Color.MistyRose
        Me.lblNombre.ColorInicialDisabled = System.Drawing.Color.LightGray
        Me.lblNombre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(50, 0)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(126, 22)
        Me.lblNombre.TabIndex = 5
        Me.lblNombre.Text = Nothing
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.BtnAgregar.BackColor = System.Drawing.Color.Transparent
        Me.BtnAgregar.ColorBorde = System.Drawing.Color.Transparent
        Me.BtnAgregar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.BtnAgregar.ColorFinal = System.Drawing.Color.Transparent
        Me.BtnAgregar.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.BtnAgregar.ColorFinalOver = System.Drawing.Color.Transparent
        Me.BtnAgregar.ColorInicial = System.Drawing.Color.Transparent
        Me.BtnAgregar.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.BtnAgregar.ColorInicialOver = System.Drawing.Color.Transparent
        Me.BtnAgregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAgregar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BtnAgregar.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnAgregar.Location = New System.Drawing.Point(25, 0)
        Me.BtnAgregar.MargenIcono = 0
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(25, 22)
        Me.BtnAgregar.TabIndex = 2
        Me.BtnAgregar.Text = Nothing
        '
        'btnSeleccionar
        '
        Me.btnSeleccionar.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSeleccionar.BackColor = System.Drawing.Color.Transparent
        Me.btnSeleccionar.ColorBorde = System.Drawing.Color.Transparent
        Me.btnSeleccionar.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSeleccionar.ColorFinal = System.Drawing.Color.Transparent
        Me.btnSeleccionar.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnSeleccionar.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnSeleccionar.ColorInicial = System.Drawing.Color.Transparent
        Me.btnSeleccionar.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnSeleccionar.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnSeleccionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleccionar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSeleccionar.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSeleccionar.Location = New System.Drawing.Point(0, 0)
        Me.btnSeleccionar.MargenIcono = 0
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.Size = New System.Drawing.Size(25, 22)
        Me.btnSeleccionar.TabIndex = 6
        Me.btnSeleccionar.Text = Nothing
        '
        'lblDatos
        '
        Me.lblDatos.BackColor = System.Drawing.Color.Transparent
        Me.lblDatos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblDatos.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.lblDatos.Location = New System.Drawing.Point(0, 22)
        Me.lblDatos.Name = "lblDatos"
        Me.lblDatos.Size = New System.Drawing.Size(176, 25)
        Me.lblDatos.TabIndex = 0
        Me.lblDatos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NodoArbolGenealogico
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.Panel1)
        Me.Name = "NodoArbolGenealogico"
        Me.Size = New System.Drawing.Size(178, 49)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblDatos As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlCategoria As System.Windows.Forms.Panel

End Class
