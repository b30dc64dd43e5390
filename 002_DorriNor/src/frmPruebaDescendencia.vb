' Shows a starting horse and all its descendants as a tree, with details for whichever horse is
' selected. On load the form builds the root node, then LoadChildsTree recursively queries each
' horse's foals by sire or dam, so the tree fills depth-first in birth order. Selecting a node
' stores its horse in currentHorse, which the photo and competition links open. Search clicks
' share indexNode and nodePos with FindNode, so repeated clicks with the same text move to the
' next match and editing the text starts again from the root.
Imports GalriRel

Public Class frmPruebaDescendencia
    Inherits CommonUI.VentanaBase

    Private inicioCol As Integer
    Private anchoColumna As Integer
    Private altoFila As Integer
    Private inicioFila As Integer
    Private numColumna As Integer

    Private caballoInicial As CCaballo

    Private currentHorse As CCaballo = Nothing

    Public Sub New(ByVal cabInicial As CCaballo)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        'Cargo el caballo inicial
        caballoInicial = cabInicial

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent()
        'Tuve que poner esto porque no me tomaba los Tooltip de los controles
        'en el metodo LoadLanguage.
        MetodosShared.Traductor.TranslateForm(Me) 'Requires a reference to FormTranslator.dll
    End Sub

    Private indexNode As Integer = -1

    Private nodePos As Integer = -1

    Private CurrentNode As TreeNode

    Private Sub frmPruebaDescendencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order of these images sets the icon indexes used below: 0 for female, 1 for male, 2
        ' for castrated male.
        Me.ImageList1.Images.Clear()
        Me.ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Hembra.png"), Color.Transparent)
        Me.ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Macho.png"), Color.Transparent)
        Me.ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("MachoCastrado.png"), Color.Transparent)

        'Creo el arbol...
        Dim rootnode As New TreeNode(Me.caballoInicial.Nombre)
        ' Every node's Tag holds its CCaballo, which AfterSelect reads back to show details.
        rootnode.Tag = caballoInicial
        TreeView1.Nodes.Add(rootnode)

        'Agrego los nodos hijos
        LoadChildsTree(Me.caballoInicial, rootnode)

        ' Expanding runs only after the full recursive load, so every descendant is visible at
        ' once.
        TreeView1.ExpandAll()
        TreeView1.SelectedNode = rootnode

        ' Sex is compared in upper case, so any casing matches; any other value leaves the node's
        ' default icon.
        If caballoInicial.Sexo.ToUpper = "MACHO" Then
            If caballoInicial.EstaCastrado Then
                rootnode.ImageIndex = 2
                rootnode.SelectedImageIndex = 2
            Else
                rootnode.ImageIndex = 1
                rootnode.SelectedImageIndex = 1
            End If
        ElseIf caballoInicial.Sexo.ToUpper = "HEMBRA" Then
            rootnode.ImageIndex = 0
        End If

        'Actualizo info
        Me.CargoDatosCaballo(Me.caballoInicial)
    End Sub

    Private Sub LoadChildsTree(ByVal cab As CCaballo, ByRef nodoPadre As TreeNode)
        Dim f As New MGFiltro
        ' A stallion's foals are found through oidPadre and a mare's through oidMadre.
        If cab.Sexo.ToUpper = "MACHO" Then
            f.agregarCondicion("oidPadre", MGFiltro.Operador.Igual, cab.oidCaballo)
        ElseIf cab.Sexo.ToUpper = "HEMBRA" Then
            f.agregarCondicion("oidMadre", MGFiltro.Operador.Igual, cab.oidCaballo)
        End If
        ' Birth order makes the oldest foal the first child node, which also fixes the order
        ' FindNode visits them in.
        f.ordenarPor("Nacimiento ASC")
        Dim caballos As Collection = CCaballo.GetCaballos(f)

        ' Mostrar el número de hijos
        If caballos.Count > 0 Then nodoPadre.Text &= " (" & caballos.Count.ToString & ")"

        For Each cab_hijo As CCaballo In caballos
            ' LeerRegistro is called on each child before its name, sex and castration flag are
            ' read.
            cab_hijo.LeerRegistro()
            Dim nodehijo As New Windows.Forms.TreeNode
            nodehijo.Text = cab_hijo.Nombre
            nodehijo.Tag = cab_hijo
            nodoPadre.Nodes.Add(nodehijo)

            If cab_hijo.Sexo.ToUpper = "MACHO" Then
                If cab_hijo.EstaCastrado Then
                    nodehijo.ImageIndex = 2
                    nodehijo.SelectedImageIndex = 2
                Else
                    nodehijo.ImageIndex = 1
                    nodehijo.SelectedImageIndex = 1
                End If
            ElseIf cab_hijo.Sexo.ToUpper = "HEMBRA" Then
                nodehijo.ImageIndex = 0
                nodehijo.SelectedImageIndex = 0
            End If
            ' Recursion goes one generation deeper per call and stops at a horse whose query
            ' returns no foals. The appended count also changes node text: a horse with three
            ' foals shows as "Name (3)".
            LoadChildsTree(cab_hijo, nodehijo)
        Next
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If Not TreeView1.SelectedNode Is Nothing Then
            ' currentHorse is shared with both link handlers, so the dialogs always open for the
            ' horse last selected.
            currentHorse = CType(e.Node.Tag, CCaballo)
            Me.CargoDatosCaballo(currentHorse)
        Else
            currentHorse = Nothing
        End If

    End Sub

    Private Sub CargoDatosCaballo(ByVal cab As CCaballo)
        If Not cab Is Nothing Then
            Me.lblNombre.Text = cab.Nombre
            Me.txtBU.Text = cab.BU
            Me.txtRP.Text = cab.RP
            ' "Indefinido" marks a missing owner or breeder; only other values are looked up as a
            ' breeder OID for a name.
            If cab.Propietario <> "Indefinido" Then Me.txtPropietario.Text = CCriador.GetCriadorDeOID(cab.Propietario).Nombre Else Me.txtPropietario.Text = ""
            If cab.Criador <> "Indefinido" Then Me.txtCriador.Text = CCriador.GetCriadorDeOID(cab.Criador).Nombre Else Me.txtCriador.Text = ""
            ' The birth date is formatted with the user's configured date format.
            Me.txtNacimiento.Text = cab.Nacimiento.ToString(MetodosShared.userConfigSettings.FormatoFecha)
            Me.txtPelo.Text = cab.Pelo

            Dim f As New MGFiltro
            ' One filter on oidC is reused for both the image and competition queries.
            f.agregarCondicion("oidC", MGFiltro.Operador.Igual, cab.oidCaballo)

            ' Each link is enabled only when the selected horse has at least one matching record.
            If CImagen.GetImagenes(f).Count > 0 Then
                Me.linkFotos.Enabled = True
            Else
                Me.linkFotos.Enabled = False
            End If

            If CCompetencia.GetCompetencias(f).Count > 0 Then
                Me.linkCompetencias.Enabled = True
            Else
                Me.linkCompetencias.Enabled = False
            End If
        End If
    End Sub

    Private Sub LimpioCampos()
        Me.lblNombre.Text = ""
        Me.txtBU.Text = ""
        Me.txtRP.Text = ""
        Me.txtPropietario.Text = ""
        Me.txtCriador.Text = ""
        Me.txtNacimiento.Text = ""
        Me.txtPelo.Text = ""
        Me.linkCompetencias.Enabled = False
        Me.linkFotos.Enabled = False
        Me.LinkLabel2.Enabled = False
        Me.LinkLabel4.Enabled = False
    End Sub

    Private Sub linkFotos_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkFotos.LinkClicked
        If Not currentHorse Is Nothing Then
            ' The dialog is modal and is disposed once it closes.
            Dim frm As New frmImagenes(currentHorse)
            frm.ShowDialog(Me)
            frm.Dispose()
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub


    Private Sub linkCompetencias_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCompetencias.LinkClicked
        If Not currentHorse Is Nothing Then
            Dim frm As New frmCompetencias(currentHorse)
            frm.ShowDialog(Me)
        End If
    End Sub

    Private Sub btnBuscarEnArbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarEnArbol.Click
        Dim nodoFound As TreeNode
        ' Resetting to -1 makes the root, the first node visited, position 0.
        nodePos = -1
        ' The search always starts at the root, with surrounding spaces trimmed from the text. If
        ' matches sit at positions 2 and 5, the first click selects 2, the second selects 5, and a
        ' third finds nothing and leaves 5 selected.
        nodoFound = FindNode(TreeView1.Nodes(0), txtBusqueda.Text.Trim)
        If Not nodoFound Is Nothing Then
            TreeView1.SelectedNode = nodoFound
            ' Later searches with the same text accept only nodes whose depth-first position
            ' in the tree is greater than this one.
            indexNode = nodePos
        End If
    End Sub

    Private Sub MgButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MgButton1.Click

    End Sub

    Private Sub txtBusqueda_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBusqueda.TextChanged
        ' Any edit to the search text clears the last match, so the next search begins from the
        ' top.
        indexNode = -1
    End Sub

    Public Function FindNode(ByVal ParentNode As TreeNode, ByVal SearchVal As String) As TreeNode
        Dim childNode As TreeNode
        Dim foundNode As TreeNode

        ' A node matches only if its text starts with the search value, case-sensitively, and its
        ' depth-first position in the whole tree exceeds indexNode. With indexNode at -1, every
        ' node qualifies.
        nodePos += 1
        ' Node text carries the appended foal count, but a prefix search on the name still matches
        ' it.
        If ParentNode.Text.StartsWith(SearchVal) And nodePos > indexNode Then
            Return ParentNode

        Else
            ' nodePos grows once per visited node, in preorder, whether or not that node matches.
            For Each childNode In ParentNode.Nodes
                foundNode = FindNode(childNode, SearchVal)
                If Not foundNode Is Nothing Then
                    Return foundNode
                End If
            Next
            ' Nothing means no node in this subtree matched past indexNode.
            Return Nothing
        End If
    End Function
End Class
