' Shows feeding types in four list views, one for each category id 1 to 4, and lets the user add,
' modify and delete them. Each group of four buttons shares one click handler. The handler reads
' the category from the clicked button's AccessibleName, so each button must carry its category
' number there. After a dialog closes with OK, or after a confirmed deletion, only that category's
' list is reloaded. Edit and delete work on the TipoAlimentacion object stored in the Tag of the
' selected list item.
Imports GalriRel
Public Class frmABMTipoAlimentacion
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' InitializeComponent runs before translation so the controls already exist when the
    ''' translator walks the form.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
        'Traduccion del formulario
        Traductor.TranslateForm(Me)
    End Sub

    ''' <summary>
    ''' The buttons are turned into icon-only buttons by clearing their text and assigning a 25x25
    ''' image. The lists are filled last, once the form is set up.
    ''' </summary>
    Private Sub frmABMTipoAlimentacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)

        btnEliminarFeed1.Text = ""
        btnEliminarFeed2.Text = ""
        btnEliminarFeed3.Text = ""
        btnEliminarFeed4.Text = ""

        btnEliminarFeed1.IconoBoton = GetEmbeddedImage("eliminar.png", 25, 25)
        btnEliminarFeed2.IconoBoton = GetEmbeddedImage("eliminar.png", 25, 25)
        btnEliminarFeed3.IconoBoton = GetEmbeddedImage("eliminar.png", 25, 25)
        btnEliminarFeed4.IconoBoton = GetEmbeddedImage("eliminar.png", 25, 25)

        btnNuevaFeed1.Text = ""
        btnNuevaFeed2.Text = ""
        btnNuevaFeed3.Text = ""
        btnNuevaFeed4.Text = ""

        btnNuevaFeed1.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)
        btnNuevaFeed2.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)
        btnNuevaFeed3.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)
        btnNuevaFeed4.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)

        btnModificarFeed1.Text = ""
        btnModificarFeed2.Text = ""
        btnModificarFeed3.Text = ""
        btnModificarFeed4.Text = ""

        btnModificarFeed1.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)
        btnModificarFeed2.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)
        btnModificarFeed3.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)
        btnModificarFeed4.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)

        CargarListas()
    End Sub

    ''' <summary>
    ''' Category ids 1 to 4 map to lvFeed1 to lvFeed4 in order. The same mapping is repeated in
    ''' CargarLista and GetSeleccionado, so the three must stay in step.
    ''' </summary>
    Private Sub CargarListas()

        CargarListaAlimentaciones(1, lvFeed1)
        CargarListaAlimentaciones(2, lvFeed2)
        CargarListaAlimentaciones(3, lvFeed3)
        CargarListaAlimentaciones(4, lvFeed4)
    End Sub


    ''' <summary>
    ''' Reloads a single list after a change. A category outside 1 to 4 matches no case, so nothing
    ''' is reloaded.
    ''' </summary>
    Private Sub CargarLista(ByVal pCategoria As Integer)
        Select Case pCategoria
            Case 1
                CargarListaAlimentaciones(pCategoria, lvFeed1)
            Case 2
                CargarListaAlimentaciones(pCategoria, lvFeed2)
            Case 3
                CargarListaAlimentaciones(pCategoria, lvFeed3)
            Case 4
                CargarListaAlimentaciones(pCategoria, lvFeed4)
        End Select
    End Sub

    ''' <summary>
    ''' Old items are cleared first, so reloading replaces the list rather than appending to it. The
    ''' item text is the type's Nombre.
    ''' </summary>
    Private Sub CargarListaAlimentaciones(ByVal pIdCategoria As Integer, ByVal lvAlimentacion As ListView)
        Dim lvItem As ListViewItem
        Dim oFiltro As New MGFiltro
        oFiltro.agregarCondicion("IdCategoriaAlimentacion", MGFiltro.Operador.Igual, pIdCategoria)

        lvAlimentacion.Items.Clear()
        lvAlimentacion.BeginUpdate()
        For Each objeto As TipoAlimentacion In TipoAlimentacion.GetTiposDeAlimentaciones(pIdCategoria)
            lvItem = New ListViewItem
            lvItem.Text = objeto.Nombre
            ' The item keeps the whole object in its Tag, which is what GetSeleccionado later
            ' reads back for modify and delete.
            lvItem.Tag = objeto
            lvAlimentacion.Items.Add(lvItem)
        Next

        lvAlimentacion.EndUpdate()
    End Sub

    Private Sub btnNuevaFeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevaFeed4.Click, btnNuevaFeed3.Click, btnNuevaFeed2.Click, btnNuevaFeed1.Click
        ' The category comes from the button's AccessibleName, for example "3" selects lvFeed3. A
        ' non-numeric value makes CInt throw.
        Dim pCategoria As Integer = CInt(DirectCast(sender, CommonUI.MGButton).AccessibleName)
        Dim frm As New frmAltaModTipoAlimentacion(pCategoria)
        ' The list is reloaded only when the dialog returns OK, so a cancelled dialog leaves it
        ' untouched.
        If frm.ShowDialog(Me) = DialogResult.OK Then
            CargarLista(pCategoria)
        End If
    End Sub

    Private Sub btnModificarFeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificarFeed4.Click, btnModificarFeed3.Click, btnModificarFeed2.Click, btnModificarFeed1.Click
        Dim pCategoria As Integer = CInt(DirectCast(sender, CommonUI.MGButton).AccessibleName)
        Dim pTipoAlimentacion As TipoAlimentacion = GetSeleccionado(pCategoria)
        ' Without exactly one selected item nothing happens and no dialog is opened.
        If Not pTipoAlimentacion Is Nothing Then
            Dim frm As New frmAltaModTipoAlimentacion(pTipoAlimentacion)
            If frm.ShowDialog(Me) = DialogResult.OK Then
                CargarLista(pCategoria)
            End If
        End If

    End Sub

    Private Sub btnEliminarFeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarFeed4.Click, btnEliminarFeed3.Click, btnEliminarFeed2.Click, btnEliminarFeed1.Click
        Dim pCategoria As Integer = CInt(DirectCast(sender, CommonUI.MGButton).AccessibleName)
        Dim pTipoAlimentacion As TipoAlimentacion = GetSeleccionado(pCategoria)
        If Not pTipoAlimentacion Is Nothing Then
            ' The confirmation text inserts the type's name into the translated message.
            Dim pMensaje As New InfoMessage(ANCHO_MSG, "CRIO", _
                                                                   String.Format(Traductor.GetTextFor("_intl_Feed_DeseaEliminarElTipoAlimentacion_"), pTipoAlimentacion.Nombre), _
                                                                   InfoMessage.ImagenAMostrar.Question, True, True)

            ' Only a Yes answer deletes. The list is then reloaded so the removed entry
            ' disappears.
            If pMensaje.DialogResult = Windows.Forms.DialogResult.Yes Then
                pTipoAlimentacion.EliminarRegistro()
                CargarLista(pCategoria)
            End If

        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the object from the selected item's Tag only when exactly one item is selected. With
    ''' no selection, several selected items, or a category outside 1 to 4, objeto keeps its default
    ''' of Nothing, which callers check before acting.
    ''' </summary>
    Private Function GetSeleccionado(ByVal pCategoria As Integer) As TipoAlimentacion
        Dim objeto As TipoAlimentacion
        Select Case pCategoria
            Case 1
                If lvFeed1.SelectedItems.Count = 1 Then
                    objeto = CType(lvFeed1.SelectedItems.Item(0).Tag, TipoAlimentacion)
                End If
            Case 2
                If lvFeed2.SelectedItems.Count = 1 Then
                    objeto = CType(lvFeed2.SelectedItems.Item(0).Tag, TipoAlimentacion)
                End If
            Case 3
                If lvFeed3.SelectedItems.Count = 1 Then
                    objeto = CType(lvFeed3.SelectedItems.Item(0).Tag, TipoAlimentacion)
                End If
            Case 4
                If lvFeed4.SelectedItems.Count = 1 Then
                    objeto = CType(lvFeed4.SelectedItems.Item(0).Tag, TipoAlimentacion)
                End If
        End Select
        Return objeto
    End Function


End Class
