''' <summary>
''' Detalle de Comentarios agregados al Desarrollo: CC_28225_rTareaOdenesTrabajo
'''		Fecha: 31/12/2014
'''		Detalle del comentario: Se agrega la ventana de administracione de Tipos de Competencia para que el programador 
''' pueda configurar sus propios tipos de competencia.
''' </summary>
Partial Public Class frmABMTipoCompetencias
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' The form's texts are translated only after InitializeComponent has created its controls, so
    ''' the translator can reach them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregada por CrioTraductor
        Traductor.TranslateForm(Me)


    End Sub

    ''' <summary>
    ''' The button icons are set first, then the list is filled from stored data each time the form
    ''' loads.
    ''' </summary>
    Private Sub frmABMTipoCompetencias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnEliminar.IconoBoton = GetEmbeddedImage("eliminar.png", 25, 25)
        btnNueva.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)
        btnModificar.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)

        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch, so entries never repeat. Each item keeps its TipoCompetencia
    ''' object in Tag, which the modify and delete handlers read back.
    ''' </summary>
    Private Sub CargarGrilla()
        lvTiposCompetencias.Items.Clear()

        ' BeginUpdate and EndUpdate suppress repainting while the items are added.
        lvTiposCompetencias.BeginUpdate()

        Dim item As ListViewItem
        For Each tipoCompetencia As GalriRel.TipoCompetencia In GalriRel.TipoCompetencia.GetTiposDeCompetencias(Nothing)
            item = New ListViewItem
            item.Text = tipoCompetencia.Nombre
            item.Tag = tipoCompetencia

            lvTiposCompetencias.Items.Add(item)
        Next

        lvTiposCompetencias.EndUpdate()
    End Sub


    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The list is reloaded only when the dialog returns OK. Cancelling leaves it unchanged.
    ''' </summary>
    Private Sub btnNueva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNueva.Click
        Dim frmTipo As New frmAgregarModificarTipoCompetencia()
        If frmTipo.ShowDialog() = DialogResult.OK Then
            CargarGrilla()
        End If
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' With nothing selected, the click does nothing. With several items selected, only the
        ' first is edited.
        If lvTiposCompetencias.SelectedItems.Count > 0 Then
            Dim frmTipo As New frmAgregarModificarTipoCompetencia(DirectCast(lvTiposCompetencias.SelectedItems(0).Tag, GalriRel.TipoCompetencia))
            If frmTipo.ShowDialog() = DialogResult.OK Then
                CargarGrilla()
            End If
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If lvTiposCompetencias.SelectedItems.Count > 0 Then
            Try
                Me.Cursor = Cursors.WaitCursor

                Dim tipo As GalriRel.TipoCompetencia = DirectCast(lvTiposCompetencias.SelectedItems(0).Tag, GalriRel.TipoCompetencia)

                ' The answer is read from info.DialogResult right after the message is
                ' constructed, with no separate call to show it.
                Dim info As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_Config_DeseaEliminarElTipoDeCompetencia_"), tipo.Nombre), InfoMessage.ImagenAMostrar.Question, True, True)

                If info.DialogResult = DialogResult.Yes Then
                    tipo.EliminarRegistro()


                    ' Only the selected row is removed here, without reloading the whole list.
                    lvTiposCompetencias.SelectedItems(0).Remove()
                End If
            Finally
                ' Runs even when the deletion throws, so the wait cursor is always restored.
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
End Class
