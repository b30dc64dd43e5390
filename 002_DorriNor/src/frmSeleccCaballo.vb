Imports GalriRel

''' <summary>
''' Horse picker. Lists the horses that match the caller's filter and sex, narrowed by the name
''' typed in the search box. With multi on, rows carry check boxes and every checked horse ends in
''' ListaSeleccionados.
''' </summary>
Public Class frmSeleccCaballo

    Private _multi As Boolean
    Private _filtro As MGFiltro
    Private _sexo As String = ""
    Private _ingresoRapido As Boolean
    ' Checked horses by oid, so a new search keeps what was checked before it.
    Private _marcados As New Hashtable

    ''' <summary>
    ''' Stays Nothing unless a horse was accepted.
    ''' </summary>
    Public Seleccionado As CCaballo
    ''' <summary>
    ''' Always a Collection, empty when the picker is closed without accepting.
    ''' </summary>
    Public ListaSeleccionados As New Collection

    Public Sub New(ByVal multi As Boolean)
        MyBase.New()
        InitializeComponent()
        _multi = multi
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    ''' <summary>
    ''' ingresoRapido shows the link that creates a new horse of the given sex through
    ''' frmIngresoRapidoCaballos; it needs a sex.
    ''' </summary>
    Public Sub New(ByVal filtro As MGFiltro, ByVal ingresoRapido As Boolean, ByVal sexo As String)
        MyBase.New()
        InitializeComponent()
        _filtro = filtro
        _ingresoRapido = ingresoRapido
        If Not sexo Is Nothing Then _sexo = sexo.Trim
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub frmSeleccCaballo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 25, 25)
        btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        pbBuscar.Image = MetodosShared.GetEmbeddedImage("Lupa3.png", 16, 16)
        ' The order matters: CargarLista picks icons by index.
        ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Hembra16p.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Macho16p.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("MachoCastrado16p.png"), Color.Transparent)

        lvCaballos.CheckBoxes = _multi
        lnkIngresoRapido.Visible = _ingresoRapido And _sexo <> ""
        AddHandler lvCaballos.ColumnClick, AddressOf CommonUI.VentanaBase.Listas_ColumnClick
        CargarLista()
    End Sub

    Private Sub CargarLista()
        Dim filtro As MGFiltro
        If _filtro Is Nothing Then
            filtro = New MGFiltro
        Else
            filtro = _filtro.Clone()
        End If
        If _sexo <> "" Then filtro.agregarCondicion("Sexo", MGFiltro.Operador.Igual, _sexo)
        If txtBuscar.Text.Trim <> "" Then
            ' "*" is the user's wildcard, as in the other name searches.
            filtro.agregarCondicion("Nombre", MGFiltro.Operador.OperadorLike, txtBuscar.Text.Trim.Replace("*", "%") & "%")
        End If
        filtro.ordenarPor("Nombre ASC")

        lvCaballos.BeginUpdate()
        lvCaballos.Items.Clear()
        For Each c As CCaballo In CCaballo.GetCaballos(filtro)
            Dim item As New ListViewItem(c.Nombre)
            item.Tag = c
            item.SubItems.Add(c.RP)
            item.SubItems.Add(c.BUaMostrar)
            If c.Nacimiento.Date <> Nothing Then
                item.SubItems.Add(c.Nacimiento.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            Else
                item.SubItems.Add("")
            End If
            item.SubItems.Add(c.Pelo)
            If c.Sexo = "Hembra" Then
                item.ImageIndex = 0
            ElseIf c.Sexo = "Macho" And c.EstaCastrado Then
                item.ImageIndex = 2
            ElseIf c.Sexo = "Macho" Then
                item.ImageIndex = 1
            End If
            item.Checked = _marcados.ContainsKey(c.oidCaballo)
            lvCaballos.Items.Add(item)
        Next
        CommonUI.VentanaBase.IntercalarColoresListView(lvCaballos, Color.WhiteSmoke, Color.White)
        lvCaballos.EndUpdate()
    End Sub

    Private Sub txtBuscar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBuscar.TextChanged
        CargarLista()
    End Sub

    Private Sub lvCaballos_ItemChecked(ByVal sender As Object, ByVal e As ItemCheckedEventArgs) Handles lvCaballos.ItemChecked
        Dim c As CCaballo = CType(e.Item.Tag, CCaballo)
        If c Is Nothing Then Exit Sub
        If e.Item.Checked Then
            _marcados(c.oidCaballo) = c
        Else
            _marcados.Remove(c.oidCaballo)
        End If
    End Sub

    Private Sub Aceptar()
        ListaSeleccionados = New Collection
        If _multi Then
            For Each c As CCaballo In _marcados.Values
                ListaSeleccionados.Add(c)
            Next
        End If
        ' With nothing checked, the highlighted row is the choice.
        If ListaSeleccionados.Count = 0 And lvCaballos.SelectedItems.Count > 0 Then
            ListaSeleccionados.Add(CType(lvCaballos.SelectedItems(0).Tag, CCaballo))
        End If
        If ListaSeleccionados.Count = 0 Then
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_SEL_DebeSeleccionarUnCaballo_"), InfoMessage.ImagenAMostrar.Information, False, True)
            Exit Sub
        End If
        Seleccionado = CType(ListaSeleccionados(1), CCaballo)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub lvCaballos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCaballos.DoubleClick
        ' In multi mode a double-click only toggles the check box.
        If Not _multi And lvCaballos.SelectedItems.Count > 0 Then Aceptar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Seleccionado = Nothing
        ListaSeleccionados = New Collection
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub lnkIngresoRapido_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkIngresoRapido.LinkClicked
        Dim frm As New frmIngresoRapidoCaballos(_sexo, "")
        frm.ShowDialog(Me)
        ' The new horse is the choice, as if it had been picked from the list.
        If Not frm.nuevoPadre Is Nothing Then
            Seleccionado = frm.nuevoPadre
            ListaSeleccionados = New Collection
            ListaSeleccionados.Add(Seleccionado)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
        frm.Dispose()
    End Sub

End Class
