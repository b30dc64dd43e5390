''' <summary>
''' Maps Rubro objects to the Rubros table through OleDb commands on the shared ManagerBD
''' connection. It overrides the base Broker's load, duplicate-name, delete, insert and update
''' hooks, and RowToObjeto is the single row-to-object copy used by TablaAObjeto and Leer. Beyond
''' single records it offers two read-only queries: LeerRubrosCombo lists id and name of active
''' rubros, and GetTotalesPorRubros joins asientos to rubros and sums monto per rubro. Every
''' filtered query appends the text of an MGFiltro's WHERE clause, so the filter's output shapes the
''' SQL directly.
''' </summary>
Public Class RubroBroker
    Inherits GalriRel.Broker

    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim Rubro As Rubro = obj

        Dim command As New OleDb.OleDbCommand()
        Dim sql As New System.Text.StringBuilder
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        sql.Append("SELECT * FROM Rubros WHERE idRubro = @oidRubro ")

        command.CommandText = sql.ToString
        command.Parameters.Add("@oidRubro", Rubro.oid)

        Dim dataTable As New DataTable

        Dim dataAdapter As New OleDb.OleDbDataAdapter(command)
        dataAdapter.Fill(dataTable)

        ' Loading demands exactly one row for the id; zero or several rows throw.
        If dataTable.Rows.Count = 1 Then
            Me.RowToObjeto(dataTable.Rows(0), Rubro)
        Else
            Throw New Exception("No se encuentra el Rubro")
        End If
    End Sub


    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim Rubro As Rubro = obj
        Dim Existe As Boolean = False

        Dim command As New OleDb.OleDbCommand()
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        command.Parameters.Add("@Nombre", Rubro.Nombre)
        command.Parameters.Add("@idRubro", Rubro.oid)
        ' A Rubro whose oid is "Indefinido" is checked against every row by name; otherwise its
        ' own row is left out, so saving an unchanged name does not count as a duplicate. Example:
        ' two other rows with the same name give a count of 2, and any count from 1 up returns
        ' True.
        If Rubro.oid = "Indefinido" Then
            command.CommandText = "SELECT COUNT(*) FROM Rubros WHERE Nombre = @Nombre"
        Else
            command.CommandText = "SELECT COUNT(*) FROM Rubros WHERE Nombre = @Nombre and idRubro <> @idRubro "
        End If

        Dim Cant As Integer
        ' ExecuteScalar requires the shared connection to be open already, whereas Fill elsewhere
        ' opens and closes it on its own.
        Cant = command.ExecuteScalar
        If Cant >= 1 Then Existe = True
        Return Existe
    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim Rubro As Rubro = obj

        Dim command As New OleDb.OleDbCommand()
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        command.CommandText = "DELETE FROM Rubros WHERE idRubro = @idRubro "
        command.Parameters.Add("@idRubro", Rubro.oid)

        ' False only when no row matched the id.
        If command.ExecuteNonQuery = 0 Then Return False Else Return True
    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim Rubro As Rubro = obj

        Dim command As New OleDb.OleDbCommand()
        Dim sql As New System.Text.StringBuilder
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        sql.Append("INSERT INTO Rubros ")
        ' idRubro is left to the database, so the Rubro's oid is not updated by this insert.
        sql.Append("          ( Nombre , Descripcion , Entrada, Activo ) ")
        sql.Append("VALUES    ( @Nombre, @Descripcion, @Entrada, @Activo )")
        command.CommandText = sql.ToString


        Try
            With Rubro
                command.Parameters.Add("@Nombre", .Nombre)
                command.Parameters.Add("@Descripcion", .Descripcion)
                command.Parameters.Add("@Entrada", .esEntrada)
                command.Parameters.Add("@Activo", .estaActivo)
            End With

            command.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al guardar Rubro: " & ex.Message, ex)
        End Try
    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim Rubro As Rubro = obj

        Dim command As New OleDb.OleDbCommand()
        Dim sql As New System.Text.StringBuilder
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        sql.Append("UPDATE [Rubros] ")
        sql.Append("SET    [Nombre] = @Nombre, [Descripcion] = @Descripcion, ")
        sql.Append("       [Entrada] = @Entrada, [Activo] = @Activo ")
        sql.Append("WHERE [idRubro] = @idRubro ")
        command.CommandText = sql.ToString
        command.CommandType = CommandType.Text

        Try
            With Rubro
                command.Parameters.Add("@Nombre", .Nombre)
                command.Parameters.Add("@Descripcion", .Descripcion)
                command.Parameters.Add("@Entrada", .esEntrada)
                command.Parameters.Add("@Activo", .estaActivo)
                ' OleDb binds by position, so @idRubro must stay last to match the WHERE
                ' placeholder that follows the four SET placeholders.
                command.Parameters.Add("@idRubro", .oid)
            End With

            command.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar Rubro: " & ex.Message, ex)
        End Try
    End Sub

    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pRubro As Rubro)
        With pRubro
            .oid = pRow.Item("idRubro")
            .Nombre = pRow.Item("Nombre")

            ' Only Descripcion is checked for NULL, turning it into an empty string; the other
            ' columns are copied with no DBNull check.
            If pRow.Item("Descripcion") Is System.DBNull.Value Then
                .Descripcion = ""
            Else
                .Descripcion = pRow.Item("Descripcion")
            End If
            .esEntrada = pRow.Item("Entrada")
            .estaActivo = pRow.Item("Activo")
        End With
    End Sub

    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim colRubros As New Collection
        Dim command As New OleDb.OleDbCommand
        Dim dataAdapter As New OleDb.OleDbDataAdapter

        Dim row As DataRow
        Dim dataTable As New DataTable
        command.Connection = ManagerBD.GetInstance().GetCONEXION
        If filtro Is Nothing Then
            command.CommandText = "SELECT * FROM Rubros"
        Else
            command.CommandText = "SELECT * FROM Rubros " & filtro.GetSentenciaWHERE()
        End If

        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)
        For Each row In dataTable.Rows
            Dim Rubro As New Rubro
            Me.RowToObjeto(row, Rubro)

            ' The key is the rubro's oid; a duplicate key would make Collection.Add throw.
            colRubros.Add(Rubro, Rubro.oid)
        Next
        Return colRubros
    End Function

    Public Function LeerRubrosCombo(ByVal filtro As MGFiltro) As DataTable

        Dim command As New OleDb.OleDbCommand

        Dim dataAdapter As New OleDb.OleDbDataAdapter

        Dim dataTable As New DataTable

        command.Connection = ManagerBD.GetInstance().GetCONEXION
        If filtro Is Nothing Then
            command.CommandText = "SELECT idRubro, Nombre FROM Rubros WHERE Activo = true"
        Else
            ' " AND Activo = true" is attached directly after the filter text, so the filter must
            ' produce a non-empty WHERE clause. Without a filter the list is still limited to
            ' active rubros.
            command.CommandText = "SELECT idRubro, Nombre FROM Rubros " & filtro.GetSentenciaWHERE & " AND Activo = true"
        End If

        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)

        ' Unlike the raza combo, no blank or separator row is added; the table holds only the
        ' idRubro and Nombre columns.
        Return dataTable

    End Function

    Public Function GetTotalesPorRubros(ByVal filtro As MGFiltro) As DataTable


        Dim command As New OleDb.OleDbCommand

        Dim dataAdapter As New OleDb.OleDbDataAdapter

        Dim dataTable As New DataTable

        ' Any error is passed on to the caller.
        Try
            command.Connection = ManagerBD.GetInstance().GetCONEXION
            If filtro Is Nothing Then
                ' The join condition sits in the WHERE clause, so rubros with no asientos do not
                ' appear at all. Grouping by both a.idRubro and r.Nombre keeps two rubros with the
                ' same name as separate rows, with columns Nombre and MontoDelRubro.
                command.CommandText = "SELECT r.Nombre, sum(monto) as MontoDelRubro FROM asientos AS a, rubros AS r WHERE(a.idRubro = r.idRubro) GROUP BY a.idRubro, r.Nombre"
            Else
                ' The join condition is joined to the filter's WHERE text with AND, so here too
                ' the filter must return a non-empty WHERE clause.
                command.CommandText = "SELECT r.Nombre, sum(monto) as MontoDelRubro FROM asientos AS a, rubros AS r " & filtro.GetSentenciaWHERE() & " AND (a.idRubro = r.idRubro)  GROUP BY a.idRubro, r.Nombre"
            End If

            dataAdapter.SelectCommand = command
            dataAdapter.Fill(dataTable)
        Catch exc As Exception
            ' The wrapped exception keeps the original as InnerException and prefixes its message.
            Throw New Exception("Problemas al obtener totales por Rubro: " & exc.Message, exc)
        End Try
        Return dataTable
    End Function


End Class
