Imports CommonUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmABMTipoAlimentacion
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvFeed4 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnModificarFeed1 As CommonUI.MGButton
    Friend WithEvents btnNuevaFeed1 As CommonUI.MGButton
    Friend WithEvents btnNuevaFeed4 As CommonUI.MGButton
    Friend WithEvents btnNuevaFeed3 As CommonUI.MGButton
    Friend WithEvents btnNuevaFeed2 As CommonUI.MGButton
    Friend WithEvents btnModificarFeed2 As CommonUI.MGButton
    Friend WithEvents btnEliminarFeed1 As CommonUI.MGButton
    Friend WithEvents btnEliminarFeed2 As CommonUI.MGButton
    Friend WithEvents btnEliminarFeed3 As CommonUI.MGButton
    Friend WithEvents btnModificarFeed3 As CommonUI.MGButton
    Friend WithEvents btnEliminarFeed4 As CommonUI.MGButton
    Friend WithEvents btnModificarFeed4 As CommonUI.MGButton
    Friend WithEvents lvFeed1 As System.Windows.Forms.ListView
    Friend WithEvents lvFeed2 As System.Windows.Forms.ListView
    Friend WithEvents lvFeed3 As System.Windows.Forms.ListView
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvFeed1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.btnEliminarFeed1 = New CommonUI.MGButton()
        Me.btnModificarFeed1 = New CommonUI.MGButton()
        Me.btnNuevaFeed1 = New CommonUI.MGButton()
        Me.lvFeed2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.btnEliminarFeed2 = New CommonUI.MGButton()
        Me.btnModificarFeed2 = New CommonUI.MGButton()
        Me.btnNuevaFeed2 = New CommonUI.MGButton()
        Me.lvFeed3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.btnEliminarFeed3 = New CommonUI.MGButton()
        Me.btnModificarFeed3 = New CommonUI.MGButton()
        Me.btnNuevaFeed3 = New CommonUI.MGButton()
        Me.lvFeed4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.btnEliminarFeed4 = New CommonUI.MGButton()
        Me.btnModificarFeed4 = New CommonUI.MGButton()
        Me.btnNuevaFeed4 = New CommonUI.MGButton()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.btnSalir = New CommonUI.MGButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lvFeed1
        '
        Me.lvFeed1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvFeed1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvFeed1.FullRowSelect = True
        Me.lvFeed1.GridLines = True
        Me.lvFeed1.HideSelection = False
        Me.lvFeed1.Location = New System.Drawing.Point(7, 32)
        Me.lvFeed1.MultiSelect = False
        Me.lvFeed1.Name = "lvFeed1"
        Me.lvFeed1.Size = New System.Drawing.Size(157, 241)
        Me.lvFeed1.TabIndex = 32
        Me.lvFeed1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_FeedTipo1_"
        Me.ColumnHeader1.Width = 137
        '
        'btnEliminarFeed1
        '
        Me.btnEliminarFeed1.AccessibleName = "1"
        Me.btnEliminarFeed1.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminarFeed1.BackColor = System.Drawing.Color.Transparent
        Me.btnEliminarFeed1.ColorBorde = System.Drawing.Color.Transparent
        Me.btnEliminarFeed1.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminarFeed1.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEliminarFeed1.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarFeed1.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEliminarFeed1.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEliminarFeed1.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarFeed1.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEliminarFeed1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarFeed1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarFeed1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarFeed1.Location = New System.Drawing.Point(84, 273)
        Me.btnEliminarFeed1.MargenIcono = 0
        Me.btnEliminarFeed1.Name = "btnEliminarFeed1"
        Me.btnEliminarFeed1.Size = New System.Drawing.Size(30, 30)
        Me.btnEliminarFeed1.TabIndex = 35
        Me.btnEliminarFeed1.Tag = "OverrideDefaults"
        Me.btnEliminarFeed1.Text = "-"
        '
        'btnModificarFeed1
        '
        Me.btnModificarFeed1.AccessibleName = "1"
        Me.btnModificarFeed1.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarFeed1.BackColor = System.Drawing.Color.Transparent
        Me.btnModificarFeed1.ColorBorde = System.Drawing.Color.Transparent
        Me.btnModificarFeed1.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarFeed1.ColorFinal = System.Drawing.Color.Transparent
        Me.btnModificarFeed1.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnModificarFeed1.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnModificarFeed1.ColorInicial = System.Drawing.Color.Transparent
        Me.btnModificarFeed1.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnModificarFeed1.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnModificarFeed1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarFeed1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarFeed1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarFeed1.Location = New System.Drawing.Point(46, 273)
        Me.btnModificarFeed1.MargenIcono = 0
        Me.btnModificarFeed1.Name = "btnModificarFeed1"
        Me.btnModificarFeed1.Size = New System.Drawing.Size(30, 30)
        Me.btnModificarFeed1.TabIndex = 34
        Me.btnModificarFeed1.Tag = "OverrideDefaults"
        Me.btnModificarFeed1.Text = "m"
        '
        'btnNuevaFeed1
        '
        Me.btnNuevaFeed1.AccessibleName = "1"
        Me.btnNuevaFeed1.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevaFeed1.BackColor = System.Drawing.Color.Transparent
        Me.btnNuevaFeed1.ColorBorde = System.Drawing.Color.Transparent
        Me.btnNuevaFeed1.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevaFeed1.ColorFinal = System.Drawing.Color.Transparent
        Me.btnNuevaFeed1.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaFeed1.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnNuevaFeed1.ColorInicial = System.Drawing.Color.Transparent
        Me.btnNuevaFeed1.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaFeed1.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnNuevaFeed1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaFeed1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaFeed1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaFeed1.Location = New System.Drawing.Point(8, 273)
        Me.btnNuevaFeed1.MargenIcono = 0
        Me.btnNuevaFeed1.Name = "btnNuevaFeed1"
        Me.btnNuevaFeed1.Size = New System.Drawing.Size(30, 30)
        Me.btnNuevaFeed1.TabIndex = 33
        Me.btnNuevaFeed1.Tag = "OverrideDefaults"
        Me.btnNuevaFeed1.Text = "+"
        '
        'lvFeed2
        '
        Me.lvFeed2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvFeed2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lvFeed2.FullRowSelect = True
        Me.lvFeed2.GridLines = True
        Me.lvFeed2.HideSelection = False
        Me.lvFeed2.Location = New System.Drawing.Point(169, 32)
        Me.lvFeed2.MultiSelect = False
        Me.lvFeed2.Name = "lvFeed2"
        Me.lvFeed2.Size = New System.Drawing.Size(157, 241)
        Me.lvFeed2.TabIndex = 36
        Me.lvFeed2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_FeedTipo2_"
        Me.ColumnHeader2.Width = 137
        '
        'btnEliminarFeed2
        '
        Me.btnEliminarFeed2.AccessibleName = "2"
        Me.btnEliminarFeed2.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminarFeed2.BackColor = System.Drawing.Color.Transparent
        Me.btnEliminarFeed2.ColorBorde = System.Drawing.Color.Transparent
        Me.btnEliminarFeed2.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminarFeed2.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEliminarFeed2.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarFeed2.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEliminarFeed2.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEliminarFeed2.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarFeed2.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEliminarFeed2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarFeed2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarFeed2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarFeed2.Location = New System.Drawing.Point(246, 273)
        Me.btnEliminarFeed2.MargenIcono = 0
        Me.btnEliminarFeed2.Name = "btnEliminarFeed2"
        Me.btnEliminarFeed2.Size = New System.Drawing.Size(30, 30)
        Me.btnEliminarFeed2.TabIndex = 39
        Me.btnEliminarFeed2.Tag = "OverrideDefaults"
        Me.btnEliminarFeed2.Text = "-"
        '
        'btnModificarFeed2
        '
        Me.btnModificarFeed2.AccessibleName = "2"
        Me.btnModificarFeed2.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarFeed2.BackColor = System.Drawing.Color.Transparent
        Me.btnModificarFeed2.ColorBorde = System.Drawing.Color.Transparent
        Me.btnModificarFeed2.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarFeed2.ColorFinal = System.Drawing.Color.Transparent
        Me.btnModificarFeed2.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnModificarFeed2.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnModificarFeed2.ColorInicial = System.Drawing.Color.Transparent
        Me.btnModificarFeed2.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnModificarFeed2.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnModificarFeed2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarFeed2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarFeed2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarFeed2.Location = New System.Drawing.Point(208, 273)
        Me.btnModificarFeed2.MargenIcono = 0
        Me.btnModificarFeed2.Name = "btnModificarFeed2"
        Me.btnModificarFeed2.Size = New System.Drawing.Size(30, 30)
        Me.btnModificarFeed2.TabIndex = 38
        Me.btnModificarFeed2.Tag = "OverrideDefaults"
        Me.btnModificarFeed2.Text = "m"
        '
        'btnNuevaFeed2
        '
        Me.btnNuevaFeed2.AccessibleName = "2"
        Me.btnNuevaFeed2.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevaFeed2.BackColor = System.Drawing.Color.Transparent
        Me.btnNuevaFeed2.ColorBorde = System.Drawing.Color.Transparent
        Me.btnNuevaFeed2.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevaFeed2.ColorFinal = System.Drawing.Color.Transparent
        Me.btnNuevaFeed2.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaFeed2.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnNuevaFeed2.ColorInicial = System.Drawing.Color.Transparent
        Me.btnNuevaFeed2.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaFeed2.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnNuevaFeed2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaFeed2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaFeed2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaFeed2.Location = New System.Drawing.Point(170, 273)
        Me.btnNuevaFeed2.MargenIcono = 0
        Me.btnNuevaFeed2.Name = "btnNuevaFeed2"
        Me.btnNuevaFeed2.Size = New System.Drawing.Size(30, 30)
        Me.btnNuevaFeed2.TabIndex = 37
        Me.btnNuevaFeed2.Tag = "OverrideDefaults"
        Me.btnNuevaFeed2.Text = "+"
        '
        'lvFeed3
        '
        Me.lvFeed3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvFeed3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.lvFeed3.FullRowSelect = True
        Me.lvFeed3.GridLines = True
        Me.lvFeed3.HideSelection = False
        Me.lvFeed3.Location = New System.Drawing.Point(333, 32)
        Me.lvFeed3.MultiSelect = False
        Me.lvFeed3.Name = "lvFeed3"
        Me.lvFeed3.Size = New System.Drawing.Size(157, 241)
        Me.lvFeed3.TabIndex = 40
        Me.lvFeed3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Column_FeedTipo3_"
        Me.ColumnHeader3.Width = 137
        '
        'btnEliminarFeed3
        '
        Me.btnEliminarFeed3.AccessibleName = "3"
        Me.btnEliminarFeed3.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminarFeed3.BackColor = System.Drawing.Color.Transparent
        Me.btnEliminarFeed3.ColorBorde = System.Drawing.Color.Transparent
        Me.btnEliminarFeed3.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminarFeed3.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEliminarFeed3.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarFeed3.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEliminarFeed3.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEliminarFeed3.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarFeed3.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEliminarFeed3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarFeed3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarFeed3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarFeed3.Location = New System.Drawing.Point(410, 273)
        Me.btnEliminarFeed3.MargenIcono = 0
        Me.btnEliminarFeed3.Name = "btnEliminarFeed3"
        Me.btnEliminarFeed3.Size = New System.Drawing.Size(30, 30)
        Me.btnEliminarFeed3.TabIndex = 43
        Me.btnEliminarFeed3.Tag = "OverrideDefaults"
        Me.btnEliminarFeed3.Text = "-"
        '
        'btnModificarFeed3
        '
        Me.btnModificarFeed3.AccessibleName = "3"
        Me.btnModificarFeed3.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarFeed3.BackColor = System.Drawing.Color.Transparent
        Me.btnModificarFeed3.ColorBorde = System.Drawing.Color.Transparent
        Me.btnModificarFeed3.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarFeed3.ColorFinal = System.Drawing.Color.Transparent
        Me.btnModificarFeed3.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnModificarFeed3.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnModificarFeed3.ColorInicial = System.Drawing.Color.Transparent
        Me.btnModificarFeed3.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnModificarFeed3.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnModificarFeed3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarFeed3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarFeed3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarFeed3.Location = New System.Drawing.Point(372, 273)
        Me.btnModificarFeed3.MargenIcono = 0
        Me.btnModificarFeed3.Name = "btnModificarFeed3"
        Me.btnModificarFeed3.Size = New System.Drawing.Size(30, 30)
        Me.btnModificarFeed3.TabIndex = 42
        Me.btnModificarFeed3.Tag = "OverrideDefaults"
        Me.btnModificarFeed3.Text = "m"
        '
        'btnNuevaFeed3
        '
        Me.btnNuevaFeed3.AccessibleName = "3"
        Me.btnNuevaFeed3.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevaFeed3.BackColor = System.Drawing.Color.Transparent
        Me.btnNuevaFeed3.ColorBorde = System.Drawing.Color.Transparent
        Me.btnNuevaFeed3.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevaFeed3.ColorFinal = System.Drawing.Color.Transparent
        Me.btnNuevaFeed3.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaFeed3.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnNuevaFeed3.ColorInicial = System.Drawing.Color.Transparent
        Me.btnNuevaFeed3.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaFeed3.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnNuevaFeed3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaFeed3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaFeed3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaFeed3.Location = New System.Drawing.Point(334, 273)
        Me.btnNuevaFeed3.MargenIcono = 0
        Me.btnNuevaFeed3.Name = "btnNuevaFeed3"
        Me.btnNuevaFeed3.Size = New System.Drawing.Size(30, 30)
        Me.btnNuevaFeed3.TabIndex = 41
        Me.btnNuevaFeed3.Tag = "OverrideDefaults"
        Me.btnNuevaFeed3.Text = "+"
        '
        'lvFeed4
        '
        Me.lvFeed4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvFeed4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.lvFeed4.FullRowSelect = True
        Me.lvFeed4.GridLines = True
        Me.lvFeed4.HideSelection = False
        Me.lvFeed4.Location = New System.Drawing.Point(495, 32)
        Me.lvFeed4.MultiSelect = False
        Me.lvFeed4.Name = "lvFeed4"
        Me.lvFeed4.Size = New System.Drawing.Size(157, 241)
        Me.lvFeed4.TabIndex = 44
        Me.lvFeed4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Column_FeedTipo4_"
        Me.ColumnHeader4.Width = 137
        '
        'btnEliminarFeed4
        '
        Me.btnEliminarFeed4.AccessibleName = "4"
        Me.btnEliminarFeed4.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliminarFeed4.BackColor = System.Drawing.Color.Transparent
        Me.btnEliminarFeed4.ColorBorde = System.Drawing.Color.Transparent
        Me.btnEliminarFeed4.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnEliminarFeed4.ColorFinal = System.Drawing.Color.Transparent
        Me.btnEliminarFeed4.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarFeed4.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnEliminarFeed4.ColorInicial = System.Drawing.Color.Transparent
        Me.btnEliminarFeed4.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnEliminarFeed4.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnEliminarFeed4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminarFeed4.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEliminarFeed4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarFeed4.Location = New System.Drawing.Point(572, 273)
        Me.btnEliminarFeed4.MargenIcono = 0
        Me.btnEliminarFeed4.Name = "btnEliminarFeed4"
        Me.btnEliminarFeed4.Size = New System.Drawing.Size(30, 30)
        Me.btnEliminarFeed4.TabIndex = 47
        Me.btnEliminarFeed4.Tag = "OverrideDefaults"
        Me.btnEliminarFeed4.Text = "-"
        '
        'btnModificarFeed4
        '
        Me.btnModificarFeed4.AccessibleName = "4"
        Me.btnModificarFeed4.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnModificarFeed4.BackColor = System.Drawing.Color.Transparent
        Me.btnModificarFeed4.ColorBorde = System.Drawing.Color.Transparent
        Me.btnModificarFeed4.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnModificarFeed4.ColorFinal = System.Drawing.Color.Transparent
        Me.btnModificarFeed4.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnModificarFeed4.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnModificarFeed4.ColorInicial = System.Drawing.Color.Transparent
        Me.btnModificarFeed4.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnModificarFeed4.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnModificarFeed4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificarFeed4.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnModificarFeed4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarFeed4.Location = New System.Drawing.Point(534, 273)
        Me.btnModificarFeed4.MargenIcono = 0
        Me.btnModificarFeed4.Name = "btnModificarFeed4"
        Me.btnModificarFeed4.Size = New System.Drawing.Size(30, 30)
        Me.btnModificarFeed4.TabIndex = 46
        Me.btnModificarFeed4.Tag = "OverrideDefaults"
        Me.btnModificarFeed4.Text = "m"
        '
        'btnNuevaFeed4
        '
        Me.btnNuevaFeed4.AccessibleName = "4"
        Me.btnNuevaFeed4.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNuevaFeed4.BackColor = System.Drawing.Color.Transparent
        Me.btnNuevaFeed4.ColorBorde = System.Drawing.Color.Transparent
        Me.btnNuevaFeed4.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnNuevaFeed4.ColorFinal = System.Drawing.Color.Transparent
        Me.btnNuevaFeed4.ColorFinalDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaFeed4.ColorFinalOver = System.Drawing.Color.Transparent
        Me.btnNuevaFeed4.ColorInicial = System.Drawing.Color.Transparent
        Me.btnNuevaFeed4.ColorInicialDisabled = System.Drawing.Color.Transparent
        Me.btnNuevaFeed4.ColorInicialOver = System.Drawing.Color.Transparent
        Me.btnNuevaFeed4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevaFeed4.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNuevaFeed4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaFeed4.Location = New System.Drawing.Point(496, 273)
        Me.btnNuevaFeed4.MargenIcono = 0
        Me.btnNuevaFeed4.Name = "btnNuevaFeed4"
        Me.btnNuevaFeed4.Size = New System.Drawing.Size(30, 30)
        Me.btnNuevaFeed4.TabIndex = 45
        Me.btnNuevaFeed4.Tag = "OverrideDefaults"
        Me.btnNuevaFeed4.Text = "+"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(123, 307)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(545, 6)
        Me.MgSeparador1.TabIndex = 48
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSalir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSalir.ColorInicial = System.Drawing.Color.Peru
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(529, 320)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(124, 35)
        Me.btnSalir.TabIndex = 49
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 19)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "_intl_Feed_Tipo_1_"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(169, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 19)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "_intl_Feed_Tipo_2_"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(333, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 19)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "_intl_Feed_Tipo_3_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(495, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 19)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "_intl_Feed_Tipo_4_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmABMTipoAlimentacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(660, 363)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.lvFeed4)
        Me.Controls.Add(Me.btnEliminarFeed4)
        Me.Controls.Add(Me.btnModificarFeed4)
        Me.Controls.Add(Me.btnNuevaFeed4)
        Me.Controls.Add(Me.lvFeed3)
        Me.Controls.Add(Me.btnEliminarFeed3)
        Me.Controls.Add(Me.btnModificarFeed3)
        Me.Controls.Add(Me.btnNuevaFeed3)
        Me.Controls.Add(Me.lvFeed2)
        Me.Controls.Add(Me.btnEliminarFeed2)
        Me.Controls.Add(Me.btnModificarFeed2)
        Me.Controls.Add(Me.btnNuevaFeed2)
        Me.Controls.Add(Me.lvFeed1)
        Me.Controls.Add(Me.btnEliminarFeed1)
        Me.Controls.Add(Me.btnModificarFeed1)
        Me.Controls.Add(Me.btnNuevaFeed1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmABMTipoAlimentacion"
        Me.Opacity = 1
        Me.Text = "_intl_FEED_TituloIngresoTipo_"
        Me.ResumeLayout(False)

    End Sub

End Class
