' A Windows Forms dialog that creates or edits a task and keeps the list of horses attached to it.
' Before showing the form, the caller may set tareaActual and add horses to caballosAfectados.
' Load copies the task into the controls and merges its stored horse oids into that collection.
' Search, add and remove then change the collection, and cargarCaballos redraws ListView1 from it
' after each change. Save writes the controls back into a task, persists it and clears the form
' for another task. The form's width is stepped between 490 and 700.
Imports CommonUI
Imports GalriRel

Public Class frmIngresarTarea

    ''' <summary>
    ''' The task being edited. When it is Nothing, Save creates a new CTarea, and after persisting
    ''' Save sets it back to Nothing so the next save starts a fresh task.
    ''' </summary>
    Public tareaActual As GalriRel.CTarea = Nothing
    Public fechaActualDeBusqueda As Date
    ''' <summary>
    ''' Horses attached to the task; Save serializes them into CaballosInvolucrados and
    ''' cargarCaballos displays them.
    ''' </summary>
    Public caballosAfectados As Collection
    ''' <summary>
    ''' Number of checked rows in ListView1. ListView1_ItemCheck keeps it current and cargarCaballos
    ''' resets it to zero; it decides whether the remove button is enabled.
    ''' </summary>
    Public cantchequeados As Integer

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Created here, before Load runs, so the caller can add horses to it between construction
        ' and showing the form.
        caballosAfectados = New Collection
        Traductor.TranslateForm(Me)
        cargoComboPrioridad(Me.ComboPrioridad)

    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        ' Both the title and the description must be non-blank; otherwise only an info message is
        ' shown and nothing is saved.
        If TBDescripcion.Text.Trim <> "" And txtTitulo.Text.Trim <> "" Then

            If tareaActual Is Nothing Then
                tareaActual = New CTarea()
            End If

            tareaActual.Nombre = txtTitulo.Text.Trim
            tareaActual.Descripcion = TBDescripcion.Text.Trim
            ' A priority that was never selected is saved as "Baja".
            If ComboPrioridad.SelectedValue Is Nothing Then
                tareaActual.Prioridad = "Baja"
            Else
                tareaActual.Prioridad = ComboPrioridad.SelectedValue
            End If
            tareaActual.Fecha = DatePickerNuevaTarea.Value.Date
            ' "--:--" (no time) is stored as "--"; any other entry keeps its first two characters,
            ' so "14:00" becomes "14".
            If ComboHora.SelectedItem = "--:--" Then
                tareaActual.Hora = "--"
            Else
                tareaActual.Hora = ComboHora.Text.Substring(0, 2) 'ME QUEDO CON LA HORA (..)
            End If

            tareaActual.fueRealizada = CheckRealizada.Checked

            ' Builds a quoted, comma-separated oid list. Oids 5 and 9 give "'5','9','", which the
            ' trim below cuts to "'5','9'". With no horses the value is "''"; its length is 2, so
            ' the trim leaves it alone.
            tareaActual.CaballosInvolucrados = "'"
            If caballosAfectados.Count > 0 Then
                For Each caballo As CCaballo In caballosAfectados
                    tareaActual.CaballosInvolucrados &= caballo.oidCaballo & "','"
                Next
            Else
                tareaActual.CaballosInvolucrados = "''"
            End If
            If tareaActual.CaballosInvolucrados.Length > 2 Then
                tareaActual.CaballosInvolucrados = tareaActual.CaballosInvolucrados.Substring(0, tareaActual.CaballosInvolucrados.Length - 2)
            End If

            ' Persists the task, then resets the controls. Because the horse collection is
            ' replaced by an empty one, cargarCaballos leaves the list empty.
            tareaActual.CrearActualizarRegistro()
            tareaActual = Nothing

            'y ahora limpia para una tarea nueva
            txtTitulo.Text = ""
            ComboHora.SelectedItem = "--:--"
            caballosAfectados = New Collection
            TBDescripcion.Text = ""
            DatePickerNuevaTarea.Value = Now.Date
            ComboPrioridad.SelectedItem = ""
            CheckRealizada.Checked = False

            ' A form left at the widened 700 goes back to 490 after saving.
            If Me.Width = 700 Then
                Me.Width = 490
            End If
            cargarCaballos()
        Else
            Dim mensaje As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_MSG_FaltaNombreyDescripcionTarea_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Sub frmIngresarTarea_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnGuardar.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 35, 35)
        btnQuitarSeleccionados.IconoBoton = MetodosShared.GetEmbeddedImage("quitar.png", 25, 25)
        btnBuscarDer.IconoBoton = MetodosShared.GetEmbeddedImage("buscar.png", 23, 23)
        btnAgregarSeleccionados.IconoBoton = MetodosShared.GetEmbeddedImage("Izquierda.png", 30, 30)
        '---COLUMNAS DE LAS LISTAS-------
        AddHandler ListView1.ColumnClick, AddressOf Listas_ColumnClick
        '--------------------------------

        DatePickerNuevaTarea.CustomFormat = userConfigSettings.FormatoFecha

        'si tenemos una tarea cargamos sus datos
        If Not tareaActual Is Nothing Then
            TBDescripcion.Text = tareaActual.Descripcion.Trim
            txtTitulo.Text = tareaActual.Nombre.Trim
            DatePickerNuevaTarea.Value = tareaActual.Fecha
            CheckRealizada.Checked = tareaActual.fueRealizada
            ' The inverse of the conversion done on save: "--" selects "--:--", and "14" selects
            ' "14:00".
            If tareaActual.Hora = "--" Then
                ComboHora.SelectedItem = "--:--"
            Else
                ComboHora.SelectedItem = tareaActual.Hora & ":00"
            End If
            ComboPrioridad.SelectedValue = tareaActual.Prioridad
            ' When the task has no stored oids, the handed-in collection is kept unchanged.
            If tareaActual.CaballosInvolucrados.Trim.Length > 0 Then
                ' The horses named in the stored oid string, plus those handed in (each once, keyed by
                ' oid); the handed-in collection itself is left as it was.
                Dim caballos As Collection = CCaballo.GetCaballosFromOidString(tareaActual.CaballosInvolucrados)
                For Each caballo As CCaballo In caballosAfectados
                    If Not caballos.Contains(caballo.oidCaballo) Then caballos.Add(caballo, caballo.oidCaballo)
                Next
                caballosAfectados = caballos
            End If


        End If

        ' Load narrows the form by 210 pixels before the first list fill.
        Width = Width - 210
        cargarCaballos()

    End Sub

    ''' <summary>
    ''' Rebuilds ListView1 from caballosAfectados. Each row's Tag holds its CCaballo, which the
    ''' remove button reads back. Clearing the rows also zeroes the check count and disables the
    ''' remove button.
    ''' </summary>
    Private Sub cargarCaballos()
        ListView1.Items.Clear()
        cantchequeados = 0
        btnQuitarSeleccionados.Enabled = False

        Dim litem As ListViewItem
        If Not caballosAfectados Is Nothing Then
            For Each caballo As CCaballo In caballosAfectados
                litem = New ListViewItem
                litem.Text = caballo.Nombre
                litem.Tag = caballo
                litem.SubItems.Add(caballo.RP)
                litem.SubItems.Add(caballo.BUaMostrar)
                ListView1.Items.Add(litem)
            Next
        Else
            Dim mensaje As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_MSG_ErrorNoSePasaronCaballosAfectados_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub


    ''' <summary>
    ''' Fills the checked list box with horses whose Nombre matches the typed text followed by a
    ''' LIKE wildcard, so the text acts as a prefix; DisplayMember makes each entry show its name.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim caballos As Collection
        CheckedListBox1.DisplayMember = "Nombre"

        Dim filtro As MGFiltro = New MGFiltro
        filtro.agregarCondicion("Nombre", MGFiltro.Operador.OperadorLike, TBBusqueda.Text & "%")
        caballos = CCaballo.GetCaballos(filtro)

        CheckedListBox1.Items.Clear()
        For Each caballo As CCaballo In caballos
            CheckedListBox1.Items.Add(caballo, False)
        Next


    End Sub

    ''' <summary>
    ''' Toggles the form width in steps of 70 pixels. From 490 it takes three steps to reach 700,
    ''' and from 700 three steps bring it back to 490.
    ''' </summary>
    Private Sub btnBuscarDer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarDer.Click
        Dim geno As Integer = Me.Width

        If geno < 700 Then

            While Me.Width <> 700
                Me.Width = Me.Width + 70
            End While

        Else
            While Me.Width <> 490
                Me.Width = Me.Width - 70
            End While

        End If
    End Sub

    Private Sub btnAgregarSeleccionados_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarSeleccionados.Click

        Dim caballoAgregado As CCaballo
        ' Reading a missing key from a VB Collection throws ArgumentException, so the catch is
        ' where a new horse gets added. Horses already in the collection are left as they are,
        ' which prevents duplicates.
        For Each caballo As CCaballo In CheckedListBox1.CheckedItems
            Try
                caballoAgregado = caballosAfectados(caballo.oidCaballo.ToString)
            Catch sae As System.ArgumentException
                caballosAfectados.Add(caballo, caballo.oidCaballo.ToString)
            End Try
        Next

        'Agregado para redimensionar
        Width = Width - 210
        ' Together with the 210-pixel reduction just above, this brings a 700-wide form back to
        ' 490 and shows the updated list.
        cargarCaballos()
    End Sub

    Private Sub btnQuitarSeleccionados_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuitarSeleccionados.Click
        Dim caballoAQuitar As CCaballo
        ' Each checked row's horse is removed from the collection by its oid. The list is then
        ' rebuilt, which also clears the checks and the count.
        For Each listItem As ListViewItem In ListView1.CheckedItems
            caballoAQuitar = listItem.Tag
            caballosAfectados.Remove(caballoAQuitar.oidCaballo)
        Next
        cargarCaballos()
        btnQuitarSeleccionados.Enabled = False
    End Sub

    Private Sub ListView1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListView1.ItemCheck

        ' ItemCheck fires before the check state changes, so CurrentValue is the old state. A row
        ' going from unchecked to checked turns bold and adds one to the count; a row being
        ' unchecked turns regular and subtracts one.
        If e.CurrentValue = CheckState.Unchecked Then
            Dim unafuente As New Font(ListView1.Font, FontStyle.Bold)
            ListView1.Items.Item(e.Index).Font = unafuente
            cantchequeados = cantchequeados + 1
        ElseIf e.CurrentValue = CheckState.Checked Then

            Dim unafuente As New Font(ListView1.Font, FontStyle.Regular)

            ListView1.Items.Item(e.Index).Font = unafuente

            cantchequeados = cantchequeados - 1
        End If
        If cantchequeados = 0 Then

            btnQuitarSeleccionados.Enabled = False
        Else
            btnQuitarSeleccionados.Enabled = True
        End If

    End Sub

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        ' Repaints the whole form on every resize, including each 70-pixel step of the width
        ' toggle.
        Invalidate()
    End Sub

End Class
