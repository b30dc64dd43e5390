Imports CommonUI
Public Class frmIngresoMultipleRazas

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Traductor.TranslateForm(Me)
        Me.pbIconoMultiple.Image = GetEmbeddedImage("IngresosMultiples.png")

    End Sub
    Private Sub btnGuardarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarTodo.Click
        Dim linea As String

        For Each linea In Me.txtMasivo.Lines
            ' Lines that are empty or hold only spaces are skipped, so no breed gets a blank name.
            If linea.Trim.Length > 0 Then
                Dim raza As New GalriRel.Raza
                ' The name is saved trimmed: "  Criollo " becomes "Criollo".
                raza.Nombre = linea.Trim()
                raza.MostrarArriba = False
                raza.CrearActualizarRegistro()

                Me.Close()
            End If
        Next
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
End Class
