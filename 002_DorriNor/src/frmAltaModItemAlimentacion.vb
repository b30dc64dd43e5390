''' <summary>
''' A dialog that adds a new meal item to a ComidasDiarias dataset or edits an existing row,
''' depending on which constructor is used. The load handler fills the category combo, and each
''' category change reloads the food combo from that category. In edit mode the load handler also
''' preselects turno, category, food and quantity from the row. On accept, both combos are
''' validated, new items get a duplicate check, and the row is filled and, if new, added to the
''' dataset before the dialog closes with OK. A second button opens a nested dialog to create a food
''' type and then rebinds and selects the last food entry.
''' </summary>
Public Class frmAltaModItemAlimentacion
    Inherits CommonUI.VentanaBase

    Public Sub New(ByVal path As GalriRel.ComidasDiarias.ComidasRow, ByRef dsComidas As GalriRel.ComidasDiarias)
        MyBase.New()
        InitializeComponent()
        Traductor.TranslateForm(Me)
        ' nodeInfo holds the row being edited. Nothing marks add mode, which both the load handler
        ' and btnAgregar_Click test.
        nodeInfo = path
        comidas = dsComidas
    End Sub

    Public Sub New(ByRef dsComidas As GalriRel.ComidasDiarias)
        MyBase.New()
        InitializeComponent()
        Traductor.TranslateForm(Me)
        nodeInfo = Nothing
        comidas = dsComidas
    End Sub

    Private nodeInfo As GalriRel.ComidasDiarias.ComidasRow
    Private comidas As GalriRel.ComidasDiarias

    Private Function CheckData() As Boolean
        Dim bResult As Boolean = True

        ' The category combo's blank first entry carries -1, so leaving it unselected fails
        ' validation.
        If comboCategoria.SelectedValue = -1 Then bResult = False
        If comboAlimentacion.SelectedValue = -1 Then bResult = False

        Return bResult
    End Function

    Private Sub btnAgregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        If CheckData() Then
            Dim idTipoComida As Integer = comboAlimentacion.SelectedValue
            Dim desc As String = CType(comboAlimentacion.SelectedItem, DataRowView).Item("Nombre")
            Dim idCategoria As Integer = comboCategoria.SelectedValue
            Dim cantidad As String = txbCantidad.Text
            Dim turno As Integer = -1
            '-----------------------------------------'

            'Verificar que no se ingrese un mismo item de comida mas de una vez, en el mismo turno
            Dim whereClause As String
            ' Turno is Día=1, Tarde=2, Noche=3. It stays -1 if no radio is checked, though the
            ' load handler checks radioDia for new items.
            If radioDia.Checked Then
                turno = 1
            ElseIf radioTarde.Checked Then
                turno = 2
            ElseIf radioNoche.Checked Then
                turno = 3
            End If
            ' For food 7 in the afternoon and category 3, this gives "TipoAlimento = 7 AND Turno =
            ' 2 AND TipoDeComida = 3".
            whereClause = String.Format("TipoAlimento = {0} AND Turno = {1} AND TipoDeComida = {2}", idTipoComida, turno, idCategoria)

            ' The duplicate check applies only in add mode. Edits may set the same food, turno and
            ' category as another row.
            If nodeInfo Is Nothing And comidas.Comidas.Select(whereClause).Length > 0 Then
                Dim msg As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_Feed_YaExisteEseItem_"), InfoMessage.ImagenAMostrar.Information, False, True)
                Exit Sub
            End If

            '-----------------------------------------'

            Dim AddToDs As Boolean
            If nodeInfo Is Nothing Then
                AddToDs = True
                ' The new row stays detached until every field is set and AddComidasRow runs. In
                ' edit mode the existing row is changed in place, so no add is needed.
                nodeInfo = comidas.Comidas.NewComidasRow
            End If

            nodeInfo.TipoAlimento = idTipoComida
            nodeInfo.Descripcion = desc
            nodeInfo.TipoDeComida = idCategoria
            nodeInfo.Cantidad = cantidad
            nodeInfo.Turno = turno

            If AddToDs Then comidas.Comidas.AddComidasRow(nodeInfo)

            ' Setting DialogResult is what makes the caller's ShowDialog return OK.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            Dim msg As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_Feed_DebeSeleccionarCategoriaYAlimentacion_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub frmAltaModItemAlimentacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        radioDia.Image = GetEmbeddedImage("alimentacion-dia.png", 30, 30)
        radioTarde.Image = GetEmbeddedImage("alimentacion-tarde.png", 30, 30)
        radioNoche.Image = GetEmbeddedImage("alimentacion-noche.png", 30, 30)

        cargarComboCategorias()

        If Not nodeInfo Is Nothing Then
            'Cargar los datos que vienen en nodeInfo
            Dim turno As Integer = nodeInfo.Turno
            Dim categoria As Integer = nodeInfo.TipoDeComida
            Dim alimentacion As Integer = nodeInfo.TipoAlimento
            Dim cantidad As String = nodeInfo.Cantidad

            If turno = 1 Then
                radioDia.Checked = True
            ElseIf turno = 2 Then
                radioTarde.Checked = True
            ElseIf turno = 3 Then
                radioNoche.Checked = True
            End If

            ' The category must be set first, because cargarComboAlimentacion filters foods by
            ' comboCategoria.SelectedValue.
            comboCategoria.SelectedValue = categoria
            cargarComboAlimentacion()

            ' If assigning the stored food value throws, the combo falls back to -1, which
            ' CheckData rejects.
            Try
                comboAlimentacion.SelectedValue = alimentacion
            Catch ex As Exception
                comboAlimentacion.SelectedValue = -1
            End Try

            txbCantidad.Text = cantidad

        Else
            'Nuevo item
            radioDia.Checked = True
        End If

    End Sub

    Private Sub cargarComboCategorias()
        comboCategoria.Items.Clear()

        Dim colCategorias As Collection = New Collection
        ' The blank -1 entry comes first and is the "no category" value checked elsewhere.
        colCategorias.Add(New VTPair("", -1))
        colCategorias.Add(New VTPair(Traductor.GetTextFor("_intl_Feed_Tipo_1_"), 1))
        colCategorias.Add(New VTPair(Traductor.GetTextFor("_intl_Feed_Tipo_2_"), 2))
        colCategorias.Add(New VTPair(Traductor.GetTextFor("_intl_Feed_Tipo_3_"), 3))
        colCategorias.Add(New VTPair(Traductor.GetTextFor("_intl_Feed_Tipo_4_"), 4))

        comboCategoria.DisplayMember = "Texto"
        comboCategoria.ValueMember = "Valor"
        comboCategoria.DataSource = colCategorias

        ' The handler is attached after DataSource is set, so the initial binding does not reload
        ' the food combo through it. The load handler is the only caller of this method.
        AddHandler comboCategoria.SelectedIndexChanged, AddressOf comboCategoria_SelectedIndexChanged
    End Sub

    Private Sub cargarComboAlimentacion()
        comboAlimentacion.DisplayMember = "Nombre"
        comboAlimentacion.ValueMember = "idTipoComida"
        ' The food list depends on the selected category. With the blank category, -1 is passed.
        comboAlimentacion.DataSource = GalriRel.TipoAlimentacion.GetTiposDeAlimentacionesCombo(CType(comboCategoria.SelectedValue, Integer))
    End Sub

    Private Sub comboCategoria_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        cargarComboAlimentacion()
    End Sub

    Private Sub btnAgregarAlimentacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarAlimentacion.Click
        Dim idCategoria As Integer = comboCategoria.SelectedValue
        If idCategoria <> -1 Then
            Using frmAlta As frmAltaModTipoAlimentacion = New frmAltaModTipoAlimentacion(idCategoria)
            If frmAlta.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                'Se agrego la cosa
                comboAlimentacion.DisplayMember = "Nombre"
                comboAlimentacion.ValueMember = "idTipoComida"
                comboAlimentacion.DataSource = GalriRel.TipoAlimentacion.GetTiposDeAlimentacionesCombo(CType(comboCategoria.SelectedValue, Integer))
                ' Selecting the last item relies on the newly created food type appearing last in
                ' the reloaded list.
                comboAlimentacion.SelectedIndex = comboAlimentacion.Items.Count - 1
            End If
            End Using
        Else
            Dim msg As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_Feed_DebeSeleccionarUnaCategoria_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub
End Class
