''' <summary>
''' Form for entering Pelo records in bulk from a multiline text box: the save button turns
''' non-blank lines into Pelo objects, using the trimmed line as both name and abbreviation, and
''' calls CrearActualizarRegistro on them.
''' </summary>
Public Class frmIngresoMultiplePelos
    Inherits CommonUI.VentanaBase

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent so the controls it translates already exist.
        MetodosShared.Traductor.TranslateForm(Me)
        pbIconoMultiple.Image = MetodosShared.GetEmbeddedImage("IngresosMultiples.png")
    End Sub

    Private Sub btnGuardarTodo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGuardarTodo.Click
        For Each linea As String In txtMasivo.Lines
            ' Whitespace-only lines such as "   " are skipped and create no record.
            If (linea.Trim.Length > 0) Then
                Dim pelo As New GalriRel.Pelo
                pelo.Nombre = linea.Trim
                pelo.Abreviatura = linea.Trim
                pelo.CrearActualizarRegistro()
                Me.Close()
            End If
        Next
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
End Class
