Imports GalriRel

''' <summary>
''' Coat colours: list, add, modify, delete and bulk entry.
''' </summary>
Public Class frmABMPelos

    Public Sub New()
        ' Translation runs after InitializeComponent because the controls only exist from that
        ' point.
        MyBase.New()
        InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub frmABMPelos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnEliminar.IconoBoton = GetEmbeddedImage("eliminar.png", 25, 25)
        Me.btnNueva.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)
        Me.btnModificar.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)
        Me.btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)
        pbChico.Image = GetEmbeddedImage("IngresosMultiples.png", 16, 16)
        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from storage, sorted by name. The add, modify and bulk-entry paths
    ''' call it after their dialogs.
    ''' </summary>
    Private Sub CargarGrilla()
        Dim filtro As New MGFiltro
        filtro.ordenarPor("Nombre ASC")
        lvPelos.Items.Clear()
        lvPelos.BeginUpdate()
        For Each unPelo As Pelo In Pelo.GetPelos(filtro)
            Dim lvItem As New ListViewItem(unPelo.Nombre)
            ' Edit and delete read the Pelo back from the first selected row.
            lvItem.Tag = unPelo
            lvItem.SubItems.Add(unPelo.Abreviatura)
            lvPelos.Items.Add(lvItem)
        Next
        lvPelos.EndUpdate()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnNueva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNueva.Click
        Dim frmAgregar As New frmAgregarModificarPelo
        ' The list is reloaded only when the dialog returns OK.
        If frmAgregar.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then CargarGrilla()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' With no row selected, nothing happens.
        If Not lvPelos.SelectedItems.Count > 0 Then Exit Sub
        ' The dialog receives the Pelo object held in the selected row.
        Dim frmModificar As New frmAgregarModificarPelo(CType(lvPelos.SelectedItems(0).Tag, Pelo))
        If frmModificar.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then CargarGrilla()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Not lvPelos.SelectedItems.Count > 0 Then Exit Sub
        ' The Finally block restores the cursor even if EliminarRegistro throws; the exception
        ' still leaves this method.
        Try
            Cursor = Cursors.WaitCursor
            Dim unPelo As Pelo = CType(lvPelos.SelectedItems(0).Tag, Pelo)
            ' DialogResult is read right after construction, so the question has already been
            ' answered inside the InfoMessage constructor.
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_Pelos_DeseaEliminarElPelo_"), unPelo.Nombre), InfoMessage.ImagenAMostrar.Question, True, True)
            If msg.DialogResult = Windows.Forms.DialogResult.Yes Then
                unPelo.EliminarRegistro()
                ' Only the deleted row is removed, without reloading the list, so the other rows
                ' keep their positions.
                lvPelos.SelectedItems(0).Remove()
            End If
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The list is reloaded after bulk entry whatever the dialog returned.
    ''' </summary>
    Private Sub lnkIngresoMasivo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkIngresoMasivo.LinkClicked
        Dim frm As New frmIngresoMultiplePelos()
        frm.ShowDialog(Me)
        CargarGrilla()
    End Sub
End Class
