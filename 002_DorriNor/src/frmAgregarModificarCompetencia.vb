''' <summary>
''' Form for adding a competition entry for a horse, or editing an existing one. The constructor
''' keeps the horse and the optional competition, translates the form and binds the type combo. Load
''' rebinds that combo and, when a competition was passed in, copies its fields into the controls.
''' Saving validates the input and creates a new CCompetencia only if none was passed. It then
''' copies the control values into it, persists it with CrearActualizarRegistro and closes the form
''' with OK.
''' </summary>
Public Class frmAgregarModificarCompetencia
    Inherits CommonUI.VentanaBase

    Dim caballo As GalriRel.CCaballo

    ''' <summary>
    ''' Nothing means add mode; after the first save it holds the newly created competition.
    ''' </summary>
    Dim compAMod As GalriRel.CCompetencia

    Sub New(ByVal pHorse As GalriRel.CCaballo, ByVal pComp As GalriRel.CCompetencia)
        MyBase.New()

        'Llamada requerida por el diseñador.
        InitializeComponent()

        caballo = pHorse
        compAMod = pComp
        MetodosShared.Traductor.TranslateForm(Me)
        CargarComboTipo()

    End Sub
    Private Sub CargarComboTipo()
        Me.cbTipoCompetencia.DataSource = GalriRel.TipoCompetencia.GetTiposDeCompetenciasCombo
        Me.cbTipoCompetencia.DisplayMember = "Nombre"
        Me.cbTipoCompetencia.ValueMember = "idTipoCompetencia"
    End Sub
    Private Sub btnGuardarCompetencia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardarCompetencia.Click
        ' Actuación and description must be non-blank, and a combo value of 0 or -1 counts as no
        ' type chosen. Because `And`/`Or` are used, every condition is evaluated rather than
        ' short-circuited.
        If TBActuacion.Text.Trim <> "" And TBDescr.Text.Trim <> "" And Not (Me.cbTipoCompetencia.SelectedValue = 0 Or Me.cbTipoCompetencia.SelectedValue = -1) Then
            If compAMod Is Nothing Then compAMod = New GalriRel.CCompetencia
            With compAMod
                .Actuacion = TBActuacion.Text.Trim
                .Descripcion = TBDescr.Text.Trim
                .Fecha = Me.DateTimePicker1.Value.Date
                ' The type is stored by its display name, not its id, so Load must find it again
                ' by name.
                .Tipo = CStr(CType(cbTipoCompetencia.SelectedItem, DataRowView).Item("Nombre"))
                ' Links the competition to the horse given to the constructor.
                .oidC = caballo.oidCaballo
                .Jinete = Me.txtJinete.Text.Trim
                .CrearActualizarRegistro()
            End With
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            '*Muestro el error si falta completar.
            Dim mimensaje As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_IngDescActTipoDeCompetencia_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmAgregarCompetencias_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
        Me.btnGuardarCompetencia.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 25, 25)
        Me.PictureBox1.Image = MetodosShared.GetEmbeddedImage("competencia.png")

        Me.UcHorseName1.Caballo = caballo
        Dim datos As DataTable
        ' The types are fetched again here so the name lookup below runs against the current list.
        datos = GalriRel.TipoCompetencia.GetTiposDeCompetenciasCombo
        Me.DateTimePicker1.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        Me.cbTipoCompetencia.DataSource = datos
        Me.cbTipoCompetencia.DisplayMember = "Nombre"
        Me.cbTipoCompetencia.ValueMember = "idTipoCompetencia"

        If Not compAMod Is Nothing Then
            Me.TBActuacion.Text = compAMod.Actuacion
            Me.TBDescr.Text = compAMod.Descripcion
            Me.DateTimePicker1.Value = compAMod.Fecha
            Me.txtJinete.Text = compAMod.Jinete
            Dim pos As Integer
            pos = cbTipoCompetencia.FindStringExact(compAMod.Tipo, -1)
            ' FindStringExact matches the whole name. When no match is found (-1), the first type is shown
            ' instead.
            If pos > 0 Then cbTipoCompetencia.SelectedItem = cbTipoCompetencia.Items(pos) Else cbTipoCompetencia.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnAddTipoCompetencia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddTipoCompetencia.Click
        Dim frmTiposComp As New frmAgregarModificarTipoCompetencia
        If frmTiposComp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            CargarComboTipo()
            ' Selects the type just created in the dialog by its name; if that name is not found,
            ' FindStringExact returns -1, which clears the selection.
            Me.cbTipoCompetencia.SelectedIndex = Me.cbTipoCompetencia.FindStringExact(frmTiposComp.ultimoTipo)


        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
        ' explicitly after ultimoTipo has been read.
        frmTiposComp.Dispose()

    End Sub
End Class
