' Lists training definitions with how many active and inactive trainings each one has, and shows
' the exercises of the selected definition's scheme as a tree. Loading the form translates it,
' sets its images and fills the grid. Selecting the first row then runs the selection handler,
' which allows deletion only for definitions with no trainings and rebuilds the tree. Adding opens
' a dialog, and both adding and deleting rebuild the grid. The selection handler reads the counts
' back from subitem columns 1 and 2, so their order must match what CargarGrilla writes.
Imports GalriRel
''' <summary>
''' Forma para definir Entrenamientos
''' </summary>
Public Class frmDefinicionesEntrenamientos
    Inherits VentanaBaseTraining


#Region "Load"

    Private Sub frmDefinicionesEntrenamientos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MetodosShared.Traductor.TranslateForm(Me)

        ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("item_over_bg.gif"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Bullet2.png"), Color.Transparent)

        pbIcono.Image = MetodosShared.GetEmbeddedImage("def_Entrenamientos.png")

        'inicio parametrizacion de botones
        btnAgregar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 35, 35)
        btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 35, 35)
        ' Clearing the captions leaves the buttons showing only their 35x35 icons.
        btnEliminar.Text = ""
        btnAgregar.Text = ""
        'fin parametrizacion de botones

        CargarGrilla()
    End Sub

#End Region

#Region "btnSalir"
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
#End Region

#Region "Cargar Grilla de definiciones"
    Private Sub CargarGrilla()
        ' The list is rebuilt from scratch on each call, so reloading after an add or delete shows
        ' fresh counts.
        lvDefiniciones.Items.Clear()
        lvDefiniciones.BeginUpdate()

        Dim lviItem As ListViewItem
        Dim cantACtivos As Integer
        Dim cantInactivos As Integer

        ' Each definition costs two training queries, so N definitions make 2N calls.
        For Each definicion As DefinicionEntrenamiento In DefinicionEntrenamiento.GetDeficionesDeEntrenamientos(Nothing)

            lviItem = New ListViewItem
            lviItem.Text = definicion.Nombre

            ' The two filters differ only in Activo: a definition with 3 active and 2 inactive
            ' trainings gets subitems "3" and "2".
            Dim filtro As New MGFiltro
            filtro.agregarCondicion("idDefinicion", MGFiltro.Operador.Igual, definicion.idDefinicion)
            filtro.agregarCondicion("Activo", MGFiltro.Operador.Igual, True)

            Dim filtro2 As New MGFiltro
            filtro2.agregarCondicion("idDefinicion", MGFiltro.Operador.Igual, definicion.idDefinicion)
            filtro2.agregarCondicion("Activo", MGFiltro.Operador.Igual, False)

            cantACtivos = CEntrenamiento.GetEntrenamientos(filtro).Count
            cantInactivos = CEntrenamiento.GetEntrenamientos(filtro2).Count


            lviItem.SubItems.Add(cantACtivos.ToString)
            lviItem.SubItems.Add(cantInactivos.ToString)

            ' The definition object is kept on the item so delete and tree loading can get it back
            ' without another lookup.
            lviItem.Tag = definicion

            lvDefiniciones.Items.Add(lviItem)
        Next

        lvDefiniciones.EndUpdate()
        ' Selecting the first item fires SelectedIndexChanged, which sets the delete button and
        ' loads that definition's tree.
        If lvDefiniciones.Items.Count > 0 Then lvDefiniciones.Items(0).Selected = True

    End Sub
#End Region

#Region "Cargar Arbol de ejercicios de un Esquema"
    ''' <summary>
    ''' Carga los ejercicios de un esquema de entrenamiento en el tree view en formato Arbol
    ''' </summary>
    Private Sub CargarArbolDeEjercicios(ByVal trainingScheme As EsquemaEntrenamiento)

        tvEjercicios.Nodes.Clear()
        Dim nodoEjercicio As TreeNode
        For Each ejercicio As EsquemaEntrenamiento.EjerciciosRow In trainingScheme.Ejercicios.Rows

            ' Rows with a null or empty parent id become top-level nodes with image 0.
            If ejercicio.idPadre Is DBNull.Value OrElse ejercicio.idPadre = "" Then
                Dim nodo As New TreeNode

                nodo.ImageIndex = 0
                nodo.SelectedImageIndex = 0

                nodo.Tag = ejercicio
                nodo.Text = ejercicio.Nombre
                tvEjercicios.Nodes.Add(nodo)
            Else

                'Buscar padre
                Dim idPadre As String = ejercicio.idPadre
                ' Only top-level nodes are searched, so the tree has at most two levels. A child
                ' is added only if its parent's row came earlier in the table.
                For Each nodoPadre As TreeNode In tvEjercicios.Nodes
                    Dim ejercicioPadre As EsquemaEntrenamiento.EjerciciosRow = CType(nodoPadre.Tag, EsquemaEntrenamiento.EjerciciosRow)

                    If ejercicioPadre.idEjercicio = idPadre Then
                        'agregar el nodo hijo a mi nodo padre
                        nodoEjercicio = New TreeNode(ejercicio.Nombre)
                        nodoEjercicio.Tag = ejercicio
                        nodoEjercicio.ImageIndex = 1
                        nodoEjercicio.SelectedImageIndex = 1
                        nodoPadre.Nodes.Add(nodoEjercicio)
                    End If

                Next
            End If
        Next
        ' Expanding everything keeps the child exercises visible without extra clicks.
        tvEjercicios.ExpandAll()

    End Sub
#End Region

#Region "btnAgregar"
    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Dim frmDefinicionEntrenamiento As New frmAgregarModificarDefinicion
        ' The grid is reloaded only when the dialog returns OK. Cancelling leaves it unchanged.
        If frmDefinicionEntrenamiento.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            CargarGrilla()
        End If
    End Sub
#End Region

#Region "btnModificar"
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "btnEliminar"
    ''' <summary>
    ''' Elimina una definicion de entrenamiento
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click


        ' Deletion acts only when exactly one definition is selected.
        If lvDefiniciones.SelectedItems.Count = 1 Then
            Dim item As ListViewItem = lvDefiniciones.SelectedItems(0)
            Dim definicion As DefinicionEntrenamiento = CType(item.Tag, DefinicionEntrenamiento)
            ' The grid is rebuilt only if EliminarRegistro reports success.
            If definicion.EliminarRegistro() Then
                CargarGrilla()

            End If


        End If

    End Sub
#End Region

    Private Sub lvDefiniciones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvDefiniciones.SelectedIndexChanged
        If lvDefiniciones.SelectedItems.Count > 0 Then

            Dim item As ListViewItem = lvDefiniciones.SelectedItems(0)

            ' The counts are parsed from the text CargarGrilla wrote. For example, "3" and "2"
            ' give a total of 5, which disables deletion.
            Dim cantACtivos As Integer = Integer.Parse(item.SubItems(1).Text)
            Dim cantInactivos As Integer = Integer.Parse(item.SubItems(2).Text)
            Dim total As Integer = cantACtivos + cantInactivos

            ' Only a definition with zero trainings, active or inactive, may be deleted.
            If total = 0 Then
                btnEliminar.Enabled = True
            Else
                btnEliminar.Enabled = False
            End If

            CargarArbolDeEjercicios(CType(lvDefiniciones.SelectedItems(0).Tag, DefinicionEntrenamiento).Esquema)
        Else
            ' With nothing selected there is nothing to delete or show, so the button is disabled
            ' and the tree emptied.
            btnEliminar.Enabled = False
            tvEjercicios.Nodes.Clear()
        End If
    End Sub
End Class
