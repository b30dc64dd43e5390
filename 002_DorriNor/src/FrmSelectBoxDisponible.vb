' Shows a dialog of available boxes from Establo.GetBoxesDisponibles, grouped by stable. Each root
' node is named after a stable and has no Tag. Its children are labelled with row and box numbers,
' and each child's Tag holds its DataRow. Choosing a tagged child copies the row's idCaballeriza
' and idEstablo into IDBox and IDEstablo before closing with OK. Translation runs in the
' constructor, before Load builds the tree.
Imports GalriRel
Imports DorriNor.MetodosShared
Imports CommonUI

Public Class frmSelectBoxDisponible

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private _idEstablo As Integer
    Private _idBox As Integer

    Public ReadOnly Property IDEstablo() As Integer
        Get
            Return _idEstablo
        End Get
    End Property

    Public ReadOnly Property IDBox() As Integer
        Get
            Return _idBox
        End Get
    End Property

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
        Me.DialogResult = DialogResult.Cancel
    End Sub


    Private Sub btnSeleccionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeleccionar.Click
        If Not tvwBoxesDisponibles.SelectedNode Is Nothing Then
            If Not (tvwBoxesDisponibles.SelectedNode.Tag Is Nothing) Then
                Dim row As DataRow
                row = CType(tvwBoxesDisponibles.SelectedNode.Tag, DataRow)
                ' Both values come from the box's own DataRow, so IDEstablo always matches the
                ' stable under which the box was listed.
                _idBox = CInt(row("idCaballeriza"))
                _idEstablo = CInt(row("idEstablo"))
                Me.Close()
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub


    Private Sub tvwBoxesDisponibles_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwBoxesDisponibles.AfterSelect
        If tvwBoxesDisponibles.SelectedNode.Tag Is Nothing Then
            btnSeleccionar.Enabled = False
        Else
            btnSeleccionar.Enabled = True
        End If

    End Sub

    Private Sub CargarArbolBoxesDisponibles()
        Dim tablaBoxes As DataTable = Establo.GetBoxesDisponibles()
        Dim nodo As TreeNode
        Dim boxRow As DataRow
        ' The -1 start value makes the first row open a new stable group, assuming no stable has
        ' id -1.
        Dim idEst As Integer = -1
        Dim nodoBox As TreeNode
        Dim sNumHilera As String
        Dim sBox As String

        sNumHilera = MetodosShared.Traductor.GetTextFor("_intl_BARN_Hilera:_")
        sBox = MetodosShared.Traductor.GetTextFor("_intl_BARN_Box:_")

        For Each rowBox As DataRow In tablaBoxes.Rows
            ' A new root is created only when idEstablo differs from the previous group's id. For
            ' rows with stables 3, 3, 5, the first row creates group 3 and its boxes, the second
            ' is skipped, and the third creates group 5.
            If idEst <> rowBox("idEstablo") Then
                idEst = CType(rowBox("idEstablo"), Integer)
                nodo = New TreeNode(CType(rowBox("Nombre"), String))
                tvwBoxesDisponibles.Nodes.Add(nodo)

                ' Fetches all boxes of this stable at once. Later rows of the same stable fail the
                ' check above, so their boxes are not added twice.
                For Each boxRow In tablaBoxes.Select("idEstablo=" & idEst.ToString)
                    nodoBox = New TreeNode(CType((sNumHilera & " " & boxRow("NumeroHilera") & " " & sBox & " " & boxRow("NumeroBox")), String))
                    nodoBox.Tag = boxRow
                    nodo.Nodes.Add(nodoBox)
                Next
            End If
        Next
        ' Expanded so every box is visible; the first root is then selected, which leaves the
        ' select button disabled until a box is chosen.
        tvwBoxesDisponibles.ExpandAll()
        If tvwBoxesDisponibles.GetNodeCount(False) > 0 Then
            tvwBoxesDisponibles.SelectedNode = tvwBoxesDisponibles.Nodes(0)
        End If
    End Sub

    Private Sub frmSelectBoxDisponible_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarArbolBoxesDisponibles()
        Me.btnSeleccionar.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 25, 25)
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
    End Sub


End Class
