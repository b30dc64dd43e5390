' Lists horses whose training falls in a chosen date range, each row showing the name with a sex
' icon, the training type, the test type and the start and end dates. Load sets button icons and a
' one-year default range, then fills the list. Filter reloads it when the range is valid. View
' performance opens a resistance or custom viewer, and delete removes the training after
' confirmation and reloads. Each list item carries its source DataRow in Tag, which both selection
' handlers read back.
Imports CommonUI
Imports GalriRel
Partial Public Class frmYaEntrenados
    Inherits VentanaBaseTraining

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Traductor.TranslateForm(Me)

        ' The order of these three images fixes the indexes used in CargarListaEntrenando: 0
        ' castrated male, 1 male, 2 female.
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("MachoCastrado.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("Macho.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("Hembra.png"), Color.Transparent)

    End Sub

    Private Sub MgButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub frmYaEntrenados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnFiltrar.IconoBoton = GetEmbeddedImage("Filtro.png", 25, 25)
        btnEliminar.IconoBoton = GetEmbeddedImage("eliminar.png", 35, 35)

        btnFiltrar.Text = ""
        btnVerDesempeño.IconoBoton = MetodosShared.GetEmbeddedImage("evolucion_caballo.png", 35, 35)
        Me.dtpDesde.CustomFormat = userConfigSettings.FormatoFecha
        Me.dtpHasta.CustomFormat = userConfigSettings.FormatoFecha
        ' The default range runs from the same calendar day one year earlier through today.
        Me.dtpDesde.Value = Date.Today.AddYears(-1).Date()
        Me.dtpHasta.Value = Date.Today.Date

        AddHandler lstvCaballosEnEntrenamiento.ColumnClick, AddressOf Listas_ColumnClick

        CargarListaEntrenando()

    End Sub

    Private Sub CargarListaEntrenando()
        Dim kResist As String = Traductor.GetTextFor("_intl_CE_Resistencia_")
        Dim kCustom As String = Traductor.GetTextFor("_intl_CE_Custom_")


        lstvCaballosEnEntrenamiento.Items.Clear()
        ' Only the date parts of the pickers are passed, so any time of day is ignored in the
        ' query.
        Dim DT As DataTable = CCaballo.GetCaballosYaEntrenados(Me.dtpDesde.Value.Date(), dtpHasta.Value.Date()).Tables(0)
        For Each dr As DataRow In DT.Rows

            ' Starts at 0, so a row whose Sexo is neither value shows the castrated-male icon.
            Dim imgIndex As Integer = 0
            If dr("Sexo") = "Hembra" Then
                imgIndex = 2
            ElseIf dr("Sexo") = "Macho" And dr("Castrado") Then
                imgIndex = 0
            ElseIf dr("Sexo") = "Macho" Then
                imgIndex = 1
            End If

            Dim LVI As New ListViewItem
            LVI.Text = dr("Nombre")
            ' Keeping the whole row here lets the view and delete handlers reach oidEntrenamiento,
            ' oidCaballo and TipoEntrenamiento without another query.
            LVI.Tag = dr
            LVI.ImageIndex = imgIndex

            ' TipoEntrenamiento 1 is labelled resistance and any other value custom, the same
            ' split btnVerDesempeño_Click uses to choose a viewer.
            If dr("TipoEntrenamiento") = 1 Then
                LVI.SubItems.Add(kResist)
            Else
                LVI.SubItems.Add(kCustom)
            End If

            LVI.SubItems.Add(dr("TipoPrueba"))

            ' A null date gets a blank placeholder instead of being parsed.
            If dr("FechaInicio") IsNot System.DBNull.Value Then
                LVI.SubItems.Add(DateTime.Parse(dr("FechaInicio")).ToString(userConfigSettings.FormatoFecha))
            Else
                LVI.SubItems.Add("    /     /     ")
            End If

            If dr("FechaFin") IsNot System.DBNull.Value Then
                LVI.SubItems.Add(DateTime.Parse(dr("FechaFin")).ToString(userConfigSettings.FormatoFecha))
            Else
                LVI.SubItems.Add("    /     /     ")
            End If

            lstvCaballosEnEntrenamiento.Items.Add(LVI)

        Next

        ' Runs after every item is added so the alternating colours cover the whole reloaded list.
        VentanaBase.IntercalarColoresListView(lstvCaballosEnEntrenamiento, Color.WhiteSmoke, Color.White)
    End Sub

    Private Sub btnVerDesempeño_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerDesempeño.Click
        ' Does nothing unless exactly one row is selected.
        If lstvCaballosEnEntrenamiento.SelectedItems.Count = 1 Then
            Dim DR As DataRow = lstvCaballosEnEntrenamiento.SelectedItems(0).Tag
            ' Both records are read in full from their ids before being handed to the viewer.
            Dim Entre As New CEntrenamiento(DR("oidEntrenamiento"))
            Entre.LeerRegistro()
            Dim Cab As New CCaballo(DR("oidCaballo"))
            Cab.LeerRegistro()

            If DR("TipoEntrenamiento") = 1 Then
                Dim Viewer As New frmDesempeñoResistencia(Cab, Entre)
                Viewer.ShowDialog(Me)
            Else
                Dim Viewer As New frmDesempeñoCustom(Cab, Entre)
                Viewer.ShowDialog(Me)
            End If
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        ' The comparison is strict, so a start date equal to the end date is rejected, and the
        ' list keeps its previous contents.
        If Me.dtpDesde.Value.Date() < dtpHasta.Value.Date() Then
            CargarListaEntrenando()
        Else
            Dim msg As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnFechas_"), Traductor.GetTextFor("_intl_VerificarFechas_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If lstvCaballosEnEntrenamiento.SelectedItems.Count = 1 Then

            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_MSG_EstaSeguroDeEliminarEntrenamiento_"), InfoMessage.ImagenAMostrar.Question, True, True)
            ' Deletion only happens on a Yes answer, and the list is then reloaded so the removed
            ' training disappears.
            If msg.DialogResult = DialogResult.Yes Then
                Dim DR As DataRow = lstvCaballosEnEntrenamiento.SelectedItems(0).Tag
                Dim Entre As New CEntrenamiento(DR("oidEntrenamiento"))
                Entre.EliminarRegistro()
                CargarListaEntrenando()
            End If
        End If
    End Sub

End Class
