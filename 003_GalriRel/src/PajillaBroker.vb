Imports System.Data.OleDb
Imports System.Text

Public Class PajillaBroker
    Inherits Broker


    ''' <summary>
    ''' Looks up the straw by idPajilla rather than by oid, and requires exactly one matching row.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim Pajilla As Pajilla = obj
        Dim command As New OleDbCommand()
        Dim sql As New StringBuilder()
        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        sql.Append("SELECT * FROM Pajillas WHERE idPajilla = @idPajilla ")

        command.CommandText = sql.ToString()
        command.Parameters.Add("@idPajilla", Pajilla.idPajilla)

        Dim dataTable As New DataTable()
        Dim dataAdapter As New OleDb.OleDbDataAdapter(command)
        dataAdapter.Fill(dataTable)

        If dataTable.Rows.Count = 1 Then
            RowToObjeto(dataTable.Rows(0), Pajilla)
        Else : Throw New Exception("No se encuentra la Pajilla")
        End If

    End Sub

    ''' <summary>
    ''' Always answers False, without a query.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Deletes by idPajilla. The return value is True only when the statement removed at least one
    ''' row.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim Pajilla As Pajilla = obj
        Dim command As New OleDbCommand()
        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        command.CommandText = "DELETE FROM Pajillas WHERE idPajilla = @idPajilla "
        command.Parameters.Add("@idPajilla", Pajilla.idPajilla)

        If command.ExecuteNonQuery() = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Inserts a straw without an idPajilla column, so the table provides the key, and the object's
    ''' idPajilla is left unchanged. Parameters follow the column order because OleDb binds by
    ''' position.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim Pajilla As Pajilla = obj
        Dim command As New OleDbCommand()
        Dim sql As New StringBuilder()
        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        sql.Append("INSERT INTO Pajillas ")
        sql.Append("          ( idColecta, Numero, Precio, Destinatario, FechaEnvio, Estado, Observaciones ) ")
        sql.Append("VALUES    ( @idColecta, @Numero, @Precio, @Destinatario, @FechaEnvio, @Estado, @Observaciones )")

        command.CommandText = sql.ToString()

        Try
            command.Parameters.Add("@idColecta", Pajilla.idColecta)
            command.Parameters.Add("@Numero", Pajilla.Numero)
            command.Parameters.Add("@Precio", Pajilla.Precio)
            command.Parameters.Add("@Destinatario", Pajilla.Destinatario)
            ' An unset FechaEnvio is stored as NULL through DBNull.
            If Pajilla.FechaEnvio = Nothing Then
                command.Parameters.Add("@FechaEnvio", DBNull.Value)
            Else : command.Parameters.Add("@FechaEnvio", Pajilla.FechaEnvio)

            End If

            ' Estado is written as its integer value via CInt. RowToObjeto assigns that integer
            ' back to Estado when reading.
            command.Parameters.Add("@Estado", CInt(Pajilla.Estado))
            command.Parameters.Add("@Observaciones", Pajilla.Observaciones)


            command.ExecuteNonQuery()

        Catch ex As Exception
            ' Errors are rethrown with a "guardar" prefix, and the original exception is kept as
            ' InnerException.
            Throw New Exception("Problemas al guardar la Pajilla: " & ex.Message, ex)
        End Try
    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim Pajilla As Pajilla = obj
        Dim command As New OleDbCommand()
        Dim sql As New StringBuilder()
        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        ' Square brackets quote each table and column name in the SQL text.
        sql.Append("UPDATE [Pajillas] ")
        sql.Append("SET    [idColecta] = @idColecta, [Numero] = @Numero , [Precio] = @Precio,  ")
        sql.Append("       [Destinatario] = @Destinatario, [FechaEnvio] = @FechaEnvio, ")
        sql.Append("       [Estado] = @Estado, [Observaciones] = @Observaciones ")
        sql.Append("WHERE [idPajilla] = @idPajilla ")

        command.CommandText = sql.ToString()
        command.CommandType = CommandType.Text
        Try
            With Pajilla
                ' Added in SET order, with @idPajilla last for the WHERE clause, since
                ' placeholders are matched by position.
                command.Parameters.Add("@idColecta", .idColecta)
                command.Parameters.Add("@Numero", .Numero)
                command.Parameters.Add("@Precio", .Precio)
                command.Parameters.Add("@Destinatario", .Destinatario)
                If .FechaEnvio = Nothing Then
                    command.Parameters.Add("@FechaEnvio", DBNull.Value)
                Else : command.Parameters.Add("@FechaEnvio", .FechaEnvio)

                End If

                command.Parameters.Add("@Estado", CInt(.Estado))
                command.Parameters.Add("@Observaciones", .Observaciones)
                command.Parameters.Add("@idPajilla", .idPajilla)
            End With
            command.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar Pajilla: " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies a row onto a Pajilla. Only FechaEnvio is checked for DBNull and mapped to Nothing;
    ''' the other columns are assigned as read.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pPajilla As Pajilla)

        With pPajilla
            .idColecta = pRow.Item("idColecta")

            .idPajilla() = pRow.Item("idPajilla")
            .Numero = pRow.Item("Numero")
            .Destinatario = pRow.Item("Destinatario")

            .Observaciones = pRow.Item("Observaciones")
            .Precio = pRow.Item("Precio")

            .Estado = pRow.Item("Estado")
            If pRow.Item("FechaEnvio") Is DBNull.Value Then
                .FechaEnvio = Nothing
            Else : .FechaEnvio = pRow.Item("FechaEnvio")
            End If
        End With

    End Sub

    ''' <summary>
    ''' Returns straws as Pajilla objects in a Collection keyed by idPajilla. Rows come in no
    ''' specified order, because neither query has an ORDER BY.
    ''' </summary>
    Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim pajilla As Pajilla
        Dim lista As New Collection()

        Dim command As New OleDbCommand()
        Dim dataAdapter As New OleDbDataAdapter()
        Dim dataRow As DataRow

        Dim dataTable As New DataTable()

        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        If filtro Is Nothing Then
            command.CommandText = "SELECT * FROM Pajillas"
        Else
            ' Here GetSentenciaWHERE gets no ordering argument, and its text is concatenated into
            ' the query.
            command.CommandText = "SELECT * FROM Pajillas " & filtro.GetSentenciaWHERE()
        End If


        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)

        For Each dataRow In dataTable.Rows
            pajilla = New Pajilla()
            RowToObjeto(dataRow, pajilla)
            ' A repeated idPajilla key makes Collection.Add throw, which stops the read.
            lista.Add(pajilla, pajilla.idPajilla)
        Next

        Return lista

    End Function


End Class
