' Event handlers for the add-horse form. Each side dialog, for categories or for head, body or leg
' markings, refreshes only the list it affects when it closes with OK. The name check searches
' existing horses whose names start with the typed text. The check button is enabled only from
' three trimmed characters. The similar-horses window is kept to one instance, closed on each new
' check and when this form closes.
Option Explicit On 

Imports GalriRel

Partial Public Class frmAgregarCaballo
    Inherits CommonUI.VentanaBase

#Region "Event handlers"

    Private Sub btnAddCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCategoria.Click
        Dim pFrm As frmAgregarModificarCategoria

        pFrm = New frmAgregarModificarCategoria

        If pFrm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Me.CargarComboCategorias()
            ' FindStringExact returns -1 when the new category name is not in the reloaded list,
            ' which leaves the combo with no selection.
            ComboCategoria.SelectedIndex = ComboCategoria.FindStringExact(pFrm.UltimaCategoria)
        End If

    End Sub

    Private Sub btnAddSeñas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSeñasPatas.Click, btnAddSeñasCabeza.Click, btnAddSeñasCuerpo.Click
        Dim pTipoSenia As Senia.TipoSenia
        ' The clicked button, compared by reference, decides the marking type, and the same value
        ' later picks which list to reload.
        If sender Is btnAddSeñasCabeza Then
            pTipoSenia = Senia.TipoSenia.Cabeza
        ElseIf sender Is btnAddSeñasCuerpo Then
            pTipoSenia = Senia.TipoSenia.Cuerpo
        ElseIf sender Is btnAddSeñasPatas Then
            pTipoSenia = Senia.TipoSenia.Patas
        End If


        Dim pFrm As New frmAgregarModificarSeniasParticulares(pTipoSenia)

        If pFrm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            If pTipoSenia = Senia.TipoSenia.Cabeza Then
                Me.cargarSeñasCabeza()
            ElseIf pTipoSenia = Senia.TipoSenia.Cuerpo Then
                Me.cargarSeñasCuerpo()
            ElseIf pTipoSenia = Senia.TipoSenia.Patas Then
                Me.cargarSeñasPatas()
            End If
        End If

    End Sub

    Private Sub CheckFecha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckFecha.CheckedChanged
        If CheckFecha.Checked Then
            DateNacim.Enabled = False
        Else
            DateNacim.Enabled = True
        End If
    End Sub

    Private Sub btnCheckNames_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheckNames.Click
        If (TBNombre.Text.Trim().Length < 3) Then Exit Sub

        ' Filtrar con wildcard y ejecutar sobre la relación
        Dim pFiltroWildcard As String = TBNombre.Text.Trim().Replace("'", "''")
        ' Quotes are doubled for the SQL literal, * becomes %, and a trailing % makes it a prefix
        ' match: O'Ne*l becomes O''Ne%l%.
        pFiltroWildcard = pFiltroWildcard.Replace("*", "%") ' Cambiao * (comodín estilo windows) por % (comodín estilo SQL)
        Dim f As New MGFiltro()
        f.agregarCondicion("Nombre", MGFiltro.Operador.OperadorLike, pFiltroWildcard & "%")
        Dim pCaballos As Collection = CCaballo.GetCaballos(f)


        ' Closing any earlier window first keeps only the latest result list open.
        If Me.frmSimilares IsNot Nothing Then frmSimilares.Close()

        If pCaballos Is Nothing OrElse pCaballos.Count = 0 Then
            Dim pMensaje As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_MSG_AunNoExisteCaballoConEseNombre_"), InfoMessage.ImagenAMostrar.Information, False, False)
        ElseIf pCaballos.Count >= 1 Then
            frmSimilares = New frmCaballosSimilares(pCaballos)
            frmSimilares.Show()
        End If
    End Sub

    Private Sub frmAgregarCaballo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        If Me.frmSimilares IsNot Nothing Then Me.frmSimilares.Close()
    End Sub

#End Region

    Private Sub TBNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBNombre.TextChanged
        ' Three trimmed characters is the same minimum that btnCheckNames_Click enforces before
        ' searching.
        If TBNombre.Text.Trim().Length >= 3 Then
            btnCheckNames.Enabled = True
        Else
            btnCheckNames.Enabled = False
        End If

    End Sub
End Class
