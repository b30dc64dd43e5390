' Maps accounting entries (Asiento) to the Asientos table and runs summary queries over them, all
' through OleDb on the connection from ManagerBD. The Broker overrides load, delete, insert and
' update one entry. Leer turns filtered rows into objects through RowToObjeto, while the
' GetTotales family and GetPrimeraFecha return sums, per-horse totals, detail tables and the
' earliest date. Every query that takes an MGFiltro appends its GetSentenciaWHERE text verbatim,
' so the filter's column names must match the table names or aliases each query uses. An empty
' horse id on the object corresponds to NULL in oidCaballo in both directions.
Imports System.Text
Imports System.Data.OleDb

Public Class AsientoBroker

	Inherits Broker

#Region "TablaAObjeto()"

    ''' <summary>
    ''' Loads the entry whose idAsiento equals the object's oid into that same object. It requires
    ''' exactly one matching row and raises an exception otherwise.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)

        Dim objAsiento As Asiento = obj
        Dim adapter As OleDbDataAdapter
        Dim cmd As New OleDbCommand
        Dim sql As New StringBuilder()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("SELECT * FROM Asientos " & _
                   "WHERE idAsiento = @idAsiento ")
        cmd.CommandText = sql.ToString()

        cmd.Parameters.Add("@idAsiento", objAsiento.oid)

        Dim dataTable As New DataTable
        adapter = New OleDbDataAdapter(cmd)
        adapter.Fill(dataTable)

        If dataTable.Rows.Count = 1 Then
            Me.RowToObjeto(dataTable.Rows(0), objAsiento)
        Else
            Throw New Exception("El asiento no se encuentra")
        End If

    End Sub
	
#End Region

#Region "ExisteEnBD()"

    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean

        Return Nothing

    End Function

#End Region

#Region "DeleteObjetoDeTabla()"

    ''' <summary>
    ''' Reports whether a row was removed. A missing id yields False rather than an exception.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean

        Dim objAsiento As Asiento = obj
        Dim cmd As New OleDbCommand

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        cmd.CommandText = "DELETE FROM Asientos " & _
                    "WHERE idAsiento = @idAsiento "
        cmd.Parameters.Add("@idAsiento", objAsiento.oid)

        ' ExecuteNonQuery, like ExecuteScalar further down, needs the connection handed back by
        ' GetCONEXION to be open already.
        If cmd.ExecuteNonQuery() = 0 Then
            'no se borro nada
            Return False
        Else
            'se borro el asiento
            Return True
        End If

    End Function

#End Region

#Region "InsertObjetoEnTabla()"

    ''' <summary>
    ''' No idAsiento value is sent, so this insert neither assigns nor reads back the object's key.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)

        Dim objAsiento As Asiento = obj
        Dim sql As New StringBuilder
        Dim cmd As New OleDbCommand

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO Asientos ")
        sql.Append("          ( oidCaballo, idRubro , Fecha,  Descripcion , Monto, Compartido ) ")
        sql.Append("VALUES    ( @oidCaballo, @idRubro, @Fecha, @Descripcion, @Monto, @Compartido )")
        cmd.CommandText = sql.ToString()

        Try
            With objAsiento

                ' A blank or whitespace-only horse id is stored as NULL so the entry is tied to no
                ' horse. oidC must not be Nothing, since Trim on it would throw.
                If .oidC.Trim = "" Then
                    cmd.Parameters.Add("@oidCaballo", DBNull.Value)
                Else
                    cmd.Parameters.Add("@oidCaballo", .oidC)
                End If

                ' Only the rubro's oid is stored, so RubroAsiento must be set before saving or
                ' this line throws.
                cmd.Parameters.Add("@idRubro", .RubroAsiento.oid)

                If .Fecha = Nothing Then
                    cmd.Parameters.Add("@Fecha", DBNull.Value)
                Else
                    ' .Date drops the time of day, so an entry dated 14:30 on some day is stored
                    ' as midnight of that day. The default Date is stored as NULL instead.
                    cmd.Parameters.Add("@Fecha", .Fecha.Date)
                End If

                cmd.Parameters.Add("@Descripcion", .Descripcion)
                cmd.Parameters.Add("@Monto", .Monto)
                ' Parameters follow the column order of the INSERT text because OleDb binds them
                ' by position.
                cmd.Parameters.Add("@Compartido", .IdCompartido)

            End With

            cmd.ExecuteNonQuery()

        Catch e As Exception
            Throw New Exception("Problemas al guardar Asiento: " & e.Message, e)
        End Try

    End Sub

#End Region

#Region "UpdateObjetoEnTabla()"
    ''' <summary>
    ''' Uses the same column mapping as the insert, plus idAsiento, which is added last to match its
    ''' place in the WHERE clause. An id that matches no row updates nothing, without error.
    ''' </summary>
    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)

        Dim objAsiento As Asiento = obj
        Dim cmd As New OleDbCommand
        Dim sql As New StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("UPDATE [Asientos] ")
        sql.Append("SET    [oidCaballo] = @oidCaballo, [idRubro] = @idRubro, ")
        sql.Append("       [Fecha] = @Fecha, [Descripcion] = @Descripcion, [Monto] = @Monto, [Compartido] = @Compartido ")
        sql.Append("WHERE [idAsiento] = @idAsiento ")
        cmd.CommandText = sql.ToString
        cmd.CommandType = Data.CommandType.Text

        Try
            With objAsiento

                ' As in the insert, a blank or whitespace-only horse id is written as NULL.
                If .oidC.Trim = "" Then
                    cmd.Parameters.Add("@oidCaballo", DBNull.Value)
                Else
                    cmd.Parameters.Add("@oidCaballo", .oidC)
                End If
                cmd.Parameters.Add("@idRubro", .RubroAsiento.oid)

                If .Fecha = Nothing Then
                    cmd.Parameters.Add("@Fecha", DBNull.Value)
                Else
                    cmd.Parameters.Add("@Fecha", .Fecha.Date)
                End If

                cmd.Parameters.Add("@Descripcion", .Descripcion)
                cmd.Parameters.Add("@Monto", .Monto)
                cmd.Parameters.Add("@Compartido", .IdCompartido)
                cmd.Parameters.Add("@idAsiento", .oid)

            End With

            cmd.ExecuteNonQuery()
        Catch e As Exception
            Throw New Exception("Problemas al modificar Asiento: " & e.Message, e)
        End Try

    End Sub
#End Region

#Region "RowToObjeto()"

    ''' <summary>
    ''' Reads Descripcion, Fecha and Monto without NULL checks, so a NULL in any of them makes its
    ''' assignment throw. NULL Compartido and oidCaballo become empty strings, which matches how the
    ''' save methods write a blank horse id as NULL. The rubro is rebuilt from its id alone through
    ''' the Rubro constructor.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pAsiento As Asiento)

        With pAsiento

            .oidAsiento = pRow("idAsiento")
            .Descripcion = pRow("Descripcion")
            .Fecha = pRow("Fecha")
            .RubroAsiento = New Rubro(pRow("idRubro"))
            .Monto = pRow("Monto")

            If pRow("Compartido") Is DBNull.Value Then
                .IdCompartido = ""
            Else
                .IdCompartido = pRow("Compartido")
            End If

            If pRow("oidCaballo") Is DBNull.Value Then
                .oidC = ""
            Else
                .oidC = pRow("oidCaballo")
            End If

        End With

    End Sub

#End Region

#Region "Leer()"

    ''' <summary>
    ''' Builds one Asiento per selected row and stores it keyed by its oid. Collection keys must be
    ''' unique, so a duplicate key would make Add throw.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim resultado As New Collection
        Dim cmd As New OleDbCommand
        Dim adapter As New OleDbDataAdapter
        Dim dataTable As New DataTable

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        If filtro Is Nothing Then
            cmd.CommandText = "SELECT * FROM Asientos"
        Else
            cmd.CommandText = "SELECT * FROM Asientos " & filtro.GetSentenciaWHERE
        End If

        adapter.SelectCommand = cmd
        adapter.Fill(dataTable)

        For Each FilaDTO As DataRow In dataTable.Rows

            Dim asNuevo As New Asiento
            Me.RowToObjeto(FilaDTO, asNuevo)
            resultado.Add(asNuevo, asNuevo.oid)

        Next

        Return resultado

    End Function

#End Region

#Region "GetTotales()"

    ''' <summary>
    ''' Sums Monto per horse by joining entries to their rubro and horse. Both joins are inner, so
    ''' entries without a horse, or whose rubro has no match, drop out of the totals.
    ''' </summary>
    Public Function GetTotalesPorCaballo(ByVal filtro As MGFiltro) As DataTable

        Dim cmd As New OleDbCommand
        Dim adapter As New OleDbDataAdapter
        Dim dataTable As New DataTable

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION


        Dim strSqlEntreFechasPorCaballo As New StringBuilder

        If filtro Is Nothing Then
			strSqlEntreFechasPorCaballo.Append("SELECT a.oidCaballo, c.Nombre, sum(monto) as MontoCaballo ")
			strSqlEntreFechasPorCaballo.Append(" FROM Asientos AS a, rubros AS r, caballos as c ")
			strSqlEntreFechasPorCaballo.Append(" WHERE(a.idRubro = r.idRubro And a.oidCaballo = c.oidCaballo) ")
            strSqlEntreFechasPorCaballo.Append(" GROUP BY a.oidCaballo, c.Nombre")
        Else
            ' With a filter, the filter text is placed right after FROM and the join conditions
            ' are appended with AND. The filter must therefore produce a WHERE clause with at
            ' least one condition. It must also use the full table names, because this branch has
            ' no aliases.
            strSqlEntreFechasPorCaballo.Append("SELECT Asientos.oidCaballo, caballos.Nombre, sum(Asientos.Monto) as MontoCaballo ")
            strSqlEntreFechasPorCaballo.Append(" FROM Asientos, rubros, caballos ")
            strSqlEntreFechasPorCaballo.Append(filtro.GetSentenciaWHERE)
            strSqlEntreFechasPorCaballo.Append(" AND (Asientos.idRubro = rubros.idRubro And Asientos.oidCaballo = caballos.oidCaballo) ")
            strSqlEntreFechasPorCaballo.Append(" GROUP BY Asientos.oidCaballo, caballos.Nombre")
        End If

        cmd.CommandText = strSqlEntreFechasPorCaballo.ToString()
        adapter.SelectCommand = cmd
        adapter.Fill(dataTable)

        Return dataTable

    End Function

	''' <summary>
	''' Returns the sum of Monto over the entries the filter selects, or over all entries when there
	''' is no filter.
	''' </summary>
	Public Function GetTotales(ByVal filtro As MGFiltro) As Double

		Dim resultado As New Collection
		Dim cmd As New OleDbCommand
		Dim adapter As New OleDbDataAdapter


		cmd.Connection = ManagerBD.GetInstance.GetCONEXION

		Dim dataTable As New DataTable
		Dim sql As New StringBuilder
		If filtro Is Nothing Then
			sql.Append("SELECT SUM(Monto) as MontoTotal ")
			sql.Append(" FROM Asientos ")
		Else
			sql.Append("SELECT SUM(Monto) as MontoTotal ")
			sql.Append(" FROM Asientos ")
			sql.Append(filtro.GetSentenciaWHERE)
		End If
		cmd.CommandText = sql.ToString()

		Dim montoTotal As Double = 0

		Dim objetoValor As Object = cmd.ExecuteScalar()
		' SUM over no rows yields NULL, and assigning Nothing to a Double gives 0. An empty
		' selection therefore returns 0, the same as entries that add up to zero.
		If (objetoValor Is Nothing) Or (objetoValor Is DBNull.Value) Then
			montoTotal = Nothing
		Else
			montoTotal = Convert.ToDouble(objetoValor)
		End If

		Return (montoTotal)
    End Function


	''' <summary>
	''' Lists entries oldest first with their rubro and horse names. The horse join is a LEFT JOIN,
	''' so entries with no horse still appear with a NULL NombreCaballo. The inner join on Rubros
	''' drops entries whose idRubro matches no rubro.
	''' </summary>
	Public Function GetDetallesAsientos(ByVal filtro As MGFiltro) As DataTable

        Dim cmd As New OleDbCommand
        Dim adapter As New OleDbDataAdapter


        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

		Dim dataTable As New DataTable
		Dim sql As New StringBuilder
		sql.Append(" SELECT                                             ")
        sql.Append("        Asientos.Fecha          as Fecha,           ")
        sql.Append("        Caballos.Nombre         as NombreCaballo,   ")
		sql.Append("        Rubros.Nombre           as NombreRubro,     ")
		sql.Append("        Asientos.Descripcion    as Descripcion,     ")
        sql.Append("        Asientos.Monto          as Monto,           ")
		sql.Append("        Rubros.idRubro          as IdRubro         ")
		sql.Append(" FROM (Rubros INNER JOIN Asientos ON Rubros.idRubro = Asientos.idRubro) ")
		sql.Append(" LEFT  JOIN  Caballos ON Caballos.oidCaballo = Asientos.oidCaballo ")

		' The filter text sits between the joins and ORDER BY, so it must be a WHERE clause
		' written against the Asientos, Rubros or Caballos table names.
		If filtro IsNot Nothing Then
            sql.Append(filtro.GetSentenciaWHERE)
        End If

        sql.Append(" ORDER BY Asientos.Fecha ASC")
        cmd.CommandText = sql.ToString()

        adapter.SelectCommand = cmd
        adapter.Fill(dataTable)

        Return dataTable

	End Function


	''' <summary>
	''' Same listing without the horse join or the horse name column, so every entry with a matching
	''' rubro appears whatever its horse. Caballos is not in FROM, so a filter here can only refer
	''' to Rubros and Asientos columns.
	''' </summary>
	Public Function GetDetallesAsientosEstablecimiento(ByVal filtro As MGFiltro) As DataTable

		Dim cmd As New OleDbCommand
		Dim adapter As New OleDbDataAdapter


		cmd.Connection = ManagerBD.GetInstance.GetCONEXION

		Dim dataTable As New DataTable
		Dim sql As New StringBuilder
		sql.Append(" SELECT                                             ")
		sql.Append("        Asientos.Fecha          as Fecha,           ")
        sql.Append("        Rubros.Nombre           as NombreRubro,     ")
		sql.Append("        Asientos.Descripcion    as Descripcion,     ")
		sql.Append("        Asientos.Monto          as Monto,           ")
		sql.Append("        Rubros.idRubro          as IdRubro         ")
		sql.Append(" FROM (Rubros INNER JOIN Asientos ON Rubros.idRubro = Asientos.idRubro) ")

		If filtro IsNot Nothing Then
			sql.Append(filtro.GetSentenciaWHERE)
		End If

		sql.Append(" ORDER BY Asientos.Fecha ASC")
		cmd.CommandText = sql.ToString()

		adapter.SelectCommand = cmd
		adapter.Fill(dataTable)

		Return dataTable

	End Function

#End Region

#Region "GetPrimeraFecha()"

    ''' <summary>
    ''' Returns the earliest Fecha among the selected entries. When none match, MIN gives NULL and
    ''' the method returns Nothing, which as a Date is the default 1/1/0001. Callers must compare
    ''' against that value rather than test for null.
    ''' </summary>
    Function GetPrimeraFecha(ByVal filtro As MGFiltro) As Date

        Dim sql As New StringBuilder()
        Dim cmd As New OleDbCommand
        Dim obj As Object

		cmd.Connection = ManagerBD.GetInstance.GetCONEXION

		sql.Append(" SELECT MIN(Fecha) AS FechaMinima FROM Asientos ")
		If filtro IsNot Nothing Then
			sql.Append(filtro.GetSentenciaWHERE)
		End If
		cmd.CommandText = sql.ToString()

		obj = (cmd.ExecuteScalar())

        If ((obj Is Nothing Or obj Is DBNull.Value)) Then
            Return Nothing
        Else
            Return CType(obj, Date)
        End If

    End Function

#End Region

End Class
