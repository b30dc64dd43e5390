' Form that lists categories and lets the user add, edit or delete them. On load it sets the
' button icons and the category image list, then fills the list view. Each row's Tag holds its
' Categoria object, which edit and delete read back from the first selected row. Add and edit open
' frmAgregarModificarCategoria modally and reload the whole list only when it returns OK. Delete
' removes just that row after a Yes confirmation.
Partial Public Class frmABMCategoria

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)

    End Sub

    Private Sub frmABMPelos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        Me.btnNueva.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        Me.btnModificar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        lblNombreCategoria.Text = MetodosShared.userConfigSettings.NombreCategoría

        ' Loaded before CargarGrilla, which sets each row's ImageIndex from the category.
        MetodosShared.cargoImageListCategorias(Me.ImageListCategorias, True)

        CargarGrilla()
    End Sub
    Private Sub CargarGrilla()
        ' Cleared first so that reloading after an add or edit does not duplicate rows;
        ' BeginUpdate defers repainting until every row is added.
        lvCategorias.Items.Clear()
        lvCategorias.BeginUpdate()
        Dim item As ListViewItem
        For Each categoria As GalriRel.Categoria In GalriRel.Categoria.GetCategorias(Nothing)
            item = New ListViewItem
            item.Text = categoria.Nombre
            item.ImageIndex = categoria.IndiceImagen
            item.SubItems.Add(categoria.Abreviatura)
            ' Keeping the Categoria object in Tag lets edit and delete work on it without looking
            ' it up again.
            item.Tag = categoria
            lvCategorias.Items.Add(item)
        Next
        lvCategorias.EndUpdate()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnNueva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNueva.Click
        Dim formu As New frmAgregarModificarCategoria
        If formu.ShowDialog = DialogResult.OK Then CargarGrilla()
    End Sub
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' With no selection the click does nothing.
        If Me.lvCategorias.SelectedItems.Count > 0 Then
            Dim formu As New frmAgregarModificarCategoria(CType(lvCategorias.SelectedItems(0).Tag, GalriRel.Categoria))
            If formu.ShowDialog = DialogResult.OK Then CargarGrilla()
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Me.lvCategorias.SelectedItems.Count > 0 Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim formu As InfoMessage
                Dim categoria As GalriRel.Categoria = CType(lvCategorias.SelectedItems(0).Tag, GalriRel.Categoria)
                ' The translated question has the category name formatted into it.
                formu = New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_Categoria_DeseaEliminarLaCategoria_"), categoria.Nombre), InfoMessage.ImagenAMostrar.Question, True, True)
                If (formu.DialogResult = DialogResult.Yes) Then
                    categoria.EliminarRegistro()
                    ' Only this row is removed locally, without a full reload.
                    Me.lvCategorias.SelectedItems(0).Remove()
                End If
            Finally
                ' Runs in Finally so the cursor is restored even if the deletion throws.
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
End Class
