' Lists the feeding plans and, for the one selected, shows its meal schedule in FeedViewer1 and
' the horses on it in lvCaballos, each with an icon by sex. Each list item keeps its Alimentacion
' in Tag, which the modify and delete handlers read back. The selection handler fills the horse
' list and sets alimentacionEnUso, which delete reads to decide whether to ask first. Modify and
' delete call the selection handler directly to refresh the panels after changing data, while add
' and modify open a meal-schedule editor on the plan's Comidas and save the record once it closes.
Imports CommonUI
Imports CommonUI.Forms
Imports GalriRel

Public Class frmAlimentacion

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        MetodosShared.Traductor.TranslateForm(Me)

        ' Load replaces these, because CargarImageList clears ImageList1 before adding its own
        ' images.
        ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("MachoCastrado16p.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Hembra16p.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Macho16p.png"), Color.Transparent)

    End Sub

    ''' <summary>
    ''' True when the selected plan has at least one horse. It is set by
    ''' lstAlimentaciones_SelectedIndexChanged and read by btnEliminar_Click, so it reflects the
    ''' last selection processed.
    ''' </summary>
    Dim alimentacionEnUso As Boolean = False
    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Dim altModAlimForm As New frmAltaModAlimentacion
        If altModAlimForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The schedule editor gets the new plan's Comidas collection, and the record is saved
            ' after it closes, whatever that dialog returns.
            Dim frmABMAl As New frmABMAlimentacion(altModAlimForm.currentAlimentacion.Comidas)
            frmABMAl.ShowDialog()

            altModAlimForm.currentAlimentacion.CrearActualizarRegistro()
            ' Rebuilds the whole list so the new plan appears, and leaves no item selected
            ' afterwards.
            CargarListaAlimentaciones()
        End If
    End Sub

    Private Sub CargarListaAlimentaciones()
        Me.lstAlimentaciones.Items.Clear()
        For Each aliment As Alimentacion In Alimentacion.GetAlimentaciones(Nothing)
            Dim lvi As New Windows.Forms.ListViewItem
            lvi.Text = aliment.Nombre
            lvi.SubItems.Add(aliment.Descripcion)
            ' Tag carries the Alimentacion object that the selection, modify and delete handlers
            ' cast back.
            lvi.Tag = aliment
            Me.lstAlimentaciones.Items.Add(lvi)
        Next
    End Sub

    Private Sub frmAlimentacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        Me.btnAgregar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        Me.btnModificar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        CargarImageList()
        CargarListaAlimentaciones()

        ' Selecting the first item raises SelectedIndexChanged, which fills the viewer and the
        ' horse list. With no plans, nothing is selected.
        If Me.lstAlimentaciones.Items.Count > 0 Then
            Me.lstAlimentaciones.Items(0).Selected = True
        End If
    End Sub

    Private Sub CargarImageList()
        ' Image positions follow the order of the adds: Hembra, Macho, MachoCastrado. The
        ' ListImageEnum values used as ImageIndex in the selection handler pick from this order.
        Me.ImageList1.Images.Clear()
        ImageListHelper.AddFromImage(MetodosShared.GetEmbeddedImage("Hembra.png"), Me.ImageList1)
        ImageListHelper.AddFromImage(MetodosShared.GetEmbeddedImage("Macho.png"), Me.ImageList1)
        ImageListHelper.AddFromImage(MetodosShared.GetEmbeddedImage("MachoCastrado.png"), Me.ImageList1)
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub lstAlimentaciones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAlimentaciones.SelectedIndexChanged
        If Me.lstAlimentaciones.SelectedItems.Count > 0 Then
            Try
                ' The Finally restores the cursor even if loading the schedule or the horses
                ' throws.
                Me.Cursor = Cursors.WaitCursor
                Me.FeedViewer1.CronogramaComidas = CType(Me.lstAlimentaciones.SelectedItems(0).Tag, Alimentacion).Comidas

                Dim caballos As Collection = CCaballo.GetCaballosConAlimentacion(CInt(CType(Me.lstAlimentaciones.SelectedItems(0).Tag, Alimentacion).oid))
                Me.lvCaballos.Items.Clear()
                For Each cab As CCaballo In caballos
                    Dim lvi As New Windows.Forms.ListViewItem
                    lvi.Text = cab.Nombre
                    lvi.Tag = cab
                    ' Castrated male is tested before plain male because a castrated horse also
                    ' matches Sexo = "Macho". A horse with any other Sexo keeps the item's default
                    ' ImageIndex.
                    If cab.Sexo = "Hembra" Then
                        lvi.ImageIndex = ListImageEnum.Hembra ' indice fijo de la imagen de la hembra
                    ElseIf cab.Sexo = "Macho" And cab.EstaCastrado Then
                        lvi.ImageIndex = ListImageEnum.MachoCastrado 'indice fijo de la imagen del macho castrado
                    ElseIf cab.Sexo = "Macho" Then
                        lvi.ImageIndex = ListImageEnum.Macho 'indice fijo de la imagen del macho
                    End If

                    Me.lvCaballos.Items.Add(lvi)
                Next

                If caballos.Count > 0 Then
                    alimentacionEnUso = True
                Else
                    alimentacionEnUso = False

                End If

            Finally
                Me.Cursor = Cursors.Default
            End Try
        Else
            ' Nothing is selected, for example after a delete, so both panels are cleared.
            Me.lvCaballos.Items.Clear()
            Me.FeedViewer1.CronogramaComidas = Nothing
        End If
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If Me.lstAlimentaciones.SelectedItems.Count > 0 Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim alimentacion As Alimentacion = CType(Me.lstAlimentaciones.SelectedItems(0).Tag, Alimentacion)
                Dim altMod As New frmABMAlimentacion(alimentacion.Comidas)
                altMod.ShowDialog()

                ' Saved once the editor closes, whatever it returns.
                alimentacion.CrearActualizarRegistro()
                Me.lstAlimentaciones.SelectedItems(0).Tag = alimentacion
                ' Called directly because the selection did not change, so the event would not
                ' fire. The Nothing arguments are fine since the handler never reads them.
                Me.lstAlimentaciones_SelectedIndexChanged(Nothing, Nothing)

            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Me.lstAlimentaciones.SelectedItems.Count > 0 Then
            Try

                Me.Cursor = Cursors.WaitCursor

                ' Depends on the flag set when this item was last processed by the selection
                ' handler.
                If alimentacionEnUso = True Then

                    Dim information As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_Feed_AlimentacionEnUso_"), InfoMessage.ImagenAMostrar.Question, True, True)

                    ' Only a Yes answer deletes. The Return below still runs the Finally that
                    ' restores the cursor.
                    If information.DialogResult = Windows.Forms.DialogResult.Yes Then
                        CType(Me.lstAlimentaciones.SelectedItems(0).Tag, Alimentacion).EliminarRegistro()
                        Me.lstAlimentaciones.SelectedItems(0).Remove()
                        Me.lstAlimentaciones_SelectedIndexChanged(Nothing, Nothing)
                    End If
                    Return
                End If


                CType(Me.lstAlimentaciones.SelectedItems(0).Tag, Alimentacion).EliminarRegistro()
                Me.lstAlimentaciones.SelectedItems(0).Remove()
                ' Refreshes the panels, and with nothing selected the handler clears them.
                Me.lstAlimentaciones_SelectedIndexChanged(Nothing, Nothing)

            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub


    Private Sub btnTiposDeComida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiposDeComida.Click
        ' Opens food-type maintenance modally, and the plan list is not reloaded afterwards.
        Dim frm As New frmABMTipoAlimentacion
        frm.ShowDialog(Me)
    End Sub
End Class
