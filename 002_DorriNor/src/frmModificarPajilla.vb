' Edits one Pajilla given to the constructor. On load its recipient, notes, price, send date and
' state are copied into the controls. On accept the checked values are written back,
' CrearActualizarRegistro saves the object, and the form closes with OK. Cancel closes without
' touching the object. CheckBox1 means "no send date": it disables the date picker and makes
' accept store Nothing.
Imports GalriRel
Public Class frmModificarPajilla
    Inherits CommonUI.VentanaBase

    Private currentPajilla As Pajilla
    Sub New(ByVal unaP As Pajilla)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        currentPajilla = unaP
    End Sub

    Private Sub frmModificarPajilla_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Traductor.TranslateForm(Me)
        btnAceptar.IconoBoton = GetEmbeddedImage("ok.png", 28, 28)
        btnCancelar.IconoBoton = GetEmbeddedImage("eliminar.png", 28, 28)
        pbImagen.Image = GetEmbeddedImage("pipeta.png")

        dtpFechaEnvio.CustomFormat = userConfigSettings.FormatoFecha
        txtDestinatario.Text = currentPajilla.Destinatario
        txtObservaciones.Text = currentPajilla.Observaciones
        ntxtPrecio.Value = currentPajilla.Precio
        ' A FechaEnvio equal to Nothing means no send date, so the checkbox is ticked and the
        ' picker's default date is never saved back.
        If currentPajilla.FechaEnvio = Nothing Then
            dtpFechaEnvio.Enabled = False
            CheckBox1.Checked = True
        Else
            dtpFechaEnvio.Value = currentPajilla.FechaEnvio
        End If
        ' If the state matches none of the three values, no option is checked, and accept then
        ' leaves Estado as it was.
        If currentPajilla.Estado = Pajilla.EstadoPajilla.Descartada Then
            rbDescartada.Checked = True
        ElseIf currentPajilla.Estado = Pajilla.EstadoPajilla.Disponible Then
            rbDisponible.Checked = True
        ElseIf currentPajilla.Estado = Pajilla.EstadoPajilla.Enviada Then
            rbEnviada.Checked = True
        End If
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' A sent dose needs a recipient. On failure the form stays open and nothing is written.
        If rbEnviada.Checked And txtDestinatario.Text.Trim.Length = 0 Then
            MsgBox("Si la dosis ya fue enviada, debe indicar el destinatario.")
        Else
            currentPajilla.Destinatario = txtDestinatario.Text.Trim
            currentPajilla.Observaciones = txtObservaciones.Text.Trim
            If rbEnviada.Checked Then
                currentPajilla.Estado = Pajilla.EstadoPajilla.Enviada
            ElseIf rbDescartada.Checked Then
                currentPajilla.Estado = Pajilla.EstadoPajilla.Descartada
            ElseIf rbDisponible.Checked Then
                currentPajilla.Estado = Pajilla.EstadoPajilla.Disponible
            End If
            If CheckBox1.Checked Then
                currentPajilla.FechaEnvio = Nothing
            Else
                ' .Date drops the time of day, so only the calendar day is stored.
                currentPajilla.FechaEnvio = dtpFechaEnvio.Value.Date
            End If
            currentPajilla.Precio = ntxtPrecio.Value
            ' Every field is assigned first, so the save persists the edited values.
            currentPajilla.CrearActualizarRegistro()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the picker disabled exactly while "no send date" is ticked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        dtpFechaEnvio.Enabled = Not CheckBox1.Checked
    End Sub
End Class
