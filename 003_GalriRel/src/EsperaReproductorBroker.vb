' Maps waiting-list entries (EsperaReproductor objects) to rows of the ListaEspera table through
' OleDb commands run on the connection from ManagerBD.GetInstance.GetCONEXION. The overrides load,
' delete, insert and update one row keyed by idEspera, while Leer builds a Collection from every
' row or from the rows a MGFiltro clause selects. Both TablaAObjeto and Leer fill objects through
' RowToObjeto, which turns a NULL Fecha back into Nothing, the inverse of how insert and update
' write it.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Text

Public Class EsperaReproductorBroker
	
	Inherits Broker
	''' <summary>
	''' Refills the given object from the ListaEspera row whose idEspera equals its own; zero
	''' matching rows and more than one both throw instead of loading anything.
	''' </summary>
	Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
		
		Dim sqlQ As OleDbCommand
		Dim sb As System.Text.StringBuilder
		Dim myData As OleDbDataAdapter
		Dim tabla As DataTable
		Dim pEsperaRep As EsperaReproductor
		
		' With Option Strict Off this cast is implicit; an object that is not an EsperaReproductor
		' fails here with an InvalidCastException.
		pEsperaRep = obj
		
		sqlQ = New OleDbCommand
		sb = New StringBuilder
		sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION
		
		sb.Append("SELECT * FROM ListaEspera WHERE idEspera = @idEspera ")
		sqlQ.CommandText = sb.ToString
		sqlQ.Parameters.Add("@idEspera", pEsperaRep.idEspera)
		tabla = New DataTable
		
		myData = New OleDbDataAdapter(sqlQ)
		myData.Fill(tabla)
		
		If tabla.Rows.Count = 1 Then
			Me.RowToObjeto(tabla.Rows(0), pEsperaRep)
		Else
			Throw New Exception("No se encuentra la Entrada de Lista de Espera")
		End If
		
	End Sub
	
	''' <summary>
	''' Returns False for every object without querying the table.
	''' </summary>
	Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
		
		Return False
		
	End Function
	
	'-----------------------------------------------------------
	'OPERACIONES PRIVADAS QUE IMPLEMENTAN EL FUNCIONAMIENTO DE LAS
	'CLASES "ROOT"
	'CADA CLASE PERSISTENTE DERIVADA DE LA CLASE "ROOT" DEBE IMPLEMENTAR
	'ESTAS OPERACIONES PARA EL FUNCIONAMIENTO
	'DE LA PERSISTENCIA DE OBJETOS
	Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
		
		Dim sqlQ As OleDbCommand
		Dim pEsperaRep As EsperaReproductor
		
		pEsperaRep = obj
		
		sqlQ = New OleDbCommand
		sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION
		
		sqlQ.CommandText = "DELETE FROM ListaEspera WHERE idEspera = @idEspera "
		sqlQ.Parameters.Add("@idEspera", pEsperaRep.idEspera)
		
		' True when the DELETE removed at least one row, False when no row had that idEspera.
		If sqlQ.ExecuteNonQuery = 0 Then
			Return False
		Else
			Return True
		End If
		
	End Function
	
	Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
		
		Dim sqlQ As OleDbCommand
		Dim sb As StringBuilder
		Dim pEsperaRep As EsperaReproductor
		
		pEsperaRep = obj
		
		sqlQ = New OleDbCommand
		sb = New StringBuilder
		
		sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION
		sb.Append("INSERT INTO ListaEspera ")
		sb.Append("          ( oidC, Fecha, PrecioOfrecido, EnEspera, Cliente, TipoDeServicio ) ")
		sb.Append("VALUES    ( @oidC, @Fecha, @PrecioOfrecido, @EnEspera, @Cliente, @TipoDeServicio )")
		
		sqlQ.CommandText = sb.ToString
		
		Try
			
			' The OleDb provider binds parameters by position, not by name, so these Add calls
			' must follow the placeholder order of the VALUES list.
			sqlQ.Parameters.Add("@oidC", pEsperaRep.oidCaballo)
			
               ' For a Date, Nothing is the default value (January 1 of year 1), so an unset Fecha
               ' is stored as NULL; otherwise only the day part is kept, so 10:30 on a given day
               ' is saved as that day at midnight.
               If pEsperaRep.Fecha = Nothing Then
                   sqlQ.Parameters.Add("@Fecha", DBNull.Value)
               Else
                   sqlQ.Parameters.Add("@Fecha", pEsperaRep.Fecha.Date)
               End If

               sqlQ.Parameters.Add("@PrecioOfrecido", pEsperaRep.PrecioOfrecido)
               sqlQ.Parameters.Add("@EnEspera", pEsperaRep.EnEspera)
               sqlQ.Parameters.Add("@Cliente", pEsperaRep.Cliente)
               sqlQ.Parameters.Add("@TipoDeServicio", pEsperaRep.TipoDeServicio)
			' The new id is read back only when exactly one row was inserted; SELECT @@identity
			' returns the last autonumber generated on this connection, so it has to run on the
			' same connection right after the INSERT.
			If sqlQ.ExecuteNonQuery = 1 Then
                   sqlQ.CommandText = "SELECT @@identity;"
                   Dim result As Object = sqlQ.ExecuteScalar()
                   pEsperaRep.idEspera = CType(result, Integer)
			End If

		Catch ex As Exception

			Throw New Exception("Problemas al guardar la Entrada en lista : " & ex.Message, ex)

		End Try

	End Sub
	
	Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
		
		Dim sqlQ As OleDbCommand
		Dim sb As StringBuilder
		Dim pEsperaRep As EsperaReproductor
		
		pEsperaRep = obj
		
		sqlQ = New OleDbCommand
		sb = New StringBuilder
		
		sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION
		
		sb.Append("UPDATE [ListaEspera] ")
		sb.Append("SET    [oidC] = @oidC, [Fecha] = @Fecha , [PrecioOfrecido] = @PrecioOfrecido,  ")
		sb.Append("       [EnEspera] = @EnEspera, [Cliente] = @Cliente, [TipoDeServicio] = @TipoDeServicio ")
		sb.Append("WHERE [idEspera] = @idEspera ")
		
		sqlQ.CommandText = sb.ToString
		sqlQ.CommandType = CommandType.Text
		
		Try
			
			sqlQ.Parameters.Add("@oidC", pEsperaRep.oidCaballo)
               If pEsperaRep.Fecha = Nothing Then
                   sqlQ.Parameters.Add("@Fecha", DBNull.Value)
               Else
                   sqlQ.Parameters.Add("@Fecha", pEsperaRep.Fecha.Date)
               End If
			sqlQ.Parameters.Add("@PrecioOfrecido", pEsperaRep.PrecioOfrecido)
			sqlQ.Parameters.Add("@EnEspera", pEsperaRep.EnEspera)
			sqlQ.Parameters.Add("@Cliente", pEsperaRep.Cliente)
			sqlQ.Parameters.Add("@TipoDeServicio", pEsperaRep.TipoDeServicio)
			' Added last because the WHERE placeholder comes after all SET placeholders and
			' parameters are matched by position.
			sqlQ.Parameters.Add("@idEspera", pEsperaRep.idEspera)
			
			' The affected-row count is ignored, so an idEspera with no row changes nothing and
			' raises no error.
			sqlQ.ExecuteNonQuery()
			
		Catch ex As Exception
			
			Throw New Exception("Problemas al modificar Colecta: " & ex.Message, ex)
			
		End Try
		
	End Sub
	
	
	'-----------------------------------------------------------
	'OPERACIONES PRIVADAS ESPECíFICAS DE ESTA CLASE
	Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pEsperaRep As EsperaReproductor)
		
		With pEsperaRep
			.idEspera = pRow.Item("idEspera")
			.oidCaballo = pRow.Item("oidC")
			.TipoDeServicio = pRow.Item("TipoDeServicio")
			.PrecioOfrecido = pRow.Item("PrecioOfrecido")
			.EnEspera = pRow.Item("EnEspera")
			.Cliente = pRow.Item("Cliente")
			' A NULL Fecha becomes Nothing, the same value insert and update turn into DBNull, so
			' an empty date survives a save and reload.
			If pRow.Item("Fecha") Is DBNull.Value Then
				.Fecha = Nothing
			Else
				.Fecha = pRow.Item("Fecha")
			End If
		End With
		
	End Sub
	
	'-----------------------------------------------------------
	'OPERACIONES PÚBLICAS QUE ACCEDEN A DOMINIO
	'PARA OBTENER LOS DATOS PERSISTENTES DE LAS CLASES DE DOMINIO
	Public Function Leer(ByVal filtro As MGFiltro) As Collection
		Dim rta As New Collection
		Dim unEsperaRep As EsperaReproductor
		Dim sqlQ As OleDbCommand
		Dim sqlDA As OleDbDataAdapter
		Dim rowTabla As DataRow
		Dim tabla As New DataTable
		
		sqlQ = New OleDbCommand
		sqlDA = New OleDbDataAdapter
		sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION
		
		If filtro Is Nothing Then
			sqlQ.CommandText = "SELECT * FROM ListaEspera"
		Else
			' The text returned by the filter is appended straight after the table name, with only
			' a space between.
			sqlQ.CommandText = "SELECT * FROM ListaEspera " & filtro.GetSentenciaWHERE
		End If
		
		sqlDA.SelectCommand = sqlQ
		sqlDA.Fill(tabla)
		
		For Each rowTabla In tabla.Rows
			unEsperaRep = New EsperaReproductor
			Me.RowToObjeto(rowTabla, unEsperaRep)
			
			' Each entry is keyed by its idEspera, converted to a String key; a repeated id would
			' make Collection.Add throw.
			rta.Add(unEsperaRep, unEsperaRep.idEspera)
		Next
		
		Return rta
		
	End Function
	
End Class
