' Maintains the three kinds of Senia record (Cabeza, cuerpo and patas), each shown in its own
' ListView with its own new, modify and delete buttons and a link for entering several at once. On
' load the form sets button and picture icons, then fills all three lists. Each list is rebuilt
' from Senia.GetSenias, filtered by type, with every item's Tag holding its Senia object. The
' shared click handlers work out the list from the sender, read the Senia back from the selected
' item's Tag, and rebuild only that type's list after a change.
Imports GalriRel

Partial Public Class frmABMSeniasParticulares

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Translation runs after InitializeComponent because the controls it rewrites must already
        ' exist.
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub frmABMSeniasParticulares_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)

        ' Captions are cleared so these buttons carry only the 25x25 icons assigned below.
        btnEliminarCuerpo.Text = ""
        btnEliminarCabeza.Text = ""
        btnEliminarPatas.Text = ""

        btnEliminarCuerpo.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        btnEliminarCabeza.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        btnEliminarPatas.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)

        btnNuevaCuerpo.Text = ""
        btnNuevaCabeza.Text = ""
        btnNuevaPatas.Text = ""

        btnNuevaCuerpo.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        btnNuevaCabeza.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        btnNuevaPatas.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)

        btnModificarCuerpo.Text = ""
        btnModificarCabeza.Text = ""
        btnModificarPatas.Text = ""

        btnModificarCuerpo.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        btnModificarCabeza.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        btnModificarPatas.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)

        pBoxCabeza.Image = MetodosShared.GetEmbeddedImage("cabeza.png")
        pboxCuerpo.Image = MetodosShared.GetEmbeddedImage("cuerpo.png")
        pBoxPatas.Image = MetodosShared.GetEmbeddedImage("patas.png")

        pbChico.Image = MetodosShared.GetEmbeddedImage("IngresosMultiples.png", 16, 16)
        pbChico1.Image = MetodosShared.GetEmbeddedImage("IngresosMultiples.png", 16, 16)
        pbChico2.Image = MetodosShared.GetEmbeddedImage("IngresosMultiples.png", 16, 16)

        ' The lists are filled only after the icons are set, so the first rendering shows the full
        ' layout.
        CargarListas()
    End Sub
    ''' <summary>
    ''' Rebuilds all three lists; each loader is independent, so their order does not matter.
    ''' </summary>
    Private Sub CargarListas()
        CargarSeñasCabeza()
        CargarSeñasCuerpo()
        CargarSeñasPatas()
    End Sub
    Private Sub CargarSeñasCabeza()

        ' The filter keeps only Cabeza records and passes the sort text "Senia ASC" to GetSenias.
        Dim filtro As New MGFiltro()
        filtro.agregarCondicion("Tipo", MGFiltro.Operador.Igual, Senia.TipoSenia.Cabeza)
        filtro.ordenarPor("Senia ASC")

        ' Existing items are cleared first, so a reload replaces the list rather than adding
        ' duplicates.
        lvCabeza.Items.Clear()
        ' BeginUpdate holds off repainting until EndUpdate, so the list is drawn once instead of
        ' after every Add.
        lvCabeza.BeginUpdate()
        Dim item As ListViewItem
        For Each unaSenia As Senia In Senia.GetSenias(filtro)
            item = New ListViewItem
            item.Text = unaSenia.Nombre
            ' The Senia object is kept in Tag because the modify and delete handlers read it back
            ' from the selected item instead of searching by name.
            item.Tag = unaSenia
            lvCabeza.Items.Add(item)
        Next
        lvCabeza.EndUpdate()

    End Sub
    Private Sub CargarSeñasCuerpo()

        ' Same steps as the Cabeza loader, filtered to cuerpo records.
        Dim filtro As New MGFiltro()
        filtro.agregarCondicion("Tipo", MGFiltro.Operador.Igual, Senia.TipoSenia.cuerpo)
        filtro.ordenarPor("Senia ASC")

        lvCuerpo.Items.Clear()
        lvCuerpo.BeginUpdate()
        Dim item As ListViewItem
        For Each unaSenia As Senia In Senia.GetSenias(filtro)
            item = New ListViewItem
            item.Text = unaSenia.Nombre
            item.Tag = unaSenia
            lvCuerpo.Items.Add(item)
        Next
        lvCuerpo.EndUpdate()

    End Sub
    Private Sub CargarSeñasPatas()

        ' Same steps as the Cabeza loader, filtered to patas records.
        Dim filtro As New MGFiltro()
        filtro.agregarCondicion("Tipo", MGFiltro.Operador.Igual, Senia.TipoSenia.patas)
        filtro.ordenarPor("Senia ASC")

        lvPatas.Items.Clear()
        lvPatas.BeginUpdate()
        Dim item As ListViewItem
        For Each unaSenia As Senia In Senia.GetSenias(filtro)
            item = New ListViewItem
            item.Text = unaSenia.Nombre
            item.Tag = unaSenia
            lvPatas.Items.Add(item)
        Next
        lvPatas.EndUpdate()

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnNueva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaPatas.Click, btnNuevaCuerpo.Click, btnNuevaCabeza.Click
        ' The Handles clause wires only the three "Nueva" buttons, so exactly one branch below
        ' sets the type.
        Dim tipo As Senia.TipoSenia

        If sender Is btnNuevaCabeza Then
            tipo = Senia.TipoSenia.Cabeza
        ElseIf sender Is btnNuevaCuerpo Then
            tipo = Senia.TipoSenia.cuerpo
        ElseIf sender Is btnNuevaPatas Then
            tipo = Senia.TipoSenia.patas
        End If

        ' The editor opens in creation mode for the chosen type; only an OK result triggers a
        ' reload of that type's list.
        Dim frmNew As New frmAgregarModificarSeniasParticulares(tipo)
        If frmNew.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'Actualizar la lista de señas
            If tipo = Senia.TipoSenia.Cabeza Then
                CargarSeñasCabeza()
            ElseIf tipo = Senia.TipoSenia.cuerpo Then
                CargarSeñasCuerpo()
            ElseIf tipo = Senia.TipoSenia.patas Then
                CargarSeñasPatas()
            End If
        End If
        ' Forms shown with ShowDialog are not disposed when they close, so Dispose is called here
        ' explicitly.
        frmNew.Dispose()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarPatas.Click, btnModificarCuerpo.Click, btnModificarCabeza.Click
        Dim seniaSel As Senia = Nothing

        ' Only the first selected item is used; with nothing selected, seniaSel stays Nothing and
        ' the handler does nothing.
        If sender Is btnModificarCabeza Then
            If lvCabeza.SelectedItems.Count > 0 Then
                seniaSel = CType(lvCabeza.SelectedItems(0).Tag, Senia)
            End If
        ElseIf sender Is btnModificarCuerpo Then
            If lvCuerpo.SelectedItems.Count > 0 Then
                seniaSel = CType(lvCuerpo.SelectedItems(0).Tag, Senia)
            End If
        ElseIf sender Is btnModificarPatas Then
            If lvPatas.SelectedItems.Count > 0 Then
                seniaSel = CType(lvPatas.SelectedItems(0).Tag, Senia)
            End If
        End If

        If Not seniaSel Is Nothing Then
            ' The editor receives the selected Senia object itself, taken from the item's Tag.
            Dim frmModif As New frmAgregarModificarSeniasParticulares(seniaSel)
            If frmModif.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                'Actualizar la lista de señas
                If seniaSel.Tipo = Senia.TipoSenia.Cabeza Then
                    CargarSeñasCabeza()
                ElseIf seniaSel.Tipo = Senia.TipoSenia.cuerpo Then
                    CargarSeñasCuerpo()
                ElseIf seniaSel.Tipo = Senia.TipoSenia.patas Then
                    CargarSeñasPatas()
                End If
            End If
            frmModif.Dispose()
        End If

    End Sub
    Private Sub btnEliminarClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarCabeza.Click, btnEliminarCuerpo.Click, btnEliminarPatas.Click
        Dim seniaSel As Senia = Nothing

        ' The selection rules match the modify handler: the first selected item of the list that
        ' belongs to the clicked button.
        If sender Is btnEliminarCabeza Then
            If lvCabeza.SelectedItems.Count > 0 Then
                seniaSel = CType(lvCabeza.SelectedItems(0).Tag, Senia)
            End If
        ElseIf sender Is btnEliminarCuerpo Then
            If lvCuerpo.SelectedItems.Count > 0 Then
                seniaSel = CType(lvCuerpo.SelectedItems(0).Tag, Senia)
            End If
        ElseIf sender Is btnEliminarPatas Then
            If lvPatas.SelectedItems.Count > 0 Then
                seniaSel = CType(lvPatas.SelectedItems(0).Tag, Senia)
            End If
        End If

        If Not seniaSel Is Nothing Then
            ' The translated question has the Senia name inserted through String.Format; the
            ' DialogResult is read straight after the InfoMessage is constructed.
            Dim infoMsg As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_Senia_DeseaEliminarLaSenia_"), seniaSel.Nombre), InfoMessage.ImagenAMostrar.Question, True, True)
            ' Only a Yes answer deletes; any other result leaves the record and the list
            ' unchanged.
            If infoMsg.DialogResult = Windows.Forms.DialogResult.Yes Then
                'Eliminar la senia
                seniaSel.EliminarRegistro()

                'Actualizar la lista de señas
                If seniaSel.Tipo = Senia.TipoSenia.Cabeza Then
                    CargarSeñasCabeza()
                ElseIf seniaSel.Tipo = Senia.TipoSenia.cuerpo Then
                    CargarSeñasCuerpo()
                ElseIf seniaSel.Tipo = Senia.TipoSenia.patas Then
                    CargarSeñasPatas()
                End If
            End If
        End If

    End Sub

    Private Sub lnkIngMasCuerpo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkIngMasCuerpo.LinkClicked
        ' The multi-entry form is opened for cuerpo. Unlike the single-item editor, its result is
        ' not checked.
        Dim frm As New frmIngresoMultipleSeñas(Senia.TipoSenia.cuerpo)
        frm.ShowDialog(Me)
        frm.Dispose()
        ' The list is reloaded however the dialog closed, so any records saved before a cancel
        ' still appear.
        CargarSeñasCuerpo()
    End Sub

    Private Sub lnkIngMasCabeza_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkIngMasCabeza.LinkClicked
        ' Same flow as the cuerpo link, for Cabeza records.
        Dim frm As New frmIngresoMultipleSeñas(Senia.TipoSenia.Cabeza)
        frm.ShowDialog(Me)
        frm.Dispose()
        CargarSeñasCabeza()
    End Sub

    Private Sub lnkIngMasPatas_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkIngMasPatas.LinkClicked
        ' Same flow as the cuerpo link, for patas records.
        Dim frm As New frmIngresoMultipleSeñas(Senia.TipoSenia.patas)
        frm.ShowDialog(Me)
        frm.Dispose()
        CargarSeñasPatas()
    End Sub
End Class
