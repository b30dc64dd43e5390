' Manages Raza records: the list view is filled from Raza.GetRazas and the combo from
' Raza.GetRazasCombo, on load and after changes. New and modify open frmAgregarModificarRaza
' modally and reload both only when it returns OK. The bulk-entry link reloads after any close.
' Delete asks for confirmation, removes the record and its row, and reloads only the combo. Each
' ListViewItem keeps its Raza in Tag, which modify and delete read back.
Imports GalriRel

Public Class frmABMRazas

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Translation runs after InitializeComponent so the controls it relabels already exist.
        MetodosShared.Traductor.TranslateForm(Me)

    End Sub

    Private Sub frmABMRazas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnEliminar.IconoBoton = GetEmbeddedImage("eliminar.png", 25, 25)
        Me.btnNueva.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)
        Me.btnModificar.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)
        Me.btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)

        pbChico.Image = GetEmbeddedImage("IngresosMultiples.png", 16, 16)
        CargarGrilla()
        CargarCombo()
    End Sub

    Private Sub CargarGrilla()

        ' The yes/no texts are looked up once per reload, not per row; each row shows one of them
        ' according to MostrarArriba.
        Dim textoSi As String = Traductor.GetTextFor("_intl_crioC_Si_")
        Dim textoNo As String = Traductor.GetTextFor("_intl_crioC_No_")
        lvRazas.Items.Clear()
        ' Repainting is suspended until EndUpdate so rows are added without a redraw each time.
        lvRazas.BeginUpdate()
        For Each Raza As Raza In GalriRel.Raza.GetRazas(Nothing)
            Dim lvItem As New ListViewItem
            lvItem.Text = Raza.Nombre
            lvItem.Tag = Raza
            Dim textItem As String
            If Raza.MostrarArriba Then
                textItem = textoSi
            Else
                textItem = textoNo
            End If
            lvItem.SubItems.Add(textItem)
            lvRazas.Items.Add(lvItem)
        Next
        lvRazas.EndUpdate()

    End Sub

    Private Sub CargarCombo()
        Dim dtRazasEjemplo = Raza.GetRazasCombo

        Me.comboRazasEjemplo.DataSource = dtRazasEjemplo
        Me.comboRazasEjemplo.DisplayMember = "Nombre"
        Me.comboRazasEjemplo.ValueMember = "idRaza"

        ' With two or more entries the second one (index 1) is preselected; with fewer, the
        ' selection set by binding is kept.
        If Me.comboRazasEjemplo.Items.Count > 1 Then Me.comboRazasEjemplo.SelectedIndex = 1

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()

    End Sub

    Private Sub btnNueva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNueva.Click
        Dim frmAgregar As New frmAgregarModificarRaza
        Dim result As DialogResult = frmAgregar.ShowDialog()
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here after its
        ' result is captured.
        frmAgregar.Dispose()
        If result = Windows.Forms.DialogResult.OK Then
            CargarGrilla()
            CargarCombo()
        End If

    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' Nothing happens without a selection; only the first selected item is edited.
        If Not lvRazas.SelectedItems.Count > 0 Then Exit Sub

        Dim frmModificar As New frmAgregarModificarRaza(lvRazas.SelectedItems(0).Tag)
        Dim result As DialogResult = frmModificar.ShowDialog()
        frmModificar.Dispose()
        If result = Windows.Forms.DialogResult.OK Then
            CargarGrilla()
            CargarCombo()
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Not lvRazas.SelectedItems.Count > 0 Then Exit Sub

        Try
            Cursor = Cursors.WaitCursor
            Dim modelo As GalriRel.Raza = lvRazas.SelectedItems(0).Tag
            Dim InfoMessage As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_Breeds_DeseaEliminarLaRaza_"), modelo.Nombre), InfoMessage.ImagenAMostrar.Question, True, True)
            If InfoMessage.DialogResult = Windows.Forms.DialogResult.Yes Then
                modelo.EliminarRegistro()
                ' The row is removed directly instead of reloading the list; if EliminarRegistro
                ' throws, the row stays and Finally still restores the cursor.
                lvRazas.SelectedItems(0).Remove()
                CargarCombo()
            End If
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lnkIngresoMasivo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkIngresoMasivo.LinkClicked
        Dim frm As New frmIngresoMultipleRazas()
        frm.ShowDialog(Me)
        frm.Dispose()
        ' The dialog result is ignored, so both lists are always reloaded.
        CargarGrilla()
        CargarCombo()

    End Sub
End Class
