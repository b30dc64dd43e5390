''' <summary>
''' Dialog that builds and saves a new Alimentacion from the name and description boxes, closing
''' with OK on success or Cancel when the user leaves.
''' </summary>
Public Class frmAltaModAlimentacion

    Inherits CommonUI.VentanaBase
    ''' <summary>
    ''' Holds the record saved by the last successful add, so the caller can read it after an OK
    ''' result.
    ''' </summary>
    Public currentAlimentacion As GalriRel.Alimentacion

    Public Sub New()
        InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        ' Whitespace-only names are rejected, and both fields are stored trimmed.
        If txbNombre.Text.Trim.Length > 0 Then
            currentAlimentacion = New GalriRel.Alimentacion
            currentAlimentacion.Nombre = txbNombre.Text.Trim
            currentAlimentacion.Descripcion = txbDescripcion.Text.Trim
            currentAlimentacion.CrearActualizarRegistro()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' Without a name the form stays open and only this translated message is built.
            Dim msgInfo As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_Feed_DebeIngresarUnNombre_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
