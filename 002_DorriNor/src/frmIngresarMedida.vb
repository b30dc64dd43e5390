' Shows a dialog for entering one set of horse measurements (date, height, cannon, thorax, weight
' and hand separation) and saving them as a Medida record. The three constructors pick the mode: a
' new record for a horse, editing an existing record, or a new record prefilled from another one.
' Load fills the controls from whichever record was passed in, and the save button copies them
' back into that record or a new one. The caller reads the outcome from DialogResult: OK, Cancel,
' or Abort for the optional cancel-all link.
Imports GalriRel
Imports CommonUI

Public Class frmIngresarMedida
    Inherits CommonUI.VentanaBase

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Horse whose name is shown and whose oidCaballo a new record receives; stays Nothing when an
    ''' existing record is edited.
    ''' </summary>
    Dim cab As CCaballo
    ''' <summary>
    ''' Record being edited; when Nothing on save, a new one is created.
    ''' </summary>
    Dim currentMedida As Medida
    ''' <summary>
    ''' Source of prefilled values only: its figures are copied into the controls, but the record
    ''' itself is never written to.
    ''' </summary>
    Dim medidaTemplate As Medida

    Public Sub New(ByVal unCaballo As GalriRel.CCaballo)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Every constructor hides the cancel-all link; only PermitirCancelar makes it visible.
        Me.lnkCancelarTodos.Visible = False
        'Add any initialization after the InitializeComponent() call.
        cab = unCaballo
    End Sub

    Public Sub New(ByVal unaMedida As Medida)
        InitializeComponent()
        Me.lnkCancelarTodos.Visible = False
        currentMedida = unaMedida
    End Sub

    Public Sub New(ByVal unCaballo As GalriRel.CCaballo, ByVal medidaACopiar As Medida)
        InitializeComponent()
        Me.lnkCancelarTodos.Visible = False
        cab = unCaballo
        medidaTemplate = medidaACopiar
    End Sub

#End Region
    Dim _esMultiple As Boolean = False
    ''' <summary>
    ''' Write-only switch for showing the cancel-all link, which ends the dialog with Abort instead
    ''' of Cancel.
    ''' </summary>
    Public WriteOnly Property PermitirCancelar() As Boolean
        Set(ByVal Value As Boolean)
            Me.lnkCancelarTodos.Visible = Value
        End Set
    End Property

    Private Sub frmIngresarMedida_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Traductor.TranslateForm(Me)
        If _esMultiple Then
            ' In multiple mode there is no single horse, so the name control is collapsed and the
            ' form shrinks by the same 62 pixels.
            Me.UcHorseName1.Height = 0
            Me.Height = Me.Height - 62
        Else
            Me.UcHorseName1.Caballo = Me.cab
        End If
        pbMedidas.Image = GetEmbeddedImage("Medidas1.png")
        btnCancelar.IconoBoton = GetEmbeddedImage("PuertaExit.png", 30, 30)
        btnGuardar.IconoBoton = GetEmbeddedImage("ok.png", 30, 30)

        dtpFecha.CustomFormat = userConfigSettings.FormatoFecha
        If Not currentMedida Is Nothing Then
            Me.dtpFecha.Value = currentMedida.Fecha
            Me.txtAltura.Value = currentMedida.Altura
            Me.txtCaña.Value = currentMedida.Caña
            Me.txtTorax.Value = currentMedida.Torax
            Me.txtPeso.Value = currentMedida.Peso
            Me.txtSeparacion.Value = currentMedida.SeparacionManos
        End If
        ' No constructor sets both currentMedida and medidaTemplate, so at most one of these
        ' blocks runs; a copy gets today's date, not the source's date.
        If Not Me.medidaTemplate Is Nothing Then
            dtpFecha.Value = DateTime.Now.Date
            Me.txtAltura.Value = Me.medidaTemplate.Altura
            Me.txtCaña.Value = Me.medidaTemplate.Caña
            Me.txtTorax.Value = Me.medidaTemplate.Torax
            Me.txtPeso.Value = Me.medidaTemplate.Peso
            Me.txtSeparacion.Value = Me.medidaTemplate.SeparacionManos
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Try
            If Me.currentMedida Is Nothing Then
                Me.currentMedida = New Medida
                ' This branch is reached only through the constructors that set cab, so the horse
                ' id is available.
                If Not Me._esMultiple Then currentMedida.oidCaballo = Me.cab.oidCaballo
            End If
            ' These values go into the record passed in, so if the save throws, the previous
            ' values are put back before the error is reported.
            Dim fechaAnterior = Me.currentMedida.Fecha
            Dim alturaAnterior = Me.currentMedida.Altura
            Dim toraxAnterior = Me.currentMedida.Torax
            Dim cañaAnterior = Me.currentMedida.Caña
            Dim separacionAnterior = Me.currentMedida.SeparacionManos
            Dim pesoAnterior = Me.currentMedida.Peso
            Me.currentMedida.Fecha = Me.dtpFecha.Value
            Me.currentMedida.Altura = Me.txtAltura.Value
            Me.currentMedida.Torax = Me.txtTorax.Value
            Me.currentMedida.Caña = Me.txtCaña.Value
            Me.currentMedida.SeparacionManos = Me.txtSeparacion.Value
            Me.currentMedida.Peso = Me.txtPeso.Value
            ' In multiple mode the values are only stored in the record and not persisted here.
            If Not Me._esMultiple Then
                Try
                    Me.currentMedida.CrearActualizarRegistro()
                Catch
                    Me.currentMedida.Fecha = fechaAnterior
                    Me.currentMedida.Altura = alturaAnterior
                    Me.currentMedida.Torax = toraxAnterior
                    Me.currentMedida.Caña = cañaAnterior
                    Me.currentMedida.SeparacionManos = separacionAnterior
                    Me.currentMedida.Peso = pesoAnterior
                    Throw
                End Try
                ' OK is set only after the save succeeds; a rethrown error skips it.
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As System.Exception
            MsgBox("Hubo un problema intentando guardar las medidas del caballo." & Environment.NewLine & "Detalle: " & ex.Message)
            ' Any failure, including a rethrown save error, ends in a message box and a Cancel
            ' result.
            Me.DialogResult = DialogResult.Cancel
        End Try
    End Sub

    Private Sub lnkCancelarTodos_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancelarTodos.LinkClicked
        ' Abort tells the caller to stop the whole sequence rather than skip this one entry.
        Me.DialogResult = DialogResult.Abort
        Me.Close()
    End Sub
End Class
