' Builds a user control that creates or edits a custom training for one horse, tying it to a
' training definition, a test type, a trainer, a start date and a feeding plan. Callers set
' Caballo, and EntrenamientoAModificar when editing, before the control loads. Load then binds the
' feeding, definition and test-type combos and, in edit mode, selects the stored values in them.
' Picking a definition rebuilds the exercise tree from its scheme, and picking a feeding sends its
' meals to the viewer. The confirm button writes the training record, then assigns the chosen
' feeding to the horse and closes the parent form.
Imports GalriRel

Public Class ucNuevoEntrenamientoCustom
    Inherits System.Windows.Forms.UserControl

#Region "propiedades"
    ''' <summary>
    ''' Horse the training belongs to; it must be set before Load in edit mode and before saving,
    ''' since both paths dereference it.
    ''' </summary>
    Private caballoAEntrenar As CCaballo

    Public Property Caballo() As CCaballo
        Get
            Return caballoAEntrenar
        End Get
        Set(ByVal value As CCaballo)
            caballoAEntrenar = value
        End Set
    End Property
    ''' <summary>
    ''' Training being edited; Nothing means create mode, and saving then creates a new
    ''' CEntrenamiento and stores it here.
    ''' </summary>
    Private currentTraining As CEntrenamiento
    Public Property EntrenamientoAModificar() As CEntrenamiento
        Get
            Return currentTraining
        End Get
        Set(ByVal value As CEntrenamiento)
            currentTraining = value
        End Set
    End Property

#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
        ' At construction the property cannot have been set yet, so this picks the create caption;
        ' Load repeats the test after callers assign the training.
        If currentTraining Is Nothing Then
            btnNuevoEntrenamientoCustom.Text = MetodosShared.Traductor.GetTextFor("_intl_CE_CrearEntrenamientoCustom_")
        Else
            btnNuevoEntrenamientoCustom.Text = MetodosShared.Traductor.GetTextFor("_intl_CE_ModificarEntrenamientoCustom_")
        End If
    End Sub

#End Region

    Private Sub btnAgregarAlimentacio2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarAlimentacion.Click
        Dim frmAlimentacion As New frmAlimentacion
        frmAlimentacion.ShowDialog(Me)
        frmAlimentacion.Dispose()

        ' The list is rebuilt so a feeding added in the dialog appears in the combo.
        CargarListaAlimentaciones()
        ' The handler is called directly so the viewer matches the rebuilt list's current
        ' selection.
        comboAlimentaciones_SelectedIndexChanged(comboAlimentaciones, EventArgs.Empty)
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ParentForm.Close()
    End Sub

    ''' <summary>
    ''' Fills the feeding combo from Alimentacion.GetAlimentaciones, detaching the selection handler
    ''' during rebinding so the viewer is not reloaded while the data source changes.
    ''' </summary>
    Private Sub CargarListaAlimentaciones()
        RemoveHandler comboAlimentaciones.SelectedIndexChanged, AddressOf comboAlimentaciones_SelectedIndexChanged
        Dim deslizamientosArray As New Collection

        ' The leading pair with value -1 stands for no feeding; the handler and the save both test
        ' for -1, so that entry is never read from the database or assigned to the horse.
        Dim pair As New VTPair("", -1)
        deslizamientosArray.Add(pair)

        Dim alimentacionItem As Alimentacion
        For Each alimentacionItem In Alimentacion.GetAlimentaciones(Nothing)
            pair = New VTPair(alimentacionItem.Nombre, CInt(alimentacionItem.oid))
            deslizamientosArray.Add(pair)
        Next

        Me.comboAlimentaciones.DataSource = deslizamientosArray
        Me.comboAlimentaciones.ValueMember = "Valor"
        Me.comboAlimentaciones.DisplayMember = "Texto"
        AddHandler comboAlimentaciones.SelectedIndexChanged, AddressOf comboAlimentaciones_SelectedIndexChanged

    End Sub

    Private Sub comboAlimentaciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboAlimentaciones.SelectedIndexChanged
        ' SelectedValue can be Nothing while the combo has no bound items; both that and the -1
        ' entry clear the viewer.
        If Not comboAlimentaciones.SelectedValue Is Nothing AndAlso CInt(comboAlimentaciones.SelectedValue) <> -1 Then
            Dim currentAli As New Alimentacion(CStr(comboAlimentaciones.SelectedValue))
            currentAli.LeerRegistro()
            FeedViewer1.CronogramaComidas = currentAli.Comidas
        Else
            FeedViewer1.CronogramaComidas = Nothing
        End If
    End Sub

    Private Sub btnAgregarTipoPrueba1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarTipoPrueba2.Click
        ' After the editor closes, the test-type combo is rebound to a fresh table so new types
        ' appear; rebinding resets its selection.
        Dim frmAgregarModificarTipoCompetencia As New frmAgregarModificarTipoCompetencia
        frmAgregarModificarTipoCompetencia.ShowDialog(Me)
        frmAgregarModificarTipoCompetencia.Dispose()
        Dim dt As DataTable = TipoCompetencia.GetTiposDeCompetenciasCombo()
        Me.cboxTipoPruebaCustom.DataSource = dt
        Me.cboxTipoPruebaCustom.DisplayMember = "Nombre"
        Me.cboxTipoPruebaCustom.ValueMember = "idTipoCompetencia"
    End Sub

    Private Sub ucNuevoEntrenamientoCustom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combos are bound before CargoDatosDelEntrenamiento runs, because it searches their
        ' items by text.
        CargarListaAlimentaciones()

        CargarComboDefiniciones()

        ' The add order sets the image indexes: index 0 marks root exercises and index 1 marks
        ' child exercises in CargarArbolDeEjercicios.
        Me.ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("item_over_bg.gif"), Color.Transparent)
        Me.ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Bullet2.png"), Color.Transparent)

        Dim dt As DataTable = TipoCompetencia.GetTiposDeCompetenciasCombo()
        Me.cboxTipoPruebaCustom.DataSource = dt
        Me.cboxTipoPruebaCustom.DisplayMember = "Nombre"
        Me.cboxTipoPruebaCustom.ValueMember = "idTipoCompetencia"


        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
        Me.btnNuevoEntrenamientoCustom.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 35, 35)

        If currentTraining Is Nothing Then
            btnNuevoEntrenamientoCustom.Text = MetodosShared.Traductor.GetTextFor("_intl_CE_CrearEntrenamientoCustom_")
        Else
            CargoDatosDelEntrenamiento()
            btnNuevoEntrenamientoCustom.Text = MetodosShared.Traductor.GetTextFor("_intl_CE_ModificarEntrenamientoCustom_")
        End If


        dtpComienzoCustom.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha

        AddHandler bBoxDefiniciones.SelectedIndexChanged, AddressOf Me.bBoxDefiniciones_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Only the definition is required; test type, trainer and feeding may stay blank. A selected
    ''' row whose value is -1 counts as no definition.
    ''' </summary>
    Private Function EstanCompletosLosDatos() As Boolean
        Dim result As Boolean = True
        If Me.bBoxDefiniciones.SelectedValue = -1 Then
            result = False
        End If
        Return result
    End Function

    Private Sub CargoDatosDelEntrenamiento()
        ' FindStringExact matches the item whose text is the given name, ignoring case.
        ' It returns -1 when nothing matches, and the else branch selects index 0.
        Dim PosPrueba As Integer = cboxTipoPruebaCustom.FindStringExact(Me.currentTraining.TipoDePrueba)
        ' For a name found at index 3, Items(3) is selected; a match at index 0 falls to the else
        ' branch and still ends on index 0.
        If PosPrueba > 0 Then
            cboxTipoPruebaCustom.SelectedItem = (cboxTipoPruebaCustom.Items(PosPrueba))
        Else
            cboxTipoPruebaCustom.SelectedIndex = 0
        End If
        Me.tbEntrenador.Text = currentTraining.Entrenador
        Me.dtpComienzoCustom.Value = currentTraining.FechaInicio.Date

        ' The feeding shown comes from the horse's current assignment, not from the training
        ' record.
        Dim idAlimentacionAct As Integer = Me.caballoAEntrenar.GetIDAlimentacion()
        ' When the horse has no feeding the combo keeps whatever entry binding left selected.
        If idAlimentacionAct > 0 Then 'tiene alimentacion
            Dim unaAlimentacion As New Alimentacion(CStr(idAlimentacionAct))
            unaAlimentacion.LeerRegistro()
            Dim PosPrueba1 As Integer = Me.comboAlimentaciones.FindStringExact(unaAlimentacion.Nombre)
            If PosPrueba1 > 0 Then
                comboAlimentaciones.SelectedItem = (comboAlimentaciones.Items(PosPrueba1))
            Else
                comboAlimentaciones.SelectedIndex = 0
            End If
        End If


        Dim defEnt As New DefinicionEntrenamiento(CStr(currentTraining.idDefinicion))
        defEnt.LeerRegistro()
        Dim PosPrueba3 As Integer = bBoxDefiniciones.FindStringExact(defEnt.Nombre)
        If PosPrueba3 > 0 Then
            bBoxDefiniciones.SelectedItem = (bBoxDefiniciones.Items(PosPrueba3))
        Else
            bBoxDefiniciones.SelectedIndex = 0
        End If
        'enabled = false
        bBoxDefiniciones.Enabled = False
        btnAgregarDefinicion.Enabled = False
    End Sub

    Private Sub btnNuevoEntrenamientoCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoEntrenamientoCustom.Click

        Dim CerrarPantalla As Boolean = True
        If Me.EstanCompletosLosDatos Then
            If currentTraining Is Nothing Then

                currentTraining = New CEntrenamiento
            End If

            ' Values are copied onto the same object in both modes, so an edit overwrites the
            ' loaded training's fields.
            currentTraining.oidC = Me.caballoAEntrenar.oid
            ' When the test-type row with value -1 is chosen, TipoDePrueba keeps its previous
            ' value.
            If cboxTipoPruebaCustom.SelectedValue <> -1 Then
                currentTraining.TipoDePrueba = CStr(CType(cboxTipoPruebaCustom.SelectedItem, DataRowView)("Nombre"))
            End If
            ' Every training saved from this control gets this same fixed type value.
            currentTraining.TipoDeEntrenamiento = 2
            currentTraining.Entrenador = tbEntrenador.Text
            currentTraining.EstaActivo = True
            currentTraining.FechaInicio = dtpComienzoCustom.Value.Date
            currentTraining.idDefinicion = CInt(Me.bBoxDefiniciones.SelectedValue)

            'AGREGAR ALIMENTACION! lo hago mas abajo  EL AsignarAlimentacion
            currentTraining.CrearActualizarRegistro()


            ' The feeding belongs to the horse, so it is assigned through the horse rather than
            ' stored on the training.
            If Me.comboAlimentaciones.SelectedValue <> -1 Then
                Me.caballoAEntrenar.AsignarAlimentacion(CInt(Me.comboAlimentaciones.SelectedValue))
            End If


            If CerrarPantalla Then
                Me.ParentForm.Close()
            End If
        Else

            ' The message object is built with the missing-data text, and the control stays open
            ' for correction.
            Dim msgInfo As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_CE_NoCompletoTodosLosDatosNecesarios_"), True)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the exercise tree in two levels: rows with an empty idPadre become roots, and each
    ''' other row is attached under the root whose idEjercicio equals its idPadre.
    ''' </summary>
    Private Sub CargarArbolDeEjercicios(ByVal trainingScheme As EsquemaEntrenamiento)
        Me.tvEjercicios.Nodes.Clear()
        Dim fila As EsquemaEntrenamiento.EjerciciosRow
        For Each fila In trainingScheme.Ejercicios.Rows
            If fila.idPadre = "" Then
                Dim nodoEjer As New TreeNode(fila.Nombre)
                nodoEjer.ImageIndex = 0
                nodoEjer.SelectedImageIndex = 0
                nodoEjer.Tag = fila
                tvEjercicios.Nodes.Add(nodoEjer)
            Else
                Dim Padre As String = fila.idPadre
                ' Only root nodes already in the tree are searched, so a child whose parent row
                ' comes later in the table, or whose parent is itself a child, gets no node.
                For Each ProbNodo As TreeNode In tvEjercicios.Nodes
                    Dim ProbFila As EsquemaEntrenamiento.EjerciciosRow = CType(ProbNodo.Tag, EsquemaEntrenamiento.EjerciciosRow)
                    If ProbFila.idEjercicio = Padre Then

                        Dim nuevoNodo As New TreeNode(fila.Nombre)
                        nuevoNodo.Tag = fila
                        nuevoNodo.ImageIndex = 1
                        nuevoNodo.SelectedImageIndex = 1
                        ProbNodo.Nodes.Add(nuevoNodo)
                    End If

                Next
            End If

        Next
        ' Expanding every node shows each root with its exercises without extra clicks.
        tvEjercicios.ExpandAll()

    End Sub

    Private Sub CargarComboDefiniciones()
        Dim filtro As New MGFiltro()
        ' Sorting by name gives a stable order for the FindStringExact lookup in edit mode.
        filtro.ordenarPor(" Nombre ASC ")
        Dim dt As DataTable = DefinicionEntrenamiento.GetDeficionesDeEntrenamientosCombo(filtro)
        Me.bBoxDefiniciones.DataSource = dt
        Me.bBoxDefiniciones.ValueMember = "idDefinicion"
        Me.bBoxDefiniciones.DisplayMember = "Nombre"
    End Sub

    Private Sub bBoxDefiniciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles bBoxDefiniciones.SelectedIndexChanged
        ' The id is read from the bound DataRowView; the -1 row clears the tree instead of reading
        ' a definition.
        Dim defid As Integer = CInt(CType(bBoxDefiniciones.SelectedItem, DataRowView)("idDefinicion"))
        If defid <> -1 Then
            Dim defEnt As New DefinicionEntrenamiento(defid.ToString)
            defEnt.LeerRegistro()
            CargarArbolDeEjercicios(defEnt.Esquema)
        Else
            tvEjercicios.Nodes.Clear()
        End If

    End Sub

    Private Sub btnAgregarDefinicion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarDefinicion.Click
        Dim frmAgregarModificarDefinicion As New frmAgregarModificarDefinicion
        frmAgregarModificarDefinicion.ShowDialog(Me)
        frmAgregarModificarDefinicion.Dispose()
        ' Rebinding lets a definition added in the dialog be picked; the changed selection reloads
        ' the tree for the new current row.
        CargarComboDefiniciones()
    End Sub

End Class
