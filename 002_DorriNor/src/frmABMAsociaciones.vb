' Lists every Asociacion in a list view and lets the user add, edit or delete them. Each row keeps
' its Asociacion object in Tag, which the edit and delete handlers read back. Add and edit open
' frmAgregarModificarAsociacion as a modal dialog and reload the whole list only when it returns
' OK. Delete asks for confirmation, then removes just the selected row.
Imports CommonUI.VentanaBase
Imports GalriRel

Public Class frmABMAsociaciones

    Inherits CommonUI.VentanaBase

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Translation runs after InitializeComponent, because the controls must exist before their
        ' texts can be replaced.
        MetodosShared.Traductor.TranslateForm(Me)

    End Sub

    Private Sub frmABMAsociaciones_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        btnNueva.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        btnModificar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)


        CargarGrilla()
    End Sub


    Private Sub CargarGrilla()
        lvAsociaciones.Items.Clear()
        ' BeginUpdate and EndUpdate stop the list view from repainting after each added row.
        lvAsociaciones.BeginUpdate()
        Dim lvItem As ListViewItem
        For Each asoc As Asociacion In Asociacion.GetAsociaciones(Nothing)
            lvItem = New ListViewItem
            lvItem.Text = asoc.Nombre
            ' Storing the object in Tag lets the edit and delete handlers use it directly, without
            ' looking it up again.
            lvItem.Tag = asoc
            lvAsociaciones.Items.Add(lvItem)
        Next
        lvAsociaciones.EndUpdate()
    End Sub


    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Close()
    End Sub

    Private Sub btnNueva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNueva.Click
        Dim frm As New frmAgregarModificarAsociacion
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            CargarGrilla()
        End If
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' With no selection the click does nothing, and only the first selected row is ever used.
        If lvAsociaciones.SelectedItems.Count > 0 Then
            Dim frm As New frmAgregarModificarAsociacion(DirectCast(lvAsociaciones.SelectedItems(0).Tag, GalriRel.Asociacion))
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                CargarGrilla()
            End If
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If lvAsociaciones.SelectedItems.Count > 0 Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim asoc As Asociacion = DirectCast(lvAsociaciones.SelectedItems(0).Tag, GalriRel.Asociacion)
                ' String.Format puts the association name into the translated prompt, and the
                ' deletion goes ahead only on a Yes answer.
                Dim info As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_Asoc_DeseaEliminarLaAsociacion_"), asoc.Nombre), InfoMessage.ImagenAMostrar.Question, True, True)
                If info.DialogResult = DialogResult.Yes Then
                    asoc.EliminarRegistro()
                    ' Only the deleted row is removed here, so the list is not reloaded.
                    lvAsociaciones.SelectedItems(0).Remove()
                End If
            Finally
                ' The Finally block restores the cursor even if the deletion throws.
                Me.Cursor = Cursors.Default
            End Try

        End If
    End Sub
End Class
