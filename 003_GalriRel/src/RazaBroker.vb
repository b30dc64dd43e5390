''' <summary>
''' Maps Raza objects to rows of the Razas table through OleDb commands on the single connection
''' returned by ManagerBD. It overrides the base Broker's hooks for loading by id, checking for
''' duplicate names, deleting, inserting and updating. Each method builds its own command, and every
''' row-to-object copy goes through RowToObjeto, so a column change there affects TablaAObjeto and
''' Leer alike. Leer returns a keyed Collection of Raza objects. LeerRazasCombo returns a DataTable
''' of id and name shaped for a combo box, with a blank first row and an optional separator.
''' </summary>
Public Class RazaBroker
    Inherits GalriRel.Broker

    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim Raza As Raza = obj

        Dim command As New OleDb.OleDbCommand()
        Dim sql As New System.Text.StringBuilder
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        sql.Append("SELECT * FROM Razas WHERE idRaza = @idRaza ")

        command.CommandText = sql.ToString
        command.Parameters.Add("@idRaza", Raza.oidRaza)

        Dim dataTable As New DataTable

        Dim dataAdapter As New OleDb.OleDbDataAdapter(command)
        ' The adapter's Fill opens the shared connection itself if it is closed, unlike the
        ' ExecuteScalar and ExecuteNonQuery calls elsewhere, which need it already open.
        dataAdapter.Fill(dataTable)

        ' The id must match exactly one row, so both a missing id and a duplicated id raise "No se
        ' encuentra la raza".
        If dataTable.Rows.Count = 1 Then
            Me.RowToObjeto(dataTable.Rows(0), Raza)
        Else
            Throw New Exception("No se encuentra la raza")
        End If
    End Sub

    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim Raza As Raza = obj
        Dim Existe As Boolean = False

        Dim command As New OleDb.OleDbCommand()
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        command.Parameters.Add("@Nombre", Raza.Nombre)
        command.Parameters.Add("@idRaza", Raza.oidRaza)
        ' With oid "Indefinido" any row with the same name counts; otherwise the row whose idRaza
        ' equals oidRaza is excluded, so an edited record is not reported as its own duplicate.
        ' Example: renaming to a name held by one other row gives a count of 1 and returns True.
        If Raza.oid = "Indefinido" Then
            command.CommandText = "SELECT COUNT(*) FROM Razas WHERE Nombre = @Nombre"
        Else
            command.CommandText = "SELECT COUNT(*) FROM Razas WHERE Nombre = @Nombre and idRaza <> @idRaza "
        End If

        Dim Cant As Integer
        ' ExecuteScalar needs the shared connection already open; its Object result is converted
        ' implicitly to Integer.
        Cant = command.ExecuteScalar
        If Cant >= 1 Then Existe = True
        Return Existe
    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim Raza As Raza = obj

        Dim command As New OleDb.OleDbCommand()
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        command.CommandText = "DELETE FROM Razas WHERE idRaza = @idRaza "
        command.Parameters.Add("@idRaza", Raza.oidRaza)

        ' True when at least one row was deleted; an id with no row returns False instead of
        ' throwing.
        If command.ExecuteNonQuery = 0 Then Return False Else Return True
    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim Raza As Raza = obj

        Dim command As New OleDb.OleDbCommand()
        Dim sql As New System.Text.StringBuilder
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        sql.Append("INSERT INTO Razas ")
        sql.Append("          ( Nombre , MostrarArriba ) ")
        ' idRaza is not in the column list, so the new row's key comes from the database and
        ' Raza.oidRaza is not set by this insert.
        sql.Append("VALUES    ( @Nombre, @MostrarArriba )")

        command.CommandText = sql.ToString


        Try
            With Raza
                command.Parameters.Add("@Nombre", .Nombre)
                command.Parameters.Add("@MostrarArriba", .MostrarArriba)
            End With

            command.ExecuteNonQuery()
        Catch ex As Exception
            ' The original exception is kept as InnerException and its message is appended to the
            ' new text.
            Throw New Exception("Problemas al guardar Raza: " & ex.Message, ex)
        End Try
    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim Raza As Raza = obj

        Dim command As New OleDb.OleDbCommand()
        Dim sql As New System.Text.StringBuilder
        command.Connection = ManagerBD.GetInstance().GetCONEXION

        sql.Append("UPDATE [Razas] ")
        sql.Append("SET    [Nombre] = @Nombre, [MostrarArriba] = @MostrarArriba ")
        sql.Append("WHERE [idRaza] = @idRaza ")
        command.CommandText = sql.ToString
        command.CommandType = CommandType.Text

        Try
            With Raza
                ' OleDb binds parameters by position, so they are added in the order the
                ' placeholders appear in the SQL, with @idRaza last for the WHERE clause.
                command.Parameters.Add("@Nombre", .Nombre)
                command.Parameters.Add("@MostrarArriba", .MostrarArriba)
                command.Parameters.Add("@idRaza", .oidRaza)
            End With

            command.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar Raza: " & ex.Message, ex)
        End Try
    End Sub

    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pRaza As Raza)
        With pRaza
            .oidRaza = pRow.Item("idRaza")
            .Nombre = pRow.Item("Nombre")
            .MostrarArriba = pRow.Item("MostrarArriba")
        End With
    End Sub

    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim colRazas As New Collection
        Dim command As New OleDb.OleDbCommand
        Dim dataAdapter As New OleDb.OleDbDataAdapter

        Dim row As DataRow
        Dim dataTable As New DataTable
        command.Connection = ManagerBD.GetInstance().GetCONEXION
        If filtro Is Nothing Then
            command.CommandText = "SELECT * FROM Razas"
        Else
            ' GetSentenciaWHERE is appended right after the table name, so it must yield a
            ' complete WHERE clause or nothing.
            command.CommandText = "SELECT * FROM Razas " & filtro.GetSentenciaWHERE()
        End If

        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)
        For Each row In dataTable.Rows
            Dim Raza As New Raza
            Me.RowToObjeto(row, Raza)

            ' Keyed by oidRaza, so the result can be looked up by id, and a repeated key would
            ' make Collection.Add throw.
            colRazas.Add(Raza, Raza.oidRaza)
        Next
        Return colRazas
    End Function

    Public Function LeerRazasCombo() As DataTable


        Dim command As New OleDb.OleDbCommand

        Dim dataAdapter As New OleDb.OleDbDataAdapter

        Dim dataTable As New DataTable

        command.Connection = ManagerBD.GetInstance().GetCONEXION
        ' Rows are grouped by MostrarArriba before the alphabetical sort; the separator logic
        ' below places its row after the first Cant rows of this order.
        command.CommandText = "SELECT idRaza, Nombre FROM Razas ORDER BY MostrarArriba ASC, Nombre ASC"
        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)

        ' Verifico si se muestra algo de arriba...
        command.Parameters.Add("@MostrarArriba", True)
        ' The same command is reused after Fill; the parameter is added only now because the first
        ' query had no placeholders.
        command.CommandText = "SELECT COUNT(*) FROM Razas WHERE MostrarArriba = @MostrarArriba"
        Dim Cant As Integer = command.ExecuteScalar
        ' A separator is added only when some but not all rows are highlighted. Example: 3 of 10
        ' razas highlighted gives Cant = 3, so the separator goes at index 3, right after the
        ' first three rows. With 0 or all 10 highlighted, nothing is inserted.
        If Cant > 0 And dataTable.Rows.Count <> Cant Then
            ' Agrego una linea separadora de razas destacadas...
            Dim rowRazaSep As DataRow = dataTable.NewRow
            ' The separator carries id 0 and the blank row id -1; both exist only in the returned
            ' table, never in Razas.
            rowRazaSep.Item("idRaza") = 0
            rowRazaSep.Item("Nombre") = "----------------------"
            dataTable.Rows.InsertAt(rowRazaSep, Cant)
        End If

        ' Se agrega una linea en blanco al principio...
        Dim dRowNuevaRaza As DataRow
        dRowNuevaRaza = dataTable.NewRow
        dRowNuevaRaza.Item("idRaza") = -1
        dRowNuevaRaza.Item("Nombre") = ""

        ' Inserted last so it lands at index 0 and pushes the separator one place down, e.g. from
        ' index 3 to 4.
        dataTable.Rows.InsertAt(dRowNuevaRaza, 0)

        Return dataTable

    End Function


End Class
