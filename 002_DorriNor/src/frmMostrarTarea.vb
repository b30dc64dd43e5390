' Shows one task (CTarea) in a form and lets the user flip its done flag or open it for editing.
' Both constructors store the task, fill ImageList1, translate the form and then call CargarDatos,
' which copies the task's fields into labels and lists the horses involved. CargarDatos needs
' ImageList1 already filled, because its list items pick icons by index. The toggle button saves
' the task straight away. The edit button hands the same task object to frmIngresarTarea.
Imports GalriRel
Imports System.Resources
Imports System.ComponentModel
Imports CommonUI

Public Class frmMostrarTarea

    Private currentTask As CTarea
    Public Sub New(ByVal pTarea As CTarea)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        currentTask = pTarea
        ' The order of these three Add calls sets the image indexes CargarDatos uses: 0 is a
        ' castrated male, 1 is a male and 2 is a female.
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("MachoCastrado.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("Macho.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("Hembra.png"), Color.Transparent)

        MetodosShared.Traductor.TranslateForm(Me)

        CargarDatos()
    End Sub

    'Constructor que define si se puede modificar la tarea o si es solamente de lectura
    Public Sub New(ByVal pTarea As CTarea, ByVal pReadOnly As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        currentTask = pTarea
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("MachoCastrado.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("Macho.png"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.Get16X16EmbeddedImage("Hembra.png"), Color.Transparent)

        MetodosShared.Traductor.TranslateForm(Me)

        CargarDatos()

        'Si no se puede modificar, deshabilitar los botones y achicar la ventana
        If pReadOnly Then
            btnCambiarEstado.Enabled = False
            btnModificarTarea.Enabled = False

            ' This sets the new height to lblRealizada's Y plus 25, which hides the controls below
            ' it; for example, a height of 400 with Y at 300 gives 400 - 75 = 325.
            Me.Height -= ((Me.Height) - lblRealizada.Location.Y) - 25
        End If
    End Sub

    Private Sub btnCambiarEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarEstado.Click
        'cambiar el estado y el texto
        currentTask.fueRealizada = Not currentTask.fueRealizada
        If currentTask.fueRealizada Then
            Me.lblRealizada.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
        Else
            Me.lblRealizada.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
        End If
        ' The new state is saved as soon as the label changes, so each click persists without a
        ' separate save step.
        currentTask.CrearActualizarRegistro()
    End Sub

    Private Sub CargarDatos()
        Me.lblNombre.Text = currentTask.Nombre
        Me.lblDescripcion.Text = currentTask.Descripcion
        Me.lblFecha.Text = currentTask.Fecha.Date.ToLongDateString()
        ' Hora is treated as a whole hour, so 14 shows as "14:00".
        Me.lblHora.Text = currentTask.Hora & ":00"

        ' A priority other than these three values leaves the picture box as it is.
        If currentTask.Prioridad = "Alta" Then
            Me.PictureBox1.Image = MetodosShared.GetEmbeddedImage("GlobeRedHundido.png")
        ElseIf currentTask.Prioridad = "Media" Then
            Me.PictureBox1.Image = MetodosShared.GetEmbeddedImage("GlobeYellowHundido.png")
        ElseIf currentTask.Prioridad = "Baja" Then
            Me.PictureBox1.Image = MetodosShared.GetEmbeddedImage("GlobeGreenHundido.png")
        End If

        If currentTask.fueRealizada Then
            Me.lblRealizada.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
        Else
            Me.lblRealizada.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
        End If

        Dim caballos As Collection = CCaballo.GetCaballosFromOidString(currentTask.CaballosInvolucrados)
        Dim tempCaballo As CCaballo
        lvInvolucrados.Items.Clear()

        If caballos.Count > 0 Then
            Dim i As Integer = 1

            For Each tempCaballo In caballos
                ' Any Sexo that is not "MACHO" in uppercase, whatever its spelling, gets the
                ' female icon.
                If tempCaballo.Sexo.ToUpper = "MACHO" Then
                    If tempCaballo.EstaCastrado Then
                        lvInvolucrados.Items.Add("(" & i & ")" & tempCaballo.Nombre, 0)
                    Else
                        lvInvolucrados.Items.Add("(" & i & ")" & tempCaballo.Nombre, 1)
                    End If
                Else
                    lvInvolucrados.Items.Add("(" & i & ")" & tempCaballo.Nombre, 2)
                End If

                i += 1
            Next
        Else
            ' When no horses come back, the list shows this one message item instead, with no
            ' image index.
            lvInvolucrados.Items.Add(MetodosShared.Traductor.GetTextFor("_intl_TASK_NoHayCaballosInvolucrados_"))
        End If
    End Sub

    Private Sub btnModificarTarea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarTarea.Click
        Dim frmITarea As New frmIngresarTarea()
        frmITarea.tareaActual = currentTask
        Me.Visible = False
        ' The form is hidden while the modal editor is open, then closed after the editor returns,
        ' whatever the editor's result.
        frmITarea.ShowDialog(Me)

        Me.Close()
    End Sub

    Private Sub frmMostrarTarea_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The button icons are set on Load at 25 by 25 pixels, separate from the 16 by 16 list
        ' images added in the constructors.
        btnCambiarEstado.IconoBoton = MetodosShared.GetEmbeddedImage("recycle.png", 25, 25)
        btnModificarTarea.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
    End Sub
End Class
