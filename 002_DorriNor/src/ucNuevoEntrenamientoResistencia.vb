Imports GalriRel

''' <summary>
''' The endurance half of frmNuevoEntrenamiento: creates or modifies a resistance training of
''' Caballo. Caballo and EntrenamientoAModificar must be set before the control loads.
''' </summary>
Public Class ucNuevoEntrenamientoResistencia
    Inherits System.Windows.Forms.UserControl

#Region "propiedades"
    Private caballoAEntrenar As CCaballo

    Public Property Caballo() As CCaballo
        Get
            Return caballoAEntrenar
        End Get
        Set(ByVal value As CCaballo)
            caballoAEntrenar = value
        End Set
    End Property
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

    ''' <summary>
    ''' The style flags work together: DoubleBuffer with UserPaint and AllPaintingInWmPaint cuts
    ''' flicker, ResizeRedraw repaints on every resize, and SupportsTransparentBackColor is what
    ''' allows the BackColor assignment to Color.Transparent, letting the host form show through.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Both combos are filled before CargoDatosDelEntrenamiento runs, because that method selects
    ''' entries by searching the bound items; filling them afterwards would leave the edit values
    ''' unselected.
    ''' </summary>
    Private Sub ucNuevoEntrenamientoResistencia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarListaAlimentaciones()
        CargarComboTiposDePrueba()
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnNuevoEntrenamiento.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 35, 35)
        dtpComienzo.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha

        ' Edit mode is decided here, after the caller has set the properties.
        If currentTraining Is Nothing Then
            btnNuevoEntrenamiento.Text = MetodosShared.Traductor.GetTextFor("_intl_CE_CrearEntrenamientoResistencia_")
        Else
            CargoDatosDelEntrenamiento()
            btnNuevoEntrenamiento.Text = MetodosShared.Traductor.GetTextFor("_intl_CE_ModificarEntrenamientoResistencia_")
        End If
    End Sub

    ''' <summary>
    ''' Each item is a DataRowView of the competition types table, so SelectedValue returns
    ''' idTipoCompetencia while the save handler reads the "Nombre" column from SelectedItem.
    ''' </summary>
    Private Sub CargarComboTiposDePrueba()
        Dim dt As DataTable = TipoCompetencia.GetTiposDeCompetenciasCombo()
        cboxTipoPrueba.DataSource = dt
        cboxTipoPrueba.DisplayMember = "Nombre"
        cboxTipoPrueba.ValueMember = "idTipoCompetencia"
    End Sub

    ''' <summary>
    ''' Same feed-plan list as ucNuevoEntrenamientoCustom: -1 at index 0 means no plan.
    ''' </summary>
    Private Sub CargarListaAlimentaciones()
        ' The handler is detached while DataSource is replaced, so the rebinding does not load a
        ' feed plan for an intermediate selection, and it is attached again at the end; the method
        ' runs again after the feed dialog closes.
        RemoveHandler comboAlimentaciones.SelectedIndexChanged, AddressOf comboAlimentaciones_SelectedIndexChanged
        Dim lista As New Collection
        ' Example: with two plans stored under oids 4 and 9, the list becomes ("", -1), (first
        ' name, 4), (second name, 9), and index 0 is always the blank row.
        lista.Add(New VTPair("", -1))
        For Each alimentacionItem As Alimentacion In Alimentacion.GetAlimentaciones(Nothing)
            lista.Add(New VTPair(alimentacionItem.Nombre, CInt(alimentacionItem.oid)))
        Next
        comboAlimentaciones.DataSource = lista
        comboAlimentaciones.ValueMember = "Valor"
        comboAlimentaciones.DisplayMember = "Texto"
        AddHandler comboAlimentaciones.SelectedIndexChanged, AddressOf comboAlimentaciones_SelectedIndexChanged
    End Sub

    Private Sub comboAlimentaciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' For a real plan, the oid is turned back into a string to build and read the
        ' Alimentacion, whose meals go to the viewer; the blank row, or no selection, clears the
        ' viewer.
        If Not comboAlimentaciones.SelectedValue Is Nothing AndAlso CInt(comboAlimentaciones.SelectedValue) <> -1 Then
            Dim currentAli As New Alimentacion(CStr(comboAlimentaciones.SelectedValue))
            currentAli.LeerRegistro()
            FeedViewer1.CronogramaComidas = currentAli.Comidas
        Else
            FeedViewer1.CronogramaComidas = Nothing
        End If
    End Sub

    Private Sub CargoDatosDelEntrenamiento()
        ' The training type is stored by name, so it is matched by exact display text; if no entry
        ' matches, the combo keeps the selection it got from binding.
        Dim pos As Integer = cboxTipoPrueba.FindStringExact(currentTraining.TipoDePrueba)
        If pos >= 0 Then cboxTipoPrueba.SelectedIndex = pos
        tbEntrenador.Text = currentTraining.Entrenador
        tbCentro.Text = currentTraining.CentroDeEntrenamiento
        ' A default Date compares equal to Nothing, so a training with no start date leaves the
        ' picker at its current value.
        If currentTraining.FechaInicio <> Nothing Then dtpComienzo.Value = currentTraining.FechaInicio.Date
        ' The value is clamped to the control's Maximum because NumericUpDown throws on a larger
        ' value; for example, with Maximum 100, a stored 120 shows as 100 and would be saved back
        ' as 100.
        nupDistancia.Value = CDec(Math.Min(currentTraining.Distancia, nupDistancia.Maximum))
        nupPulsaciones.Value = CDec(Math.Min(currentTraining.Pulsaciones, nupPulsaciones.Maximum))

        ' The feed plan is read from the horse, not from the training. Only positive ids are
        ' looked up, and posAli > 0 skips the blank row at index 0, so an unmatched name leaves
        ' the selection alone.
        Dim idAlimentacionAct As Integer = caballoAEntrenar.GetIDAlimentacion()
        If idAlimentacionAct > 0 Then
            Dim unaAlimentacion As New Alimentacion(CStr(idAlimentacionAct))
            unaAlimentacion.LeerRegistro()
            Dim posAli As Integer = comboAlimentaciones.FindStringExact(unaAlimentacion.Nombre)
            If posAli > 0 Then comboAlimentaciones.SelectedIndex = posAli
        End If
    End Sub

    Private Sub btnNuevoEntrenamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoEntrenamiento.Click
        ' In create mode the new object is kept in currentTraining, so a click after a refused
        ' save reuses the same object instead of building another.
        If currentTraining Is Nothing Then currentTraining = New CEntrenamiento
        currentTraining.oidC = caballoAEntrenar.oid
        ' The type is set to Resistencia and the training is marked active on every save, whatever
        ' values the object held before.
        currentTraining.TipoDeEntrenamiento = CEntrenamiento.TipoEntrenamiento.Resistencia
        ' Without a valid selection, TipoDePrueba keeps the value the object already had.
        If cboxTipoPrueba.SelectedIndex >= 0 AndAlso CInt(cboxTipoPrueba.SelectedValue) <> -1 Then
            ' Stored by name, as the custom training does; -1 is the empty row.
            currentTraining.TipoDePrueba = CStr(CType(cboxTipoPrueba.SelectedItem, DataRowView)("Nombre"))
        End If
        currentTraining.Entrenador = tbEntrenador.Text.Trim
        currentTraining.CentroDeEntrenamiento = tbCentro.Text.Trim
        currentTraining.EstaActivo = True
        ' Only the date part is stored, which matches the date-only value loaded in edit mode.
        currentTraining.FechaInicio = dtpComienzo.Value.Date
        currentTraining.Distancia = CDbl(nupDistancia.Value)
        currentTraining.Pulsaciones = CDbl(nupPulsaciones.Value)

        ' The broker refuses a second active resistance training of the same horse.
        If Not currentTraining.CrearActualizarRegistro() Then
            ' After a refusal the control stays open with its data, and the feed plan is left
            ' unassigned.
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_CE_YaExisteEntrenamientoActivo_"), InfoMessage.ImagenAMostrar.Information, False, True)
            Exit Sub
        End If

        ' The feed plan belongs to the horse; -1 keeps its current plan.
        If CInt(comboAlimentaciones.SelectedValue) <> -1 Then
            caballoAEntrenar.AsignarAlimentacion(CInt(comboAlimentaciones.SelectedValue))
        End If
        ' Closing the host form ends the dialog; if the control has no parent form, nothing is
        ' closed.
        If Not ParentForm Is Nothing Then ParentForm.Close()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        If Not ParentForm Is Nothing Then ParentForm.Close()
    End Sub

    ''' <summary>
    ''' The list is reloaded after the dialog so that a newly created plan appears; nothing restores
    ''' the earlier selection.
    ''' </summary>
    Private Sub btnAgregarAlimentacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarAlimentacion.Click
        Dim frm As New frmAlimentacion
        frm.ShowDialog(Me)
        CargarListaAlimentaciones()
    End Sub

    ''' <summary>
    ''' The types combo is rebound after the dialog for the same reason, and its earlier selection
    ''' is not restored either.
    ''' </summary>
    Private Sub btnAgregarTipoPrueba_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarTipoPrueba.Click
        Dim frm As New frmAgregarModificarTipoCompetencia
        frm.ShowDialog(Me)
        CargarComboTiposDePrueba()
    End Sub

End Class
