' Builds the set of horses that a shared expense will be split across, then hands that set to the
' entry form frmAddAsiento. The set lives in hashCaballos, keyed by oidCaballo, so a horse appears
' at most once. It can be filled in three ways: all active horses, the horses of one group, or
' horses picked by hand. Every radio, combo and button handler changes that table and then calls
' CargarCaballos, which redraws the list view from it. btnSiguiente copies the table into a
' Collection for the next dialog.
Imports System.Data.SqlClient
Imports MetodosShared
Imports GalriRel
Imports CommonUI.Dialogos
Public Class frmAgregarGastosCompartidos
    Inherits CommonUI.VentanaBase
    ''' <summary>
    ''' Holds the most recent raw query result. btnSiguiente builds its own local Collection and
    ''' does not use this field.
    ''' </summary>
    Private colCaballos As Collection
    ''' <summary>
    ''' Holds the current selection, keyed by oidCaballo. Only rbActivos_CheckedChanged creates it;
    ''' the other handlers clear it or add to it.
    ''' </summary>
    Private hashCaballos As Hashtable

    Private Sub frmAgregarGastosCompartidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Traductor.TranslateForm(Me)
        CargarImageList()
        Me.lblGrupo.Enabled = False
        Me.cbGrupos.Enabled = False
        Me.lnkSeleccionarCaballos.Enabled = False
        CargarComboGrupos()
        Me.btnQuitarLista.IconoBoton = MetodosShared.GetEmbeddedImage("quitar.png", 30, 30)
        Me.btnAgregarALista.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 30, 30)
        Me.btnAgregarALista.Text = ""
        Me.btnQuitarLista.Text = ""
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        Me.btnSiguiente.IconoBoton = MetodosShared.GetEmbeddedImage("Derecha.png", 25, 25)
        ' Calling the handler directly runs the active-horses load at startup, which is what
        ' creates hashCaballos before any other handler touches it.
        Me.rbActivos_CheckedChanged(Me.rbActivos, Nothing)
    End Sub

    Private Sub CargarComboGrupos()
        Dim dt As DataTable = Grupo.GetGruposCombo(Nothing)
        Dim dr As DataRow
        dr = dt.NewRow()
        ' The extra blank row with idGrupo -1 means "no group". The handlers compare SelectedValue
        ' against -1 to skip loading. Sorting by name puts this empty name first.
        dr.Item("Nombre") = ""
        dr.Item("idGrupo") = -1
        dt.Rows.Add(dr)

        Dim dv As New DataView(dt)
        dv.Sort = "Nombre ASC"
        Me.cbGrupos.DataSource = dv
        Me.cbGrupos.DisplayMember = "Nombre"
        Me.cbGrupos.ValueMember = "idGrupo"
        ' The handler is attached only after DataSource is set, so any index change raised while
        ' binding does not load a group's horses during setup.
        AddHandler Me.cbGrupos.SelectedIndexChanged, AddressOf Me.cbGrupos_SelectedIndexChanged
    End Sub

    Private Sub CargarImageList()
        ImageListHelper.AddFromImage(GetEmbeddedImage("Hembra16p.png"), Me.ImageList1)
        ImageListHelper.AddFromImage(GetEmbeddedImage("Macho16p.png"), Me.ImageList1)
        ImageListHelper.AddFromImage(GetEmbeddedImage("MachoCastrado16p.png"), Me.ImageList1)

    End Sub

    Private Sub CargarCaballos()
        Dim c As CCaballo
        Dim li As ListViewItem

        Me.lvCaballosSeleccionados.Items.Clear()
        ' An empty set leaves the list blank and disables btnSiguiente. Every path that empties
        ' the selection therefore also blocks moving on.
        If Not hashCaballos.Values.Count > 0 Then
            Me.btnSiguiente.Enabled = False
            Exit Sub
        End If

        Me.lvCaballosSeleccionados.BeginUpdate()
        For Each c In hashCaballos.Values

            li = New ListViewItem
            li.Text = c.Nombre
            If c.Sexo = "Hembra" Then
                li.ImageIndex = ListImageEnum.Hembra
            ElseIf c.Sexo = "Macho" And c.EstaCastrado Then
                li.ImageIndex = ListImageEnum.MachoCastrado
            ElseIf c.Sexo = "Macho" Then
                li.ImageIndex = ListImageEnum.Macho
            End If
            ' The Tag carries the horse's oid, and btnQuitarLista_Click reads it back to find the
            ' entry to remove.
            li.Tag = c.oidCaballo
            Me.lvCaballosSeleccionados.Items.Add(li)
        Next
        Me.lvCaballosSeleccionados.EndUpdate()
        Me.btnSiguiente.Enabled = True
    End Sub


    Private Sub rbGrupos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbGrupos.CheckedChanged
        Dim cab As CCaballo
        If Me.rbGrupos.Checked Then
            Me.cbGrupos.Enabled = True
            Me.lblGrupo.Enabled = True
            ' If the blank row is selected when switching to group mode, the selection becomes
            ' empty instead of keeping the previous horses.
            If Me.cbGrupos.SelectedValue <> -1 Then
                colCaballos = CCaballo.GetCaballosDelGrupo(CType(Me.cbGrupos.SelectedValue, Integer))
                hashCaballos.Clear()
                For Each cab In colCaballos
                    ' The Contains check keeps duplicate oids in a query result from raising an
                    ' error on Add.
                    If Not hashCaballos.Contains(cab.oidCaballo) Then
                        hashCaballos.Add(cab.oidCaballo, cab)
                    End If
                Next
            Else
                colCaballos = New Collection
                hashCaballos.Clear()
            End If

            CargarCaballos()
        Else
            Me.cbGrupos.Enabled = False
            Me.lblGrupo.Enabled = False
        End If
    End Sub

    Private Sub cbGrupos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cab As CCaballo
        ' Picking the blank row does nothing here, so the horses from the last group stay in
        ' place.
        If Me.cbGrupos.SelectedValue <> -1 Then
            colCaballos = CCaballo.GetCaballosDelGrupo(CType(Me.cbGrupos.SelectedValue, Integer))
            hashCaballos.Clear()
            For Each cab In colCaballos
                If Not hashCaballos.Contains(cab.oidCaballo) Then
                    hashCaballos.Add(cab.oidCaballo, cab)
                End If
            Next
            CargarCaballos()
        End If
    End Sub


    Private Sub rbSeleccionar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSeleccionar.CheckedChanged
        If Me.rbSeleccionar.Checked Then
            ' Switching to manual mode starts from an empty set. The user then adds horses through
            ' lnkSeleccionarCaballos.
            hashCaballos.Clear()
            Me.lnkSeleccionarCaballos.Enabled = True
            CargarCaballos()
        Else
            Me.lnkSeleccionarCaballos.Enabled = False
        End If


    End Sub

    Private Sub rbActivos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbActivos.CheckedChanged
        Dim f As MGFiltro
        Dim cab As GalriRel.CCaballo
        If Me.rbActivos.Checked Then
            f = New MGFiltro
            ' Selects horses whose Activo field equals True. A new table replaces the old one,
            ' which drops any hand-made changes.
            f.agregarCondicion("Activo", MGFiltro.Operador.Igual, True)
            colCaballos = CCaballo.GetCaballos(f)
            hashCaballos = New Hashtable
            For Each cab In colCaballos
                If Not hashCaballos.Contains(cab.oidCaballo) Then
                    hashCaballos.Add(cab.oidCaballo, cab)
                End If
            Next
            CargarCaballos()

        End If
    End Sub

    Private Sub btnQuitarLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarLista.Click
        Dim keysCab As String
        Dim li As ListViewItem
        If Me.lvCaballosSeleccionados.SelectedItems.Count > 0 Then
            For Each li In Me.lvCaballosSeleccionados.SelectedItems
                keysCab = CStr(li.Tag)
                ' Removes every highlighted horse, one at a time, by the key read from its Tag,
                ' and then rebuilds the list once.
                hashCaballos.Remove(keysCab)
            Next
            CargarCaballos()
        End If
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        If Me.hashCaballos Is Nothing OrElse Me.hashCaballos.Count <= 0 Then Exit Sub

        Dim colCaballos As New Collection
        For Each c As GalriRel.CCaballo In Me.hashCaballos.Values
            ' Each horse is added under its oid as the Collection key, the same key hashCaballos
            ' uses.
            colCaballos.Add(c, c.oidCaballo)
        Next
        Using ifrm As New frmAddAsiento(colCaballos, True)
            ' This form closes only when the expense dialog returns OK. Otherwise the user keeps
            ' the current set and can change it.
            If ifrm.ShowDialog(Me) = DialogResult.OK Then
                Me.Close()
            End If
        End Using
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnAgregarALista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarALista.Click
        Using frmSelCaballo As New frmSeleccCaballo(True)
            frmSelCaballo.ShowDialog(Me)

            Dim c As GalriRel.CCaballo
            ' The dialog result is not checked. Whatever ListaSeleccionados holds is merged into
            ' the current set, and oids already present are skipped.
            For Each c In frmSelCaballo.ListaSeleccionados
                If Not hashCaballos.Contains(c.oidCaballo) Then
                    hashCaballos.Add(c.oidCaballo, c)
                End If
            Next
        End Using
        Me.CargarCaballos()

    End Sub

    Private Sub lvCaballosSeleccionados_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvCaballosSeleccionados.SelectedIndexChanged
        If Me.lvCaballosSeleccionados.SelectedItems.Count > 0 Then
            ' The remove button is enabled only while at least one row is selected.
            Me.btnQuitarLista.Enabled = True
        Else
            Me.btnQuitarLista.Enabled = False
        End If
    End Sub

    Private Sub lnkSeleccionarCaballos_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSeleccionarCaballos.LinkClicked
        Using frmSelCaballo As New frmSeleccCaballo(True)
            frmSelCaballo.ShowDialog(Me)

            Dim c As GalriRel.CCaballo
            ' Works like btnAgregarALista_Click: the chosen horses are merged into the set, not
            ' put in its place.
            For Each c In frmSelCaballo.ListaSeleccionados
                If Not hashCaballos.Contains(c.oidCaballo) Then
                    hashCaballos.Add(c.oidCaballo, c)
                End If
            Next
        End Using
        Me.CargarCaballos()
    End Sub
End Class
