' Maps health-record objects (CAntSanitario) to rows of the AntSanitarios table through OleDb
' commands on the shared connection from ManagerBD. The Broker overrides load one record by oid,
' delete it, insert it and update it. Leer and LeerDataset run a SELECT with an optional filter
' clause, and LeerTipoDeAntecedentes returns the record types in one language. RowToObjeto is the
' single row-to-object mapping behind both the single-record load and Leer, so a change to its
' column handling affects both. Parameters are always added in the order their placeholders appear
' in the SQL text.
Imports System.Text
Imports System.Data.OleDb

Public Class AntSanitarioBroker
	Inherits Broker

#Region "TablaAObjeto()"

	''' <summary>
	''' Fills the passed object in place from the row whose oidAntSanit equals its oid, so the
	''' object must already carry that oid. Anything other than exactly one matching row, including
	''' none, raises an exception and leaves the object untouched.
	''' </summary>
	Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)

		Dim objAntSanit As CAntSanitario = obj
		Dim adapter As OleDbDataAdapter
		Dim cmd As New OleDbCommand
		Dim sql As New StringBuilder()

		cmd.Connection = ManagerBD.GetInstance.GetCONEXION

		sql.Append("SELECT * FROM AntSanitarios " & _
		           "WHERE oidAntSanit = @oidAntSanit ")
		cmd.CommandText = sql.ToString()

		cmd.Parameters.Add("@oidAntSanit", objAntSanit.oid)

		Dim dataTable As New DataTable
		adapter = New OleDbDataAdapter(cmd)
		adapter.Fill(dataTable)

		If dataTable.Rows.Count = 1 Then
            RowToObjeto(dataTable.Rows(0), objAntSanit)
		Else
			Throw New Exception("El Antecedente no se encuentra")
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
	''' Returns True when a row with the object's oid was removed and False when none matched, so
	''' deleting an oid that is already gone is not an error.
	''' </summary>
	Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean

		Dim objAntSanit As CAntSanitario = obj
		Dim cmd As New OleDbCommand

		cmd.Connection = ManagerBD.GetInstance.GetCONEXION

		cmd.CommandText = "DELETE FROM AntSanitarios " & _
				"WHERE oidAntSanit = @oidAntSanit "
		cmd.Parameters.Add("@oidAntSanit", objAntSanit.oid)

		' ExecuteNonQuery needs an open connection, so this relies on GetCONEXION returning one
		' that is already open. The adapter Fill calls in this class open a closed connection
		' themselves.
		If cmd.ExecuteNonQuery() = 0 Then
			'no se borro nada
			Return False
		Else
			'se borro el antecedente
			Return True
		End If

	End Function

#End Region

#Region "InsertObjetoEnTabla()"

	Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)


		Dim objAntSanit As CAntSanitario = obj
		Dim cmd As New OleDbCommand
		Dim sql As New StringBuilder

		cmd.Connection = ManagerBD.GetInstance.GetCONEXION

		sql.Append("INSERT INTO AntSanitarios ")
		sql.Append("          (oidAntSanit , oidC , Fecha , Descripcion , Veterinario, idTipoAntecedente, Producto, CantidadProducto ) ")
		sql.Append("VALUES    (@oidAntSanit, @oidC, @Fecha, @Descripcion, @Veterinario, @idTipoAntecedente, @Producto, @CantidadProducto )")
        cmd.CommandText = sql.ToString()

        ' The new key is the ANT_SANIT prefix followed by the next value from ManagerBD.GetOID. It
        ' is written onto the object before the command runs, so the caller's instance carries its
        ' generated oid after the call.
        objAntSanit.oid = "ANT_SANIT" & ManagerBD.GetInstance.GetOID
        Try
            With objAntSanit

                ' Parameters are added in the same order as the VALUES list because OleDb binds
                ' them by position, not by name. Reordering these calls would put values in the
                ' wrong columns.
                cmd.Parameters.Add("@oidAntSanit", .oid)
                cmd.Parameters.Add("@oidC", .oidC)

                ' A Fecha equal to Nothing is the default Date and is stored as NULL. RowToObjeto
                ' turns a NULL back into Nothing, so an unset date round-trips.
                If .Fecha = Nothing Then
                    cmd.Parameters.Add("@Fecha", DBNull.Value)
                Else
                    cmd.Parameters.Add("@Fecha", .Fecha)
                End If

                cmd.Parameters.Add("@Descripcion", .Descripcion)
                cmd.Parameters.Add("@Veterinario", .Veterinario)
                cmd.Parameters.Add("@idTipoAntecedente", .IdTipoAntecedente)
                cmd.Parameters.Add("@Producto", .Producto)
                cmd.Parameters.Add("@CantidadProducto", .CantidadProducto)

            End With

            cmd.ExecuteNonQuery()

        Catch e As Exception
            ' Wraps any failure, whether from the database or from a bad value, in a new exception
            ' with this prefix and keeps the original as InnerException.
            Throw New Exception("Problemas al guardar Antecedente Sanitario: " & e.Message, e)
        End Try

    End Sub

#End Region

	
#Region "UpdateObjetoEnTabla()"
	''' <summary>
	''' Rewrites every column except the key for the row whose oidAntSanit equals the object's oid.
	''' The affected-row count is not checked, so if no row matches, nothing changes and no error is
	''' raised.
	''' </summary>
	Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)

		Dim objAntSanit As CAntSanitario = obj
		Dim cmd As New OleDbCommand
		Dim sql As New StringBuilder

		cmd.Connection = ManagerBD.GetInstance.GetCONEXION

		sql.Append("UPDATE AntSanitarios ")
		sql.Append("SET   oidC = @oidC, Fecha = @Fecha, ")
		sql.Append("      Descripcion = @Descripcion, Veterinario = @Veterinario, ")
		sql.Append("      idTipoAntecedente = @idTipoAntecedente, Producto = @Producto, CantidadProducto = @CantidadProducto ")
		sql.Append("WHERE oidAntSanit = @oidAntSanit ")
		cmd.CommandText = sql.ToString()

		Try
			With objAntSanit

				cmd.Parameters.Add("@oidC", .oidC)

				If .Fecha = Nothing Then
					cmd.Parameters.Add("@Fecha", DBNull.Value)
				Else
					cmd.Parameters.Add("@Fecha", .Fecha)
				End If

				cmd.Parameters.Add("@Descripcion", .Descripcion)
				cmd.Parameters.Add("@Veterinario", .Veterinario)
				cmd.Parameters.Add("@idTipoAntecedente", .IdTipoAntecedente)
				cmd.Parameters.Add("@Producto", .Producto)
				cmd.Parameters.Add("@CantidadProducto", .CantidadProducto)

				' The key parameter goes last because its placeholder is last in the UPDATE text
				' and OleDb matches parameters by position.
				cmd.Parameters.Add("@oidAntSanit", .oid)

			End With

			cmd.ExecuteNonQuery()
		Catch e As Exception
			Throw New Exception("Problemas al guardar Antecedente Sanitario: " & e.Message, e)
		End Try

	End Sub
#End Region

#Region "RowToObjeto()"

    ''' <summary>
    ''' Copies one AntSanitarios row onto the given object and returns that same object. For the
    ''' last three columns a NULL leaves the property as it was. On a fresh object it keeps its
    ''' default, and on a reloaded one it keeps its earlier value.
    ''' </summary>
    Private Function RowToObjeto(ByVal pRow As DataRow, ByVal pAntSanit As CAntSanitario) As CAntSanitario

        With pAntSanit

            .oid = pRow("oidAntSanit")
            ' oidC, Descripcion and Veterinario are assigned without a DBNull check, so
            ' NULL in any of them makes the assignment throw.
            .oidC = pRow("oidC")
            If (Not pRow("Fecha") Is DBNull.Value) Then
            	.Fecha = pRow("Fecha")
            Else
            	.Fecha = Nothing
            End If
            .Descripcion = pRow("Descripcion")
            .Veterinario = pRow("Veterinario")
            If (Not pRow("IdTipoAntecedente") Is DBNull.Value) Then
            	.IdTipoAntecedente = CType(pRow("IdTipoAntecedente"), Integer)
            End If
            If (Not pRow("Producto") Is DBNull.Value) Then
            	.Producto = pRow("Producto")
            End If
            If (Not pRow("CantidadProducto") Is DBNull.Value) Then
            	.CantidadProducto = pRow("CantidadProducto")
            End If

        End With

        Return pAntSanit

    End Function


#End Region

#Region "LeerDataset()"

	''' <summary>
	''' Returns the raw rows as a one-table DataSet. With a filter, its GetSentenciaWHERE text is
	''' appended straight after the table name, so it must be a complete clause that can follow it.
	''' </summary>
	Public Function LeerDataset(ByVal filtro As MGFiltro) As DataSet
		Dim cmd As New OleDbCommand
		Dim adapter As New OleDbDataAdapter
		Dim dataTable As New DataTable
        Dim dataSet As DataSet

		cmd.Connection = ManagerBD.GetInstance.GetCONEXION
		
		If filtro Is Nothing Then
			cmd.CommandText = "SELECT * FROM AntSanitarios"
		Else
			cmd.CommandText = "SELECT * FROM AntSanitarios " & filtro.GetSentenciaWHERE
		End If

		adapter.SelectCommand = cmd
		adapter.Fill(dataTable)

        dataSet = New DataSet
        dataSet.Tables.Add(dataTable)

		Return dataSet

    End Function

#End Region

#Region "Leer()"

    ''' <summary>
    ''' Builds one CAntSanitario per row and stores each keyed by its oid. Collection keys must be
    ''' unique, so two rows sharing an oid would make Add throw.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim resultado As New Collection
        Dim cmd As New OleDbCommand
		Dim adapter As New OleDbDataAdapter
		Dim dataTable As New DataTable

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        If filtro Is Nothing Then
			cmd.CommandText = "SELECT * FROM AntSanitarios"
		Else
			cmd.CommandText = "SELECT * FROM AntSanitarios " & filtro.GetSentenciaWHERE
		End If

        adapter.SelectCommand = cmd
        adapter.Fill(dataTable)

        For Each FilaDTO As DataRow In dataTable.Rows

            Dim asNuevo As New CAntSanitario
            asNuevo = RowToObjeto(FilaDTO, asNuevo)
            resultado.Add(asNuevo, asNuevo.oid)

        Next

        Return resultado

    End Function

#End Region

#Region "LeerTipoDeAntecedentes()"

    ''' <summary>
    ''' Picks the type-name column by language, compared case-insensitively through ToUpper. For
    ''' example, "ingles" selects TipoAntecedenteENG, and any unrecognised value falls back to the
    ''' Spanish column. Every branch aliases the column to Nombre, so callers see one column name,
    ''' and a Nothing argument throws on ToUpper.
    ''' </summary>
    Function LeerTipoDeAntecedentes(ByVal strIdioma As String) As DataTable
        Dim cmd As New OleDbCommand
		Dim adapter As New OleDbDataAdapter
		Dim dataTable As New DataTable

		cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        If strIdioma.ToUpper = "ESPAÑOL" Then
            cmd.CommandText = "SELECT idTipoAntecedente, TipoAntecedenteESP as Nombre FROM TipoAntecedente"

        ElseIf strIdioma.ToUpper = "INGLES" Then
            cmd.CommandText = "SELECT idTipoAntecedente, TipoAntecedenteENG as Nombre FROM TipoAntecedente"

        ElseIf strIdioma.ToUpper = "PORTUGUES" Then
            cmd.CommandText = "SELECT idTipoAntecedente, TipoAntecedentePTG as Nombre FROM TipoAntecedente"

        Else
            cmd.CommandText = "SELECT idTipoAntecedente, TipoAntecedenteESP as Nombre FROM TipoAntecedente"
        End If

        adapter.SelectCommand = cmd
        adapter.Fill(dataTable)

        'Inserto una fila con Id=-1 y nombre vacio.
        Dim nuevaFila As DataRow
        ' A placeholder row with id -1 and an empty name is put at index 0, ahead of the real
        ' types. Code reading this table must treat id -1 as no type chosen.
        nuevaFila = dataTable.NewRow
        nuevaFila("idTipoAntecedente") = -1
        nuevaFila("Nombre") = ""
        dataTable.Rows.InsertAt(nuevaFila, 0)

        Return dataTable
    End Function

#End Region


End Class
