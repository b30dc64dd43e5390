Imports System.Data.OleDb
Imports System.Text

Public Class MedidaBroker
    Inherits Broker

    ''' <summary>
    ''' Fills a Medida from the single Medidas row whose idMedida equals its oid. Zero or several
    ''' matches throw instead of mapping.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim c As Medida = obj
        Dim command As New OleDbCommand()
        Dim sql As New StringBuilder()
        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        sql.Append("SELECT * FROM Medidas WHERE idMedida = @idMedida ")

        command.CommandText = sql.ToString()
        command.Parameters.Add("@idMedida", c.oid)

        Dim dataTable As New DataTable()
        Dim dataAdapter As New OleDb.OleDbDataAdapter(command)
        dataAdapter.Fill(dataTable)

        If dataTable.Rows.Count = 1 Then
            RowToObjeto(dataTable.Rows(0), c)
        Else : Throw New Exception("La Imagen no se encuentra")
        End If

    End Sub


    ''' <summary>
    ''' Returns False for any object, without looking at the Medidas table.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Return False
    End Function


    ''' <summary>
    ''' Removes the measurement keyed by oid. True means at least one row was deleted, and False
    ''' means the key matched nothing.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim Medida As Medida = obj
        Dim comando As New OleDbCommand()
        comando.Connection = ManagerBD.GetInstance().GetCONEXION()

        comando.CommandText = "DELETE FROM Medidas WHERE idMedida = @idMedida "
        comando.Parameters.Add("@idMedida", Medida.oid)

        If comando.ExecuteNonQuery() = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Rewrites every column of the measurement row identified by the object's oid.
    ''' </summary>
    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim Medida As Medida = obj
        Dim comando As New OleDbCommand()
        Dim sql As New StringBuilder()
        comando.Connection = ManagerBD.GetInstance().GetCONEXION()

        sql.Append("UPDATE Medidas ")
        sql.Append("SET   oidC = @oidC, Fecha = @Fecha, ")
        sql.Append("       Altura= @Altura, Torax = @Torax, Caña = @Caña, ")
        sql.Append("      SeparacionManos = @SeparacionManos, Peso=@Peso ")
        sql.Append("WHERE idMedida = @idMedida ")


        comando.CommandText = sql.ToString()
        Try
            With Medida
                ' The object's oidCaballo is written to the oidC column. Parameter order must
                ' track the SET list, because OleDb matches placeholders by position, so @idMedida
                ' stays last for the WHERE clause.
                comando.Parameters.Add("@oidC", .oidCaballo)
                ' A Fecha equal to Nothing becomes DBNull, which stores NULL in the table.
                If .Fecha = Nothing Then
                    comando.Parameters.Add("@Fecha", DBNull.Value)
                Else : comando.Parameters.Add("@Fecha", .Fecha)
                End If

                comando.Parameters.Add("@Altura", .Altura)
                comando.Parameters.Add("@Torax", .Torax)
                comando.Parameters.Add("@Caña", .Caña)
                comando.Parameters.Add("@SeparacionManos", .SeparacionManos)
                comando.Parameters.Add("@Peso", .Peso)

                comando.Parameters.Add("@idMedida", .oid)

            End With
            comando.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors come back wrapped with a "modificar" prefix, and the inner exception is
            ' preserved.
            Throw New Exception("Problemas al modificar Medida: " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts a measurement without supplying idMedida, so the key comes from the table itself.
    ''' The object's oid is not assigned by this method.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim Medida As Medida = obj
        Dim comando As New OleDbCommand()
        Dim sql As New StringBuilder()
        comando.Connection = ManagerBD.GetInstance().GetCONEXION()

        sql.Append("INSERT INTO Medidas ")
        sql.Append("          (oidC , Fecha, Altura, Torax , Caña , SeparacionManos, Peso) ")
        sql.Append("VALUES    (@oidC, @Fecha, @Altura, @Torax, @Caña, @SeparacionManos, @Peso)")

        comando.CommandText = sql.ToString()

        Try
            With Medida
                comando.Parameters.Add("@oidC", .oidCaballo)
                If .Fecha = Nothing Then
                    comando.Parameters.Add("@Fecha", DBNull.Value)
                Else : comando.Parameters.Add("@Fecha", .Fecha)
                End If

                comando.Parameters.Add("@Altura", .Altura)
                comando.Parameters.Add("@Torax", .Torax)
                comando.Parameters.Add("@Caña", .Caña)
                comando.Parameters.Add("@SeparacionManos", .SeparacionManos)
                comando.Parameters.Add("@Peso", .Peso)
            End With

            comando.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception("Problemas al guardar Medida: " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies a row onto a Medida. idMedida goes to oidMedida and oidC goes to oidCaballo. A NULL
    ''' Fecha is turned back into Nothing, mirroring how insert and update store it.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pMedida As Medida)

        With pMedida
            .oidMedida = pRow.Item("idMedida")
            .oidCaballo = pRow.Item("oidC")

            If pRow.Item("Fecha") Is DBNull.Value Then
                .Fecha = Nothing
            Else : .Fecha = pRow.Item("Fecha")
            End If

            .Altura = pRow.Item("Altura")
            .Torax = pRow.Item("Torax")
            .Caña = pRow.Item("Caña")
            .Peso = pRow.Item("Peso")
            .SeparacionManos = pRow.Item("SeparacionManos")

        End With

    End Sub

    ''' <summary>
    ''' Builds a Collection of Medida objects keyed by oid. Newest dates come first when no filter
    ''' is given.
    ''' </summary>
    Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim Medida As Medida
        Dim lista As New Collection()

        Dim command As New OleDbCommand()
        Dim dataAdapter As New OleDbDataAdapter()
        Dim dataRow As DataRow

        Dim dataTable As New DataTable()

        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        If filtro Is Nothing Then
            command.CommandText = "SELECT * FROM Medidas ORDER BY Fecha DESC"
        Else
            ' The filter supplies the WHERE text and receives "Fecha DESC" as the ordering. Its
            ' text is pasted into the SQL rather than parameterized.
            command.CommandText = "SELECT * FROM Medidas " & filtro.GetSentenciaWHERE("Fecha DESC")
        End If


        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)

        For Each dataRow In dataTable.Rows
            Medida = New Medida()
            RowToObjeto(dataRow, Medida)
            ' A duplicate oid key makes Collection.Add throw and aborts the listing.
            lista.Add(Medida, Medida.oid)
        Next

        Return lista

    End Function


    ''' <summary>
    ''' Finds the newest measurement for one horse. The rows are sorted by Fecha descending, and
    ''' only the first one is mapped.
    ''' </summary>
    Function GetUltimaMedida(ByVal oidCaballo As String) As Medida
        Dim pMedida As Medida

        Dim command As New OleDbCommand()
        Dim dataAdapter As New OleDbDataAdapter()
        Dim dataTable As New DataTable()

        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        command.CommandText = "SELECT * FROM Medidas WHERE oidC = @oidC ORDER BY Fecha DESC"
        ' A parameter whose value is Nothing is not sent as NULL, so a null argument becomes an
        ' empty string. That string matches only rows with an empty oidC.
        If oidCaballo Is Nothing Then
            oidCaballo = ""
        End If
        command.Parameters.Add("@oidC", oidCaballo)

        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)

        ' If two rows share the newest Fecha, whichever the database returns first wins. With no
        ' rows at all, the result is Nothing.
        If dataTable.Rows.Count > 0 Then
            Dim dataRow As DataRow
            dataRow = dataTable.Rows(0)

            pMedida = New Medida()
            RowToObjeto(dataRow, pMedida)
            Return pMedida
        Else : Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Returns the raw matching rows as one table in a new DataSet, without mapping or ordering.
    ''' </summary>
    Function GetMedidas(ByVal filtro As MGFiltro) As DataSet
        Dim command As New OleDbCommand()
        Dim dataAdapter As New OleDbDataAdapter()
        Dim dataTable As New DataTable()
        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        If filtro Is Nothing Then
            command.CommandText = "SELECT * FROM Medidas"
        Else
            command.CommandText = "SELECT * FROM Medidas " & filtro.GetSentenciaWHERE()
        End If

        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)

        Dim dataSet As New DataSet()
        dataSet.Tables.Add(dataTable)

        Return dataSet

    End Function

End Class
