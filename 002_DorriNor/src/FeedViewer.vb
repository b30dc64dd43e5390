''' <summary>
''' Control para visualizar y permitir editar el cronograma de alimentación(GalriRel.ComidasDiarias).
''' </summary>
''' <remarks></remarks>
Public Class FeedViewer
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        Me.BackColor = Color.Transparent

    End Sub

#End Region

    ''' <summary>
    ''' The schedule this control shows and edits. The add and modify dialogs receive this same
    ''' object, and Delete removes rows from its table directly.
    ''' </summary>
    Private _comidas As GalriRel.ComidasDiarias
    Public Property CronogramaComidas() As GalriRel.ComidasDiarias
        Get
            Return _comidas
        End Get
        Set(ByVal Value As GalriRel.ComidasDiarias)
            _comidas = Value
            ' Every assignment rebuilds the tree. Assigning Nothing just leaves it empty.
            CargarListaDeComidas()
        End Set
    End Property

    Private _permitirEditar As Boolean
    <System.ComponentModel.CategoryAttribute("FeedViewerProperties"), System.ComponentModel.DefaultValue(GetType(Boolean), "True")> _
    Public Property PermitirEditar() As Boolean
        Get
            Return _permitirEditar
        End Get
        Set(ByVal Value As Boolean)
            _permitirEditar = Value
            ' Each setter reapplies both flags, so the order in which they are set does not
            ' matter.
            updateLayout()
        End Set
    End Property

    Private _mostrarHeader As Boolean
    <System.ComponentModel.CategoryAttribute("FeedViewerProperties"), System.ComponentModel.DefaultValue(GetType(Boolean), "True")> _
    Public Property MostrarHeader() As Boolean
        Get
            Return _mostrarHeader
        End Get
        Set(ByVal Value As Boolean)
            _mostrarHeader = Value
            updateLayout()
        End Set
    End Property

    ''' <summary>
    ''' Builds a two-level tree: one node per Turno, each holding that shift's meal rows. If the
    ''' schedule is Nothing or has no rows, the tree is only cleared, and its Visible state is left
    ''' as it was.
    ''' </summary>
    Private Sub CargarListaDeComidas()
        tvComidas.Nodes.Clear()

        If Not _comidas Is Nothing Then
            If _comidas.Comidas.Rows.Count > 0 Then
                tvComidas.Visible = True
                tvComidas.BeginUpdate()
                Dim Turno As Integer = -1
                Dim nodoTurno As TreeNode = Nothing
                Dim row As GalriRel.ComidasDiarias.ComidasRow

                ' Sorting by Turno puts rows of the same shift next to each other, so a shift node
                ' is created only when the value differs from the previous row. The starting value
                ' of -1 makes the first row always open a node. For example, rows with Turno 2, 1,
                ' 2 come out as 1, 2, 2 and produce two shift nodes.
                For Each row In _comidas.Comidas.Select("", "Turno")
                    If Turno <> row.Turno Then
                        Turno = row.Turno
                        ' The image index is Turno - 1, so Turno 1, 2 and 3 use the first three
                        ' images loaded in FeedViewer_Load. The caption key is built from the
                        ' number, such as "_intl_Feed_Turno_2_".
                        nodoTurno = New TreeNode(Traductor.GetTextFor("_intl_Feed_Turno_" & row.Turno.ToString & "_"), row.Turno - 1, row.Turno - 1)
                        tvComidas.Nodes.Add(nodoTurno)
                        Me.CargarTercerNivel(nodoTurno, Turno)
                    End If
                Next

                tvComidas.EndUpdate()
                tvComidas.ExpandAll()

                ' Nodes(0) exists because at least one row produced a shift node. Selecting it
                ' fires AfterSelect, and since shift nodes carry no Tag, Delete and Modify start
                ' disabled.
                tvComidas.SelectedNode = tvComidas.Nodes(0)
            End If
        End If
    End Sub

    Private Sub CargarTercerNivel(ByVal nodoTipo As TreeNode, ByVal idTurno As Integer)
        Dim t As GalriRel.ComidasDiarias.ComidasRow
        Dim Child As TreeNode
        ' The filter is built by concatenating the integer, so it compares Turno numerically.
        For Each t In _comidas.Comidas.Select("Turno = " & idTurno.ToString())
            ' Image 3 is the fourth image loaded in FeedViewer_Load. The Tag keeps the row so the
            ' edit and delete handlers can reach it.
            Child = New TreeNode(t.Descripcion & " - " & t.Cantidad, 3, 3)
            Child.Tag = t
            nodoTipo.Nodes.Add(Child)
        Next
    End Sub

    ''' <summary>
    ''' Hidden parts are collapsed to zero size rather than removed, so turning a flag back on
    ''' restores them.
    ''' </summary>
    Private Sub updateLayout()
        If _mostrarHeader Then
            Me.panelHeader.Height = 50
        Else
            Me.panelHeader.Height = 0
        End If

        If _permitirEditar Then
            Me.pnlBotones.Width = 40
            Me.btnAgregar.Enabled = True
            Me.btnEliminar.Enabled = True
            Me.btnModificar.Enabled = True
        Else
            Me.pnlBotones.Width = 0
            Me.btnAgregar.Enabled = False
            Me.btnEliminar.Enabled = False
            Me.btnModificar.Enabled = False
        End If
    End Sub

    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click

        ' Passing only the schedule opens the dialog for a new item. The tree is rebuilt only when
        ' the dialog returns OK.
        Dim frm As New frmAltaModItemAlimentacion(Me._comidas)

        If frm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            CargarListaDeComidas()
        End If
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Try
            ' With no node selected, or with a shift node selected, the cast or the dialog can
            ' fail. Such failures are reported through the message box below instead of
            ' propagating.
            Dim frm As New frmAltaModItemAlimentacion(CType(tvComidas.SelectedNode.Tag, GalriRel.ComidasDiarias.ComidasRow), Me._comidas)

            If frm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                CargarListaDeComidas()
            End If

        Catch ex As Exception
            MsgBox("Sucedió un problema al modificar item de la alimentación. Detalle: " & ex.Message)
        End Try
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Not tvComidas.SelectedNode Is Nothing Then
            Dim item As GalriRel.ComidasDiarias.ComidasRow = CType(tvComidas.SelectedNode.Tag, GalriRel.ComidasDiarias.ComidasRow)
            If Not item Is Nothing Then
                ' The row is removed from the shared table, and then the tree is rebuilt so no
                ' node still points to it.
                Me._comidas.Comidas.RemoveComidasRow(item)
                Me.CargarListaDeComidas()
            End If
        End If
    End Sub

    Private Sub tvComidas_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvComidas.AfterSelect
        If Not tvComidas.SelectedNode Is Nothing Then
            ' CType of a missing Tag yields Nothing, so only meal nodes enable Delete and Modify.
            Dim item As GalriRel.ComidasDiarias.ComidasRow = CType(tvComidas.SelectedNode.Tag, GalriRel.ComidasDiarias.ComidasRow)
            If item Is Nothing Then
                Me.btnEliminar.Enabled = False
                Me.btnModificar.Enabled = False
            Else
                Me.btnEliminar.Enabled = True
                Me.btnModificar.Enabled = True
            End If

        End If
    End Sub

    Private Sub FeedViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order matters: indexes 0 to 2 follow the Turno - 1 mapping and index 3 is used for
        ' meal nodes.
        ImageList1.Images.Clear()
        ImageList1.Images.Add(GetEmbeddedImage("alimentacion-dia.png"), Color.Transparent)
        ImageList1.Images.Add(GetEmbeddedImage("alimentacion-tarde.png"), Color.Transparent)
        ImageList1.Images.Add(GetEmbeddedImage("alimentacion-noche.png"), Color.Transparent)
        ImageList1.Images.Add(GetEmbeddedImage("GlobeApagadoChico.png"), Color.Transparent)
        ImageList1.Images.Add(GetEmbeddedImage("Derecha.png"), Color.Transparent)

        btnAgregar.IconoBoton = GetEmbeddedImage("agregar.png", 32, 32)
        btnEliminar.IconoBoton = GetEmbeddedImage("quitar.png", 30, 30)
        btnModificar.IconoBoton = GetEmbeddedImage("Modificar.png", 30, 30)

        ' The text is cleared so that the buttons show only their icons.
        btnAgregar.Text = ""
        btnEliminar.Text = ""
        btnModificar.Text = ""

        btnAgregar.ColorBorde = Color.Transparent
        btnEliminar.ColorBorde = Color.Transparent
        btnModificar.ColorBorde = Color.Transparent

    End Sub
End Class
