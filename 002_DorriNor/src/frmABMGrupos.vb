' Manages horse groups: lvGrupos lists every group, and each item's Tag holds its Grupo object.
' Selecting a group stores it in currentGrupo and fills lvCaballosDelGrupo with that group's
' horses, whose Tags hold CCaballo objects. Adding or editing a group goes through
' frmAgregarModificarGrupo, and the list is reloaded only when that dialog returns OK. The delete,
' add-horse and remove-horse handlers read the group again from the current selection before
' acting on it.
Imports GalriRel

Partial Public Class frmABMGrupos

    ''' <summary>
    ''' Group whose horses are shown in lvCaballosDelGrupo, taken from the selected item's Tag; it
    ''' is Nothing when no group is selected.
    ''' </summary>
    Private currentGrupo As Grupo

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        Traductor.TranslateForm(Me)
    End Sub

    Private Sub frmAMMGrupos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnEliminar.IconoBoton = GetEmbeddedImage("eliminar.png", 25, 25)
        btnAgregar.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)
        btnModificar.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)
        pbGrupos.Image = GetEmbeddedImage("asignar-grupo.png")

        btnAgregarCaballo.IconoBoton = GetEmbeddedImage("Mas1.png", 25, 25)
        btnQuitarCaballo.IconoBoton = GetEmbeddedImage("Menos1.png", 25, 25)
        btnAgregarCaballo.Text = ""
        btnQuitarCaballo.Text = ""

        ' Stays disabled until a horse is selected, so removal always has a target.
        btnQuitarCaballo.Enabled = False

        ' When the loaded list is not empty, the first group gets selected, which runs
        ' lvGrupos_SelectedIndexChanged and fills the horse list.
        CargarListaGrupos()
        CargarImageList()


    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub CargarListaGrupos()

        lvGrupos.Items.Clear()
        lvGrupos.BeginUpdate()
        For Each g As Grupo In Grupo.GetGrupos(Nothing)
            Dim item As New ListViewItem
            item.Text = g.Nombre
            item.Tag = g
            item.SubItems.Add(g.Descripcion)
            lvGrupos.Items.Add(item)
        Next
        lvGrupos.EndUpdate()

        ' Selecting item 0 fires the selection handler, which sets currentGrupo and loads its
        ' horses. With no groups, no selection event runs, so the horse list is cleared here
        ' instead.
        If lvGrupos.Items.Count > 0 Then
            lvGrupos.Items(0).Selected = True
        Else
            lvCaballosDelGrupo.Items.Clear()
        End If

    End Sub

    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click

        Dim f As New frmAgregarModificarGrupo()
        ' A cancelled dialog leaves the list as it was.
        If f.ShowDialog = DialogResult.OK Then
            CargarListaGrupos()
        End If
        f.Dispose()

    End Sub

Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click

    If lvGrupos.SelectedItems.Count > 0 Then
        ' The Tag holds the Grupo set in CargarListaGrupos, so the dialog receives the selected
        ' group itself.
        Dim f As New frmAgregarModificarGrupo(lvGrupos.SelectedItems(0).Tag)
        If f.ShowDialog = DialogResult.OK Then
            CargarListaGrupos()
        End If
        f.Dispose()
    End If

End Sub

    Private Sub CargarImageList()

        ' ImageIndex values from ListImageEnum point at positions in this list, so the order
        ' female, male, castrated male is significant.
        ImageListHelper.AddFromImage(GetEmbeddedImage("Hembra16p.png"), ImageList1)
        ImageListHelper.AddFromImage(GetEmbeddedImage("Macho16p.png"), ImageList1)
        ImageListHelper.AddFromImage(GetEmbeddedImage("MachoCastrado16p.png"), ImageList1)


    End Sub

    Private Sub lvGrupos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvGrupos.SelectedIndexChanged

        If lvGrupos.SelectedItems.Count > 0 Then
            currentGrupo = lvGrupos.SelectedItems(0).Tag
            CargarCaballosDelGrupo()
            ' A newly chosen group starts with no horse selected, so only adding is enabled.
            btnQuitarCaballo.Enabled = False
            btnAgregarCaballo.Enabled = True
        Else
            currentGrupo = Nothing
            lvCaballosDelGrupo.Items.Clear()
            btnQuitarCaballo.Enabled = False
            btnAgregarCaballo.Enabled = False
        End If

    End Sub

    Private Sub CargarCaballosDelGrupo()

        lvCaballosDelGrupo.Items.Clear()

        lvCaballosDelGrupo.BeginUpdate()

        ' Needs currentGrupo to be set; every caller assigns it from a selected group first.
        For Each c As CCaballo In CCaballo.GetCaballosDelGrupo(currentGrupo.oidGrupo)
            Dim item As New ListViewItem
            item.Text = c.Nombre
            ' Sexo is compared as exact strings. The castrated test must come before the plain
            ' "Macho" test, or castrated males would get the male icon. Any other value leaves
            ' ImageIndex at its default of -1, so no icon is shown.
            If c.Sexo = "Hembra" Then
                item.ImageIndex = ListImageEnum.Hembra
            ElseIf c.Sexo = "Macho" And c.EstaCastrado Then
                item.ImageIndex = ListImageEnum.MachoCastrado
            ElseIf c.Sexo = "Macho" Then
                item.ImageIndex = ListImageEnum.Macho
            End If
            item.Tag = c
            lvCaballosDelGrupo.Items.Add(item)
        Next

        lvCaballosDelGrupo.EndUpdate()


    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        If lvGrupos.SelectedItems.Count > 0 Then
            currentGrupo = lvGrupos.SelectedItems(0).Tag

            ' The confirmation text is translated, and the group name is put in its placeholder.
            Dim infoM As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_GRP_DeseaEliminarElGrupoDeNombre_"), currentGrupo.Nombre), InfoMessage.ImagenAMostrar.Question, True, True)

            ' Deletion happens only when the message returns Yes.
            If infoM.DialogResult = DialogResult.Yes Then
                currentGrupo.EliminarRegistro()
                ' Reloading selects the first remaining group, or clears the horses when none is
                ' left.
                CargarListaGrupos()
            End If

        End If


    End Sub

    Private Sub btnQuitarCaballo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarCaballo.Click

        If lvGrupos.SelectedItems.Count > 0 Then
            If lvCaballosDelGrupo.SelectedItems.Count > 0 Then
                ' The group is taken from the live selection, not from the cached currentGrupo.
                currentGrupo = lvGrupos.SelectedItems(0).Tag

                Dim c As CCaballo = lvCaballosDelGrupo.SelectedItems(0).Tag

                ' Removes the link by horse id and group id. The horse list is then reloaded from
                ' storage.
                Grupo.DeleteCaballoDeGrupo(c.oidCaballo, currentGrupo.oidGrupo)

                CargarCaballosDelGrupo()

            End If

        End If


    End Sub

    Private Sub btnAgregarCaballo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarCaballo.Click

        If lvGrupos.SelectedItems.Count > 0 Then
            currentGrupo = lvGrupos.SelectedItems(0).Tag

            ' On OK, each horse in ListaSeleccionados is added to the group one at a time, and the
            ' horse list is refreshed once at the end.
            Dim f As New frmSeleccCaballo(True)
            If f.ShowDialog = DialogResult.OK Then
                For Each c As CCaballo In f.ListaSeleccionados
                    currentGrupo.AddCaballo(c.oidCaballo)
                Next
                CargarCaballosDelGrupo()
            End If
        End If

    End Sub

    Private Sub lvCaballosDelGrupo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvCaballosDelGrupo.SelectedIndexChanged
        ' Keeps Remove in step with whether any horse is selected.
        If lvCaballosDelGrupo.SelectedItems.Count > 0 Then
            btnQuitarCaballo.Enabled = True
        Else
            btnQuitarCaballo.Enabled = False
        End If
    End Sub

    Private Sub lvCaballosDelGrupo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCaballosDelGrupo.DoubleClick

        ' Opens the detail form only when exactly one horse is selected.
        If lvCaballosDelGrupo.SelectedItems.Count = 1 Then
            Dim c As CCaballo = lvCaballosDelGrupo.SelectedItems(0).Tag

            Dim f As New frmDatosCompletos(c)
            f.ShowDialog(Me)
            f.Dispose()
        End If

    End Sub
End Class
