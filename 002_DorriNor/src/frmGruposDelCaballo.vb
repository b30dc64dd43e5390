''' <summary>
''' Dialog that lets the user choose which groups a horse belongs to. Loading lists every group,
''' ticks those the horse already has by matching group ids, and keeps each group object in its
''' item's Tag so saving can read it back. Saving sends all checked groups at once, then closes with
''' OK; the cancel button and the optional link close with Cancel and Abort.
''' </summary>
Public Class frmGruposDelCaballo
    Inherits CommonUI.VentanaBase
    Private caballo As GalriRel.CCaballo


    Public Sub New(ByRef horse As GalriRel.CCaballo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The horse is stored before Load runs, because Load and CargarGrupos read it.
        caballo = horse

        'Add any initialization after the InitializeComponent() call
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    ''' <summary>
    ''' Shows or hides the link whose click closes the dialog with Abort, as opposed to the plain
    ''' Cancel button.
    ''' </summary>
    Public WriteOnly Property PermitirCancelar() As Boolean
        Set(ByVal Value As Boolean)
            lnkCancelarTodos.Visible = Value
        End Set
    End Property

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        'Aplicamos los seteos 
        GuardarGruposDelCaballo()

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub GuardarGruposDelCaballo()
        'Obtenemos los grupos chequeados de la lista:

        Dim gruposSeleccionados As New Collection
        ' Only checked items are collected, and unchecked groups are not passed on.
        For Each lvi As System.Windows.Forms.ListViewItem In lvGrupos.Items
            If (lvi.Checked = True) Then
                gruposSeleccionados.Add(CType(lvi.Tag, GalriRel.Grupo))
            End If
        Next

        'Aplicamos los cambios al caballo
        GalriRel.Grupo.SetGruposDelCaballo(caballo.oidCaballo, gruposSeleccionados)

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmGruposDelCaballo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UcHorseName1.Caballo = Me.caballo

        AddHandler lvGrupos.ColumnClick, AddressOf Listas_ColumnClick

        btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 30, 30)
        btnModificar.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 30, 30)
        pbIconoAsignarGrupo.Image = MetodosShared.GetEmbeddedImage("asignar-grupo.png")
        btnAgregar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)

        CargarGrupos()
    End Sub

    Private Sub CargarGrupos()
        ' Clearing and rebuilding also drops any checks the user changed but has not saved, since
        ' checks are reset from the stored groups below.
        lvGrupos.Items.Clear()
        lvGrupos.BeginUpdate()
        For Each grp As GalriRel.Grupo In GalriRel.Grupo.GetGrupos(Nothing)
            Dim item As New System.Windows.Forms.ListViewItem
            item.Text = grp.Nombre
            item.Tag = grp
            item.SubItems.Add(grp.Descripcion)

            lvGrupos.Items.Add(item)
        Next
        lvGrupos.EndUpdate()

        IntercalarColoresListView(lvGrupos, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.White)

        Dim gruposDelCaballo As Collection = GalriRel.Grupo.GetGruposDelCaballo(caballo.oid)

        Dim grpPorChequear As GalriRel.Grupo
        'Marcamos los grupos al que pertenece
        For Each lvItem As System.Windows.Forms.ListViewItem In Me.lvGrupos.Items
            grpPorChequear = CType(lvItem.Tag, GalriRel.Grupo)

            For Each grp As GalriRel.Grupo In gruposDelCaballo
                ' The match uses oidGrupo, not object identity, because the listed groups and the
                ' horse's groups come from separate calls.
                If grp.oidGrupo = grpPorChequear.oidGrupo Then
                    lvItem.Checked = True
                    ' A match is enough, so the inner scan stops early.
                    Exit For
                End If
            Next

        Next

    End Sub


    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Dim ui As New frmAgregarModificarGrupo

        Dim formResult As DialogResult = ui.ShowDialog
        ' The result is read before Dispose, and the list is reloaded only on OK.
        ui.Dispose()

        If formResult = DialogResult.OK Then
            CargarGrupos()
        End If
    End Sub


    Private Sub lnkCancelarTodos_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancelarTodos.LinkClicked
        Me.DialogResult = DialogResult.Abort
        Me.Close()
    End Sub

End Class
