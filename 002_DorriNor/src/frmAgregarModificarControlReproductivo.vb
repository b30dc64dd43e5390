' A dialog for adding or editing one reproductive control record of a horse. The constructor used
' decides the mode: with only the horse, accepting creates a new record; with an existing record,
' Load fills the controls from it and accepting overwrites its fields. Accepting copies every
' control into the record, links it to the horse's id and calls CrearActualizarRegistro, closing
' with OK only when that returns True. The checkbox handlers make Preñada exclusive with the other
' statuses, and Foliculo exclusive with Ovulo.
Imports System.Windows.Forms
Imports GalriRel
Public Class frmAgregarModificarControlReproductivo
    Inherits CommonUI.VentanaBase

    Private _currentHorse As CCaballo
    ''' <summary>
    ''' Nothing means add mode until the first accept click creates the record; the second
    ''' constructor sets it for edit mode.
    ''' </summary>
    Private _currentControl As ControlReproductivo

    Public Sub New(ByVal unCab As CCaballo)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _currentHorse = unCab
    End Sub

    Public Sub New(ByVal unCab As CCaballo, ByVal unControl As ControlReproductivo)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _currentHorse = unCab
        _currentControl = unControl
    End Sub

    Private Sub frmAgregarModificarControlReproductivo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Traductor.TranslateForm(Me)

        pbRevision.Image = GetEmbeddedImage("VetReproduccion.png")

        dtpFechaControl.CustomFormat = userConfigSettings.FormatoFecha

        btnAceptar.IconoBoton = GetEmbeddedImage("ok.png", 28, 28)
        btnCancelar.IconoBoton = GetEmbeddedImage("eliminar.png", 28, 28)
        If _currentControl IsNot Nothing Then
            ' Only the date part is shown, so any stored time of day is dropped from the picker.
            dtpFechaControl.Value = _currentControl.Fecha.Date
            txtObservaciones.Text = _currentControl.Observaciones
            txtOD.Text = _currentControl.OvarioDerecho
            txtOI.Text = _currentControl.OvarioIzquierdo
            txtUtero.Text = _currentControl.Utero
            txtVagina.Text = _currentControl.Vagina
            txtVeterinario.Text = _currentControl.Veterinario
            checkAborto.Checked = _currentControl.StatusAborto
            checkFoliculo.Checked = _currentControl.StatusFoliculo
            checkOvulo.Checked = _currentControl.StatusOvulo
            checkPreñada.Checked = _currentControl.StatusPreñada
            checkReabsorcion.Checked = _currentControl.StatusReabsorcion
            checkVacia.Checked = _currentControl.StatusVacia
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The record is created only once. If saving fails, the form stays open and the next click
        ' reuses the same object instead of making another.
        If _currentControl Is Nothing Then _currentControl = New ControlReproductivo()
        _currentControl.oidCaballo = _currentHorse.oidCaballo
        ' The picker's value is stored as it is, while Load shows only the date part.
        _currentControl.Fecha = dtpFechaControl.Value
        _currentControl.Observaciones = txtObservaciones.Text.Trim
        _currentControl.OvarioIzquierdo = txtOI.Text.Trim
        _currentControl.OvarioDerecho = txtOD.Text.Trim
        _currentControl.Veterinario = txtVeterinario.Text.Trim
        _currentControl.Vagina = txtVagina.Text.Trim
        _currentControl.Utero = txtUtero.Text.Trim
        _currentControl.StatusAborto = checkAborto.Checked
        _currentControl.StatusFoliculo = checkFoliculo.Checked
        _currentControl.StatusOvulo = checkOvulo.Checked
        _currentControl.StatusPreñada = checkPreñada.Checked
        _currentControl.StatusReabsorcion = checkReabsorcion.Checked
        _currentControl.StatusVacia = checkVacia.Checked
        ' On False nothing is reset, so the dialog stays open with the user's input intact.
        If _currentControl.CrearActualizarRegistro() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Setting DialogResult on a modally shown form closes it, so no explicit Close is needed
        ' here.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Checking Preñada clears all five other statuses, and unchecking it changes nothing. The
    ''' cleared boxes fire their own handlers, but those act only on a True state, so the events do
    ''' not loop.
    ''' </summary>
    Private Sub checkPreñada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkPreñada.CheckedChanged
        If checkPreñada.Checked = True Then
            checkVacia.Checked = False
            checkReabsorcion.Checked = False
            checkAborto.Checked = False
            checkFoliculo.Checked = False
            checkOvulo.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' For example, checking Vacia while Preñada is set unchecks Preñada. Preñada's handler then
    ''' sees False and leaves the other boxes as they are.
    ''' </summary>
    Private Sub checkVacia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkVacia.CheckedChanged
        If checkVacia.Checked = True Then
            checkPreñada.Checked = False
        End If
    End Sub

    Private Sub checkReabsorcion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkReabsorcion.CheckedChanged
        If checkReabsorcion.Checked = True Then
            checkPreñada.Checked = False
        End If
    End Sub

    Private Sub checkAborto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkAborto.CheckedChanged
        If checkAborto.Checked = True Then
            checkPreñada.Checked = False
        End If
    End Sub

    Private Sub checkFoliculo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkFoliculo.CheckedChanged
        ' Foliculo and Ovulo exclude each other. Checking one clears the other as well as Preñada.
        If checkFoliculo.Checked = True Then
            checkPreñada.Checked = False
            checkOvulo.Checked = False
        End If
    End Sub

    Private Sub checkOvulo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkOvulo.CheckedChanged
        ' This mirrors the Foliculo handler, so checking Ovulo clears Foliculo as well as Preñada.
        If checkOvulo.Checked = True Then
            checkPreñada.Checked = False
            checkFoliculo.Checked = False
        End If
    End Sub
End Class
