' Presents a modal dialog where the user picks a group from a combo box, sees its description, and
' may create a new group first. The combo is filled on load and refilled after a group is added,
' and each selection change reads that group's record to show its description. Accepting with a
' real group stores it for GrupoSeleccionado and returns OK; cancelling returns Cancel.
Imports GalriRel
Imports CommonUI
Public Class frmSeleccionDeGrupo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Traductor.TranslateForm(Me)
    End Sub
    
    Private Sub frmSeleccionDeGrupo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnCancelar.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)
        btnAceptar.IconoBoton = GetEmbeddedImage("ok.png", 25, 25)

        pbIconoAsignarGrupo.Image = GetEmbeddedImage("asignar-grupo.png")


        CargarComboGrupos()

    End Sub

    ''' <summary>
    ''' Stays Nothing unless Aceptar succeeds, so callers should check DialogResult before reading
    ''' GrupoSeleccionado.
    ''' </summary>
    Private selectedGroup As Grupo
    Public ReadOnly Property GrupoSeleccionado() As Grupo
        Get
            Return selectedGroup
        End Get
    End Property


    Private Sub CargarComboGrupos()
        ' The handler is detached while rebinding so that setting DataSource does not fire
        ' description lookups, and it is reattached at the end.
        RemoveHandler cbGrupos.SelectedIndexChanged, AddressOf cbGrupos_SelectedIndexChanged

        Dim dtGrupos As DataTable = Grupo.GetGruposCombo(Nothing)
        ' A blank row with id -1 stands for "no group"; sorting by name ascending puts its empty
        ' name first.
        Dim dr As DataRow = dtGrupos.NewRow
        dr("Nombre") = ""
        dr("idGrupo") = -1
        dtGrupos.Rows.Add(dr)

        Dim dv As New DataView(dtGrupos)
        dv.Sort = "Nombre ASC"
        cbGrupos.DataSource = dv
        cbGrupos.DisplayMember = "Nombre"
        cbGrupos.ValueMember = "idGrupo"

        AddHandler cbGrupos.SelectedIndexChanged, AddressOf cbGrupos_SelectedIndexChanged
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The -1 check rejects the blank row, so the dialog stays open and shows a message
        ' instead.
        If cbGrupos.SelectedValue IsNot Nothing AndAlso cbGrupos.SelectedValue <> -1 Then
            selectedGroup = New Grupo(CType(cbGrupos.SelectedValue, String))
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            Dim mensaje As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_GRP_DebeSeleccionarUnGrupo_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAddGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGrupo.Click
        Dim frm As New frmAgregarModificarGrupo
        If frm.ShowDialog(Me) = DialogResult.OK Then
            CargarComboGrupos()
            ' FindStringExact returns -1 when the name is not found, which leaves nothing
            ' selected.
            cbGrupos.SelectedIndex = cbGrupos.FindStringExact(frm.ultimoGrupo)
        End If
        frm.Dispose()
    End Sub

    Private Sub cbGrupos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cbGrupos.SelectedValue IsNot Nothing AndAlso cbGrupos.SelectedValue <> -1 Then
            Dim grupoSel As New Grupo(CStr(cbGrupos.SelectedValue))
            grupoSel.LeerRegistro()
            lblDesGrupo.Text = grupoSel.Descripcion
        Else
            lblDesGrupo.Text = ""
        End If
    End Sub
End Class
