' Shows the sessions recorded for one training, newest first, and lets the user add, edit or
' delete them. The constructor loads the training record once, and its type decides everywhere
' whether the resistance or the custom session classes and editor dialogs are used. CargarLista
' fills the list view and stores each session object in its row's Tag; the edit and delete
' handlers read the session back from the selected row. Every action that can change data calls
' CargarLista again, so the list is rebuilt from storage.
Option Explicit On 

Imports GalriRel

Public Class frmVerSesionesDeEntrenamiento
    Inherits VentanaBaseTraining

    Private currentTraining As CEntrenamiento
    Private sesionesDelEntrenamiento As Collection

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' TranslateForm runs after InitializeComponent so the controls it translates already exist.
    ''' The training record is read here, before Load fires, because CargarLista and the button
    ''' handlers depend on its identifier and type.
    ''' </summary>
    Public Sub New(ByVal pOidEntrenamiento As String)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)

        'Inicializa el entrenamiento a mostrar
        currentTraining = New CEntrenamiento(pOidEntrenamiento)
        currentTraining.LeerRegistro()
        'Agregue cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#End Region

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub frmVerSesionesDeEntrenamiento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
        Me.btnEliminarSesion.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 30, 30)
        Me.btnModificarSesion.IconoBoton = MetodosShared.GetEmbeddedImage("modificar_entrenamiento.png", 35, 35)
        Me.btnNuevaSesion.IconoBoton = MetodosShared.GetEmbeddedImage("MasDoc.png", 30, 30)
        CargarLista()
    End Sub

    ''' <summary>
    ''' Filters sessions by the current training's identifier and sorts them by Fecha descending.
    ''' Each row shows the date in the user's configured format, a localized type label and the
    ''' training's TipoDePrueba. The list is cleared before refilling, so repeated calls do not
    ''' duplicate rows.
    ''' </summary>
    Private Sub CargarLista()
        Dim tPrueba As String = MetodosShared.Traductor.GetTextFor("_intl_CE_Resistencia_")
        Dim tPruebaCustom As String = MetodosShared.Traductor.GetTextFor("_intl_CE_Custom_")

        Dim tf As New MGFiltro
        tf.agregarCondicion("oidEntrenamiento", MGFiltro.Operador.Igual, currentTraining.oidEntrenamiento)
        tf.ordenarPor("Fecha DESC")

        ' Any type other than Resistencia is handled as a custom training, both here and in the
        ' button handlers.
        If currentTraining.TipoDeEntrenamiento = CEntrenamiento.TipoEntrenamiento.Resistencia Then
            sesionesDelEntrenamiento = SesionResistencia.GetSesiones(tf)
            Me.lstvSesionesDeEntrenamiento.Items.Clear()
            ' The loop casts every element to SesionResistencia, so the collection returned for
            ' this filter must contain only that type.
            For Each ses As SesionResistencia In sesionesDelEntrenamiento
                Dim lvi As New System.Windows.Forms.ListViewItem
                lvi.Text = ses.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha)
                ' Keeping the session object in Tag lets edit and delete work on the selected
                ' row's session without querying storage again.
                lvi.Tag = ses
                lvi.SubItems.Add(tPrueba)
                lvi.SubItems.Add(currentTraining.TipoDePrueba)
                Me.lstvSesionesDeEntrenamiento.Items.Add(lvi)
            Next
        Else
            sesionesDelEntrenamiento = SesionCustom.GetSesiones(tf)
            Me.lstvSesionesDeEntrenamiento.Items.Clear()
            For Each ses As SesionCustom In sesionesDelEntrenamiento
                Dim lvi As New System.Windows.Forms.ListViewItem
                lvi.Text = ses.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha)
                lvi.Tag = ses
                lvi.SubItems.Add(tPruebaCustom)
                lvi.SubItems.Add(currentTraining.TipoDePrueba)
                Me.lstvSesionesDeEntrenamiento.Items.Add(lvi)
            Next
        End If

    End Sub

    ''' <summary>
    ''' The dialog is disposed when the Using block ends. The list is then reloaded whatever the
    ''' user did in the dialog, so a newly saved session appears without any extra step.
    ''' </summary>
    Private Sub btnNuevaSesion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevaSesion.Click
        If currentTraining.TipoDeEntrenamiento = CEntrenamiento.TipoEntrenamiento.Resistencia Then
            Using frmNuevaSesionRes As New frmNuevaSesionResistencia(currentTraining.oidEntrenamiento)
                frmNuevaSesionRes.ShowDialog(Me)
            End Using
        Else
            Using frmSesionCustom As New frmNuevaSesionCustom(currentTraining.oidEntrenamiento)
                frmSesionCustom.ShowDialog(Me)
            End Using
        End If
        CargarLista()
    End Sub

    Private Sub btnModificarSesion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificarSesion.Click
        ' Nothing happens unless exactly one row is selected, so having no rows or several rows
        ' selected is ignored.
        If lstvSesionesDeEntrenamiento.SelectedItems.Count = 1 Then

            If currentTraining.TipoDeEntrenamiento = CEntrenamiento.TipoEntrenamiento.Resistencia Then
                ' The cast from Tag is valid because CargarLista tagged rows with the session
                ' class that matches this same training type.
                Dim currentSession As SesionResistencia = lstvSesionesDeEntrenamiento.SelectedItems(0).Tag
                Using frmNuevaSesionRes As New frmNuevaSesionResistencia(currentTraining.oidEntrenamiento, currentSession)
                    frmNuevaSesionRes.ShowDialog(Me)
                End Using
            Else
                Dim currentsessionCustom As SesionCustom = lstvSesionesDeEntrenamiento.SelectedItems(0).Tag
                Using frmSesionCustom As New frmNuevaSesionCustom(currentTraining.oidEntrenamiento, currentsessionCustom)
                    frmSesionCustom.ShowDialog(Me)
                End Using
            End If

            CargarLista()

        End If
    End Sub

    ''' <summary>
    ''' Deletion uses the same single-selection rule and the same Tag cast as editing, but asks for
    ''' confirmation first.
    ''' </summary>
    Private Sub btnEliminarSesion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarSesion.Click
        If lstvSesionesDeEntrenamiento.SelectedItems.Count = 1 Then

            If currentTraining.TipoDeEntrenamiento = CEntrenamiento.TipoEntrenamiento.Resistencia Then
                Dim currentSession As SesionResistencia = lstvSesionesDeEntrenamiento.SelectedItems(0).Tag

                ' The confirmation text is a localized template filled with only the date part of
                ' the session's Fecha, in the configured format.
                Dim im As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_CE_SeguroDeEliminarSesionDeLaFecha_"), currentSession.Fecha.Date.ToString(MetodosShared.userConfigSettings.FormatoFecha)), InfoMessage.ImagenAMostrar.Question, True, True)
                If im.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    ' The session is removed and the list reloaded only when the message's
                    ' DialogResult is Yes; any other answer leaves the list unchanged.
                    currentSession.EliminarRegistro()
                    CargarLista()
                End If
            Else
                Dim currentSessionCustom As SesionCustom = lstvSesionesDeEntrenamiento.SelectedItems(0).Tag

                Dim im As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_CE_SeguroDeEliminarSesionDeLaFecha_"), currentSessionCustom.Fecha.Date.ToString(MetodosShared.userConfigSettings.FormatoFecha)), InfoMessage.ImagenAMostrar.Question, True, True)
                If im.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    currentSessionCustom.EliminarRegistro()
                    CargarLista()
                End If
            End If
        End If
    End Sub
End Class
