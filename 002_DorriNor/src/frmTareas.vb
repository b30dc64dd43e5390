' Lists agenda tasks in a ListView, filtered by a status radio group and an optional single day,
' and lets the user view, create, edit or delete them through other dialogs. CargoLista alone
' builds the filter, queries CTarea.GetTareas and rebuilds every row. Each handler that changes
' the filter or the data ends by calling it, so the list stays current. Each row's Tag holds its
' CTarea, which the selection, double-click, edit and delete handlers read back.
Imports CommonUI
Imports GalriRel
Imports HelperFunctions.MetodosShared

Public Class frmTareas
    Inherits VentanaBase

    ''' <summary>
    ''' Last task picked in the list; it is not cleared when the selection empties, so it keeps the
    ''' previous task.
    ''' </summary>
    Public tareaActual As GalriRel.CTarea = Nothing

    Public Sub New()
        InitializeComponent()

        'iconos de prioridad: baja, media y alta
        ImageList1.Images.Add(Get16X16EmbeddedImage("GlobeGreen.png"), Color.Transparent)
        ImageList1.Images.Add(Get16X16EmbeddedImage("GlobeYellow.png"), Color.Transparent)
        ImageList1.Images.Add(Get16X16EmbeddedImage("GlobeRed.png"), Color.Transparent)

        Traductor.TranslateForm(Me)
    End Sub

    Private Sub lvTareas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTareas.SelectedIndexChanged
        If lvTareas.SelectedItems.Count > 0 Then
            ' Tag holds the CTarea set in CargoLista, so no lookup is needed.
            tareaActual = lvTareas.SelectedItems(0).Tag
        End If
    End Sub

    Private Sub lvTareas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTareas.DoubleClick
        If lvTareas.SelectedItems.Count > 0 Then
            tareaActual = lvTareas.SelectedItems(0).Tag
            Dim frm As New frmMostrarTarea(tareaActual)
            ' Modal with this form as owner; the list reloads only after the dialog closes, so
            ' changes made there show up.
            frm.ShowDialog(Me)

            CargoLista()

        End If

    End Sub


    'cargo la lista en pantalla con las tareas que cumplen el filtro elegido

    Private Sub CargoLista()
        ' Stays Nothing when Todas is chosen without a date or no status button is checked, and is
        ' passed to GetTareas that way.
        Dim filtroEspecial As MGFiltro

        If RadioB_Todas.Checked = True Then
            If CheckFecha.Checked = True Then
                'muestro solo la tarea para el dia elegido
                filtroEspecial = New MGFiltro
                ' .Date drops the time of day so the condition compares whole days.
                filtroEspecial.agregarCondicion("Fecha", MGFiltro.Operador.Igual, DateTimeBusqueda.Value.Date)
            End If
            'entonces cargo todos las tareas de la tabla en la lista
        ElseIf RadioB_Atrasadas.Checked = True Then
            'el filtro debe ser que no esten realizadas
            filtroEspecial = New MGFiltro
            ' Atrasadas and Pendientes split undone tasks at today: before today is late, today or
            ' later is pending, so an undone task matches only one of them.
            filtroEspecial.agregarCondicion("Realizada", MGFiltro.Operador.Igual, False)
            'y que la fecha sea menor a la fecha de hoy
            filtroEspecial.agregarCondicion("Fecha", MGFiltro.Operador.Menor, Now.Date)

        ElseIf RadioB_Pendientes.Checked = True Then
            'el filtro debe ser que no esten realizadas
            filtroEspecial = New MGFiltro
            filtroEspecial.agregarCondicion("Realizada", MGFiltro.Operador.Igual, False)
            'y que la fecha sea mayor o igual a la fecha de hoy
            filtroEspecial.agregarCondicion("Fecha", MGFiltro.Operador.MayorIgual, Now.Date)
        ElseIf RadioB_Realizadas.Checked = True Then
            filtroEspecial = New MGFiltro
            'el filtro debe ser que esten realizadas
            filtroEspecial.agregarCondicion("Realizada", MGFiltro.Operador.Igual, True)
            If CheckFecha.Checked = True Then
                'y la condicion sobre la fecha elegida
                filtroEspecial.agregarCondicion("Fecha", MGFiltro.Operador.Igual, DateTimeBusqueda.Value.Date)
            End If
        End If

        ' Rows are cleared first; BeginUpdate suspends repainting while the loop adds rows, and
        ' EndUpdate redraws once.
        lvTareas.Items.Clear()
        lvTareas.BeginUpdate()

        For Each tarea As CTarea In CTarea.GetTareas(filtroEspecial)

            Dim lviTarea As New ListViewItem
            ' Uses the same user date format as the date picker set in frmTareas_Load.
            lviTarea.Text = tarea.Fecha.ToString(userConfigSettings.FormatoFecha)
            lviTarea.Tag = tarea

            'color de la prioridad 
            If tarea.Prioridad = "Alta" Then
                ' Unknown or empty priority values fall through to index 0, the green icon, same
                ' as Baja.
                lviTarea.ImageIndex = 2
            ElseIf tarea.Prioridad = "Media" Then
                lviTarea.ImageIndex = 1
            ElseIf tarea.Prioridad = "Baja" Then
                lviTarea.ImageIndex = 0
            Else
                lviTarea.ImageIndex = 0
            End If

            'hora
            If tarea.Hora <> "--" Then
                lviTarea.SubItems.Add(tarea.Hora & ":00")
            Else
                lviTarea.SubItems.Add("--:--")
            End If


            lviTarea.SubItems.Add(tarea.Nombre)

            'cantidad de caballos involucrados
            Dim cantCaballos As Integer = 0
            If tarea.CaballosInvolucrados <> "" AndAlso tarea.CaballosInvolucrados <> "''" Then
                ' Count is the number of comma-separated entries, so "3,7,12" gives 3. The checks
                ' keep "" and "''" (a task saved with no horses) at 0, since Split would return one
                ' element.
                cantCaballos = tarea.CaballosInvolucrados.Split(","c).Length
            End If
            lviTarea.SubItems.Add(CStr(cantCaballos))


            'y si esta realizada
            If tarea.fueRealizada = True Then
                lviTarea.SubItems.Add(Traductor.GetTextFor("_intl_crioC_Si_"))
            Else
                lviTarea.SubItems.Add(Traductor.GetTextFor("_intl_crioC_No_"))
            End If


            'y si está atrasada
            ' si la fecha es menor a la de hoy y no está realizada, ya la atraso.
            If tarea.Fecha < Now.Date AndAlso Not tarea.fueRealizada Then
                lviTarea.SubItems.Add(Traductor.GetTextFor("_intl_crioC_Si_"))
            Else
                lviTarea.SubItems.Add(Traductor.GetTextFor("_intl_crioC_No_"))
            End If

            lvTareas.Items.Add(lviTarea)
        Next
        lvTareas.EndUpdate()

        'intercalo los colores de la lista
        IntercalarColoresListView(lvTareas, Color.WhiteSmoke, Color.White)
    End Sub


    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The date picker and arrow buttons are usable only while the date filter is on; the list
    ''' reloads either way because the Fecha condition appears or disappears.
    ''' </summary>
    Private Sub CheckFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckFecha.CheckedChanged
        If CheckFecha.Checked = True Then
            DateTimeBusqueda.Enabled = True
            btnAtras.Enabled = True
            btnAdelante.Enabled = True
        Else
            DateTimeBusqueda.Enabled = False
            btnAtras.Enabled = False
            btnAdelante.Enabled = False
        End If
        CargoLista()
    End Sub

    ''' <summary>
    ''' Holds the day the arrow buttons last moved to; it is reset from the picker on each click.
    ''' </summary>
    Public fechaActualDeBusqueda As Date

    Private Sub frmTareas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Column clicks go to Listas_ColumnClick, wired here at load rather than with Handles.
        AddHandler lvTareas.ColumnClick, AddressOf Listas_ColumnClick

        CargoLista()

        'img

        pbTareas.Image = GetEmbeddedImage("agenda_tareas.png")
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnAdelante.IconoBoton = GetEmbeddedImage("Derecha.png", 35, 35)
        btnAtras.IconoBoton = GetEmbeddedImage("Izquierda.png", 35, 35)
        btnNuevaTarea.IconoBoton = GetEmbeddedImage("agregar.png", 28, 28)
        btnEliminar.IconoBoton = GetEmbeddedImage("eliminar.png", 28, 28)
        btnModificar.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)

        ' Keeps the picker's display in the same format as the list's date column.
        DateTimeBusqueda.CustomFormat = userConfigSettings.FormatoFecha

    End Sub

    Private Sub btnNuevaTarea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaTarea.Click
        ' No tareaActual is passed, which is the difference from btnModificar_Click.
        Dim fTareas As New frmIngresarTarea
        fTareas.ShowDialog()
        CargoLista()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If lvTareas.SelectedItems.Count > 0 Then
            Dim frmIngresarDocumento As New frmIngresarTarea
            ' The task must be assigned before ShowDialog so the dialog has it when it opens.
            frmIngresarDocumento.tareaActual = lvTareas.SelectedItems(0).Tag
            frmIngresarDocumento.ShowDialog()
            CargoLista()
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If lvTareas.SelectedItems.Count > 0 Then

            Dim tareaAEliminar As CTarea = lvTareas.SelectedItems(0).Tag
            ' The task is deleted only when the confirmation's result is Yes; any other answer
            ' leaves the task and the list unchanged.
            Dim msg = New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-EliminarTarea_"), Traductor.GetTextFor("_intl_DeseaEliminarTareaSeleccionada_"), InfoMessage.ImagenAMostrar.Question, True, True)
            If msg.DialogResult = Windows.Forms.DialogResult.Yes Then
                tareaAEliminar.EliminarRegistro()
                CargoLista()
            End If

        End If
    End Sub


    ''' <summary>
    ''' All four status buttons share this handler; a switch raises CheckedChanged on both the
    ''' button turned off and the one turned on, so the list reloads twice.
    ''' </summary>
    Private Sub RadioBEstado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioB_Realizadas.CheckedChanged, RadioB_Atrasadas.CheckedChanged, RadioB_Pendientes.CheckedChanged, RadioB_Todas.CheckedChanged
        CargoLista()
    End Sub

    Private Sub btnAdelante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdelante.Click
        ' Starts from the picker's current date, not the stored field; AddDays handles month and
        ' year rollover, so 31 Jan goes to 1 Feb.
        fechaActualDeBusqueda = DateTimeBusqueda.Value.Date
        fechaActualDeBusqueda = fechaActualDeBusqueda.AddDays(1)
        DateTimeBusqueda.Value = fechaActualDeBusqueda
        CargoLista()
    End Sub

    Private Sub btnAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtras.Click
        ' Same as going forward but one day back, so 1 Mar goes to the last day of February.
        fechaActualDeBusqueda = DateTimeBusqueda.Value.Date
        fechaActualDeBusqueda = fechaActualDeBusqueda.AddDays(-1)
        DateTimeBusqueda.Value = fechaActualDeBusqueda
        CargoLista()
    End Sub
End Class
