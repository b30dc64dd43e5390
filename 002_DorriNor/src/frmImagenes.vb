Imports System.IO
Imports CommonUI
Imports GalriRel

''' <summary>
''' Photos of one horse: the list in sequence order, the viewer, and add, modify and delete.
''' </summary>
Partial Public Class frmImagenes
    ''' <summary>
    ''' Holds the horse whose photos this form edits; it is set once, in the constructor.
    ''' </summary>
    Dim caballo As CCaballo
    ''' <summary>
    ''' The list loaded by the last CargarLista. It supplies the next sequence number and drives the
    ''' renumbering after a delete.
    ''' </summary>
    Dim imagenes As Collection

    Public Sub New(ByVal horse As CCaballo)
        MyBase.New()
        InitializeComponent()
        caballo = horse
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub frmImagenes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UcHorseName1.Caballo = caballo
        btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        btnNueva.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        btnModificar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        VisorDeImagenes1.nombreDelCaballo = caballo.Nombre
        VisorDeImagenes1.idCaballo = caballo.oidCaballo
        CargarLista()
    End Sub

    Private Sub CargarLista()
        Dim filtro As New MGFiltro
        filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oidCaballo)
        ' The broker returns them ordered by Secuencia, the order the viewer steps through.
        imagenes = CImagen.GetImagenes(filtro)
        ' The horse object is given the same list that the viewer and the grid show.
        caballo.Imagenes = imagenes

        lvImagenes.Items.Clear()
        For Each img As CImagen In imagenes
            Dim item As New ListViewItem(img.Nombre)
            item.Tag = img
            item.SubItems.Add(img.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            item.SubItems.Add(img.Descripcion)
            lvImagenes.Items.Add(item)
        Next
        VentanaBase.IntercalarColoresListView(lvImagenes, Color.WhiteSmoke, Color.White)
        VisorDeImagenes1.cargoImagenes(imagenes)
        ' Reloading clears the selection, so modify and delete stay off until SelectedIndexChanged
        ' turns them on again.
        btnModificar.Enabled = False
        btnEliminar.Enabled = False
    End Sub

    Private Sub lvImagenes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImagenes.SelectedIndexChanged
        btnModificar.Enabled = lvImagenes.SelectedItems.Count > 0
        btnEliminar.Enabled = lvImagenes.SelectedItems.Count > 0
    End Sub

    Private Sub lvImagenes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImagenes.DoubleClick
        If lvImagenes.SelectedItems.Count = 0 Then Exit Sub
        Dim img As CImagen = CType(lvImagenes.SelectedItems(0).Tag, CImagen)
        ' The file path is DIR_IMG followed by the stored Ubicacion. If the file is missing, the
        ' double-click does nothing.
        Dim ruta As String = MetodosShared.DIR_IMG & img.Ubicacion
        If File.Exists(ruta) Then
            Dim frm As New frmAmpliarImagen(Image.FromFile(ruta), caballo.Nombre)
            frm.ShowDialog(Me)
        End If
    End Sub

    Private Sub btnNueva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNueva.Click
        ' A new photo goes after the last one.
        Dim frm As New frmAgregarModificarImagen(caballo, imagenes.Count + 1)
        If frm.ShowDialog(Me) = DialogResult.OK Then CargarLista()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If lvImagenes.SelectedItems.Count = 0 Then Exit Sub
        Dim img As CImagen = CType(lvImagenes.SelectedItems(0).Tag, CImagen)
        ' A modified photo keeps its current sequence.
        Dim frm As New frmAgregarModificarImagen(caballo, img, img.Secuencia)
        If frm.ShowDialog(Me) = DialogResult.OK Then CargarLista()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If lvImagenes.SelectedItems.Count = 0 Then Exit Sub
        Dim img As CImagen = CType(lvImagenes.SelectedItems(0).Tag, CImagen)
        Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_IMG_DeseaEliminarLaImagen_"), InfoMessage.ImagenAMostrar.Question, True, True)
        If msg.DialogResult = DialogResult.Yes Then
            img.EliminarRegistro()
            ' The remaining photos are renumbered 1..n so the sequence has no gap.
            Dim secuencia As Integer = 1
            ' The loop walks the list as loaded before the delete, skipping the deleted photo. For
            ' example, with sequences 1, 2, 3, 4 and number 2 deleted, 3 becomes 2 and 4 becomes
            ' 3. Number 1 already matches, so it is not written again.
            For Each otra As CImagen In imagenes
                If Not otra Is img Then
                    If otra.Secuencia <> secuencia Then
                        otra.Secuencia = secuencia
                        otra.ActualizarSecuencia()
                    End If
                    secuencia += 1
                End If
            Next
            ' Reloading picks up the new numbering.
            CargarLista()
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

End Class
