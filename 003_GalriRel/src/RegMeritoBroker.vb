''' <summary>
''' Maps CRegMerito objects to the RegMeritos table, keyed by the oidMerito column, through OleDb
''' commands on the shared ManagerBD connection. It overrides the base Broker's load, exists,
''' delete, insert and update hooks. RowToObjeto is the one place that copies a row's columns onto
''' an object, and it serves both TablaAObjeto and Leer. ExisteEnBD never reports an existing
''' record, and Leer returns every matching record as a keyed Collection.
''' </summary>
Public Class RegMeritoBroker
    Inherits GalriRel.Broker

    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim regMerito As CRegMerito = obj

        Dim command As New OleDb.OleDbCommand
        Dim sql As New System.Text.StringBuilder
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        sql.Append("SELECT * FROM RegMeritos WHERE oidMerito = @oidMerito ")

        command.CommandText = sql.ToString
        command.Parameters.Add("@oidMerito", regMerito.oid)

        Dim dataTable As New DataTable

        Dim dataAdapter As New OleDb.OleDbDataAdapter(command)
        dataAdapter.Fill(dataTable)

        ' Exactly one matching row is required; none or several raise the same exception.
        If dataTable.Rows.Count = 1 Then
            Me.RowToObjeto(dataTable.Rows(0), regMerito)
        Else
            Throw New Exception("El Reg. de Mérito no se encuentra")
        End If
    End Sub

    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        ' Returns False whatever the object holds.
        Return False
    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim regMerito As CRegMerito = obj

        Dim command As New OleDb.OleDbCommand
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        command.CommandText = "DELETE FROM RegMeritos WHERE oidMerito = @oidMerito "
        command.Parameters.Add("@oidMerito", regMerito.oid)

        ' True when at least one row was removed, so an id with no row yields False rather than an
        ' error.
        Return command.ExecuteNonQuery() > 0

    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim regMerito As CRegMerito = obj

        Dim command As New OleDb.OleDbCommand
        Dim sql As New System.Text.StringBuilder
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        sql.Append("INSERT INTO RegMeritos ")
        sql.Append("          (oidMerito , oidC , puntaje , pais , fechaModificacion ) ")
        sql.Append("VALUES    (@oidMerito, @oidC, @puntaje, @pais, @fechaModificacion )")
        command.CommandText = sql.ToString

        ' The oid is assigned before the insert runs, so the object keeps it even if
        ' ExecuteNonQuery fails. It joins the text "RegMerito" with whatever GetOID returns.
        regMerito.oid = "RegMerito" & ManagerBD.GetInstance.GetOID
        Try
            With regMerito
                ' Parameters follow the column order of the VALUES list, since OleDb binds them by
                ' position rather than by name.
                command.Parameters.Add("@oidMerito", .oidMerito)
                command.Parameters.Add("@oidC", .OidC)
                command.Parameters.Add("@puntaje", .puntuacion)
                command.Parameters.Add("@pais", .pais)
                command.Parameters.Add("@fechaModificacion", .UltimaModificacion)
            End With

            command.ExecuteNonQuery()
        Catch ex As Exception
            ' Failures are rethrown with the original exception as InnerException and its message
            ' appended.
            Throw New Exception("Problemas al guardar Registro de Méritos: " & ex.Message, ex)
        End Try

    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim regMerito As CRegMerito = obj

        Dim command As New OleDb.OleDbCommand
        Dim sql As New System.Text.StringBuilder
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        sql.Append("UPDATE RegMeritos ")
        sql.Append("SET   oidC = @oidC, puntaje = @puntaje, ")
        sql.Append("      pais = @pais, fechaModificacion = @fechaModificacion ")
        sql.Append("WHERE oidMerito = @oidMerito ")

        command.CommandText = sql.ToString

        Try
            With regMerito
                command.Parameters.Add("@oidC", .OidC)
                command.Parameters.Add("@puntaje", .puntuacion)
                command.Parameters.Add("@pais", .pais)
                command.Parameters.Add("@fechaModificacion", .UltimaModificacion)
                ' @oidMerito is added last because its placeholder sits in the WHERE clause after
                ' the four SET placeholders; moving it would shift every value one column over.
                command.Parameters.Add("@oidMerito", .oidMerito)
            End With
            command.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar Registro de Méritos: " & ex.Message, ex)
        End Try
    End Sub

    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pRegMerito As CRegMerito)
        With pRegMerito
            .oidMerito = pRow.Item("oidMerito")
            .OidC = pRow.Item("oidC")
            .puntuacion = pRow.Item("puntaje")
            .pais = pRow.Item("pais")
            ' Property and column names differ (puntuacion from puntaje, UltimaModificacion from
            ' fechaModificacion), so a rename must be matched here and in the insert and update
            ' parameter lists.
            .UltimaModificacion = pRow.Item("fechaModificacion")
        End With
    End Sub

    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim colRegMerito As New Collection

        Dim command As New OleDb.OleDbCommand
        Dim dataAdapter As New OleDb.OleDbDataAdapter

        Dim row As DataRow
        Dim dataTable As New DataTable

        command.Connection = ManagerBD.GetInstance().GetCONEXION
        If filtro Is Nothing Then
            command.CommandText = "SELECT * FROM RegMeritos"
        Else
            ' The filter text is appended right after the table name, so GetSentenciaWHERE must
            ' return a full WHERE clause or an empty string.
            command.CommandText = "SELECT * FROM RegMeritos " & filtro.GetSentenciaWHERE()
        End If

        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)

        For Each row In dataTable.Rows
            Dim regMerito As New CRegMerito
            Me.RowToObjeto(row, regMerito)
            ' Each object is keyed by its oid; a VB Collection throws when Add receives a key
            ' already present.
            colRegMerito.Add(regMerito, regMerito.oid)
        Next
        Return colRegMerito
    End Function

End Class
