' Builds one GalriRel.Senia per non-blank line of txtMasivo, gives each the type passed to the
' constructor, saves each one with CrearActualizarRegistro, then closes the form.
Option Explicit On
Imports CommonUI.MetodosShared

Partial Public Class frmIngresoMultipleSeñas
    Inherits CommonUI.VentanaBase

    Public Sub New(ByVal unT As GalriRel.Senia.TipoSenia)
        MyBase.New()
        InitializeComponent()
        ' Every record created by btnGuardarTodo_Click gets this type.
        Me.tipoS = unT
        Traductor.TranslateForm(Me)
        pbIconoMultiple.Image = GetEmbeddedImage("IngresosMultiples.png")
    End Sub

    Dim tipoS As GalriRel.Senia.TipoSenia
    Private Sub btnGuardarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarTodo.Click
        For Each unRowS As String In txtMasivo.Lines
            ' Blank and whitespace-only lines are skipped, and names are trimmed, so "  abc " is
            ' saved as "abc".
            If unRowS.Trim.Length > 0 Then
                Dim newS As New GalriRel.Senia
                newS.Nombre = unRowS.Trim
                newS.Tipo = tipoS
                newS.CrearActualizarRegistro()
            End If
        Next
        ' The form closes even when no line produced a record.
        Me.Close()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
End Class
