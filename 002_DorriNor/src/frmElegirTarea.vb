' Lets the user either create a new task or add the horses in listaCaballos to an existing pending
' task; both paths open frmIngresarTarea. CargoLista fills ListaTareas with the tasks filtered on
' Realizada = False, each row tagged with its CTarea. The form's height is cut by 160 on load, and
' the two radio buttons grow or shrink it by the list's height. Double-clicking a row opens
' frmMostrarTarea and then reloads the list. listaCaballos is passed on as it stands, and nothing
' in this form adds to it.
Imports System.ComponentModel
Imports GalriRel

Public Class frmElegirTarea
    Inherits CommonUI.VentanaBase


#Region "Declaraciones"

    ''' <summary>
    ''' Set on double-click to the CTarea taken from the selected row's Tag.
    ''' </summary>
    Public tareaActual As CTarea = Nothing
    Public fechaActualDeBusqueda As Date

    Public listaCaballos As Collection

#End Region

#Region "Constructor"

    Public Sub New()

        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        Me.listaCaballos = New Collection()
        ' The order of these three adds fixes the icon indexes CargoLista uses: 0 green for Baja,
        ' 1 yellow for Media, 2 red for Alta.
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("GlobeGreen.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("GlobeYellow.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("GlobeRed.png"), Color.Transparent)

        MetodosShared.Traductor.TranslateForm(Me)


    End Sub
#End Region


#Region "Controles del Formulario"

    Private Sub RadioB_Agregar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioB_Agregar.CheckedChanged
        If RadioB_Agregar.Checked Then
            ' Adds the list's height plus 6, and RadioB_Nueva subtracts the same amount, so
            ' switching back and forth returns the form to the same height.
            Me.Height = Me.Height + ListaTareas.Height + 6
        End If
    End Sub

    Private Sub RadioB_Nueva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioB_Nueva.CheckedChanged
        If RadioB_Nueva.Checked Then
            Me.Height = Me.Height - ListaTareas.Height - 6
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Formulario As New frmIngresarTarea

        If Me.RadioB_Nueva.Checked Then
            Formulario.caballosAfectados = Me.listaCaballos
            ' Only the new-task path closes this form, and only when the dialog returns OK; the
            ' existing-task path below leaves it open whatever the result.
            If Formulario.ShowDialog = DialogResult.OK Then
                Me.Close()
            End If
        Else
            If Me.ListaTareas.SelectedItems.Count > 0 Then
                ' Only the first selected row is used; its Tag holds the CTarea stored by
                ' CargoLista.
                Formulario.tareaActual = CType(Me.ListaTareas.SelectedItems(0).Tag, CTarea)
                Formulario.caballosAfectados = Me.listaCaballos
                Formulario.ShowDialog()
            Else
                Dim Mensaje As New InfoMessage(ANCHO_MSG, _
                                               "CRIO", MetodosShared.Traductor.GetTextFor("_intl_TASK_MsgDebeSeleccionarTarea_"), _
                                               InfoMessage.ImagenAMostrar.Information, False, True)
            End If
        End If
        ' Disposed on every path, including when no row was selected and the dialog was never
        ' shown.
        Formulario.Dispose()
    End Sub

    Private Sub frmElegirTarea_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Height = Me.Height - 160
        CargoLista()
    End Sub


    Public Sub CargoLista()
        Dim item As ListViewItem
        Dim tarea As CTarea
        Dim filtro As MGFiltro
        Dim oddEven As Boolean = False
        Dim cantidadSeleccionados As Integer
        Dim seleccionados As String()

        ' Rebuilds the list from scratch, so it can be called again after edits without
        ' duplicating rows.
        Me.ListaTareas.Items.Clear()
        Me.ListaTareas.BeginUpdate()

        filtro = New MGFiltro
        filtro.agregarCondicion("Realizada", MGFiltro.Operador.igual, False)
        For Each tarea In CTarea.GetTareas(filtro)

            item = New ListViewItem
            ' Only the date part goes in the first column; the time goes in the next subitem.
            item.Text = tarea.Fecha.Date
            item.Tag = tarea

            ' The flag flips on each row, so the 2nd, 4th, 6th and later rows get the Linen
            ' background.
            If oddEven Then
                oddEven = False
                item.BackColor = Color.Linen
            Else
                oddEven = True
            End If


            ' A priority other than these three strings leaves ImageIndex at its default of -1, so
            ' that row shows no icon.
            If tarea.Prioridad = "Alta" Then
                item.ImageIndex = 2
            ElseIf tarea.Prioridad = "Media" Then
                item.ImageIndex = 1
            ElseIf tarea.Prioridad = "Baja" Then
                item.ImageIndex = 0
            End If

            item.SubItems.Add(tarea.Hora)
            item.SubItems.Add(tarea.Nombre)

            cantidadSeleccionados = 0
            ' The guards keep "" and "''" (a task saved with no horses) at 0. Split on either
            ' would give one element, while "12,15,20" gives 3.
            If tarea.CaballosInvolucrados <> "" AndAlso tarea.CaballosInvolucrados <> "''" Then
                seleccionados = tarea.CaballosInvolucrados.Split(",")
                cantidadSeleccionados = seleccionados.Length
            End If
            ' Column showing how many horses the task involves, counted by splitting the stored
            ' list on commas.
            item.SubItems.Add(cantidadSeleccionados)


            If tarea.fueRealizada Then
                item.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_"))
            Else
                item.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_crioC_No_"))
            End If

            ' A task shows as overdue only from the day after its date, as in the main window.
            If tarea.Fecha >= Now.Date Then
                item.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_crioC_No_"))
            Else
                item.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_"))
            End If

            Me.ListaTareas.Items.Add(item)
        Next

        ' Ends the BeginUpdate above, so the list repaints once after all rows are added.
        Me.ListaTareas.EndUpdate()

    End Sub


    Private Sub btnVolver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVolver.Click
        ' Drops the horse collection and the list reference before closing; OnClosing clears the
        ' same two fields.
        Me.listaCaballos = Nothing
        Me.ListaTareas = Nothing
        Me.Close()
    End Sub

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        ' Forces a full repaint after every resize.
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        Me.listaCaballos = Nothing
        Me.ListaTareas = Nothing
    End Sub

    Private Sub ListaTareas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaTareas.DoubleClick
        If Me.ListaTareas.SelectedItems.Count > 0 Then
            tareaActual = Me.ListaTareas.SelectedItems.Item(0).Tag

            Dim Formulario As New frmMostrarTarea(tareaActual, True)
            Formulario.ShowDialog(Me)
            Formulario.Dispose()
            ' Reloads the list after the dialog so any change made there shows up here.
            CargoLista()
        End If
    End Sub

#End Region

End Class
