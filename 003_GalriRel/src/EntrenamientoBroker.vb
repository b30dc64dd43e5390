' Maps training records between the Entrenamientos table and CEntrenamiento objects, as the
' table-specific half of the Broker persistence scheme. The overridden load, existence, insert,
' update and delete members are driven through the base Broker and all work on the connection from
' the ManagerBD singleton. RowToObjeto is the shared row-to-object mapping for single loads and
' for Leer. It turns NULL idDefinicion into -1 and NULL dates into Nothing, and the save methods
' write those same sentinels back as NULL, so a read followed by a write keeps them stable. Leer
' and GetDSEntrenamientos run the same filtered SELECT but return objects or a raw DataSet.
Imports System.Data.OleDb
Imports System.Text
Imports System.Runtime.CompilerServices
Imports System.Data.SqlClient

Public Class EntrenamientoBroker
    Inherits Broker

    ''' <summary>
    ''' Fills an existing object from the single row whose oidEntrenamiento equals the object's oid.
    ''' Zero or several matching rows both raise the same "not found" exception, so the key must
    ''' identify exactly one record.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim pEntrenamiento As CEntrenamiento

        pEntrenamiento = CType(obj, CEntrenamiento)
        Dim command As OleDbCommand = New OleDbCommand
        Dim sql As StringBuilder = New StringBuilder

        command.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("SELECT * FROM Entrenamientos WHERE oidEntrenamiento = @oidEntrenamiento ")
        command.CommandText = sql.ToString
        command.Parameters.Add("@oidEntrenamiento", pEntrenamiento.oid)

        Dim table As DataTable = New DataTable
        Dim adapter As New OleDbDataAdapter(command)
        ' Fill opens the shared connection if it is closed and returns it to its prior state, so
        ' this path does not need an open connection beforehand.
        adapter.Fill(table)

        If (table.Rows.Count = 1) Then
            RowToObjeto(table.Rows(0), pEntrenamiento)
        Else
            Throw New Exception("El Entrenamiento no se encuentra")
        End If
    End Sub

    ''' <summary>
    ''' Checks for another active training of the same type for the same oidC. ExecuteScalar below
    ''' needs the shared connection already open, because this method never opens it.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim pEntrenamiento As CEntrenamiento

        pEntrenamiento = CType(obj, CEntrenamiento)
        Dim existe As Boolean = False
        ' creo el command
        Dim cmd As New OleDbCommand
        ' With OleDb, parameters bind by position rather than by name, so the order of these Add
        ' calls must follow the order of the placeholders in the query text.
        cmd.Parameters.Add("@oidC", pEntrenamiento.oidC)
        cmd.Parameters.Add("@Tipo", pEntrenamiento.TipoDeEntrenamiento)
        cmd.Parameters.Add("@oidEntrenamiento", pEntrenamiento.oidEntrenamiento)
        ' asigno la conexion y el command texto
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()
        ' An oid of "Indefinido" counts every matching active row. Any other oid adds a clause
        ' that excludes the row with this object's oidEntrenamiento, so an object being updated is
        ' not counted against itself.
        If (pEntrenamiento.oid = "Indefinido") Then
            cmd.CommandText = "SELECT Count(*) FROM Entrenamientos WHERE oidC = @oidC AND TipoEntrenamiento = @Tipo AND Activo = true"
        Else
            cmd.CommandText = "SELECT Count(*) FROM Entrenamientos WHERE oidC = @oidC AND TipoEntrenamiento = @Tipo AND Activo = true AND oidEntrenamiento <> @oidEntrenamiento"
        End If
        Dim c As Integer = CType(cmd.ExecuteScalar, Integer)
        ' Only a count of exactly 1 yields True; a count of 0, or of 2 or more, returns False.
        If c = 1 Then
            existe = True
        End If
        Return existe
    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim pEntrenamiento As CEntrenamiento
        pEntrenamiento = CType(obj, CEntrenamiento)
        Dim cmd As New OleDbCommand

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.CommandText = "DELETE FROM Entrenamientos WHERE oidEntrenamiento = @oidEntrenamiento "
        cmd.Parameters.Add("@oidEntrenamiento", pEntrenamiento.oid)
        ' Zero affected rows means no record had that oid, and the caller is told through False
        ' rather than an exception.
        If cmd.ExecuteNonQuery = 0 Then Return False 'No se realizo el Delete
        Return True
    End Function

    ''' <summary>
    ''' Rewrites every column of the row keyed by the object's oid. The parameters are added in the
    ''' same order as the SET list with the key last, because OleDb binds them by position.
    ''' </summary>
    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim pEntrenamiento As CEntrenamiento

        pEntrenamiento = CType(obj, CEntrenamiento)
        Dim cmd As New OleDbCommand
        Dim sql As New StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        sql.Append("UPDATE Entrenamientos ")
        sql.Append("SET   oidC = @oidC, ")
        sql.Append("      idDefinicion = @idDefinicion, ")
        sql.Append("      TipoEntrenamiento = @TipoEntrenamiento, ")
        sql.Append("      TipoPrueba = @TipoPrueba, ")
        sql.Append("      FechaInicio = @FechaInicio, ")
        sql.Append("      FechaFin = @FechaFin, ")
        sql.Append("      Entrenador = @Entrenador, ")
        sql.Append("      CentroEntrenamiento = @CentroEntrenamiento, ")
        sql.Append("      Activo = @Activo, ")
        sql.Append("      Distancia = @Distancia, ")
        sql.Append("      Pulsaciones = @Pulsaciones ")
        sql.Append("WHERE oidEntrenamiento = @oidEntrenamiento ")
        cmd.CommandText = sql.ToString
        Try
            With pEntrenamiento
                cmd.Parameters.Add("@oidC", .oidC)
                ' Any idDefinicion of -1 or lower is stored as NULL, the same sentinel RowToObjeto
                ' produces when it reads NULL.
                If .idDefinicion > -1 Then
                    cmd.Parameters.Add("@idDefinicion", .idDefinicion)
                Else
                    cmd.Parameters.Add("@idDefinicion", System.DBNull.Value)
                End If
                cmd.Parameters.Add("@TipoEntrenamiento", .TipoDeEntrenamiento)
                cmd.Parameters.Add("@TipoPrueba", .TipoDePrueba)
                ' A date equal to Nothing is the default Date value, not a real one, so it is
                ' written as NULL instead of that default.
                If Not .FechaInicio = Nothing Then
                    cmd.Parameters.Add("@FechaInicio", .FechaInicio)
                Else
                    cmd.Parameters.Add("@FechaInicio", System.DBNull.Value)
                End If
                If Not .FechaFin = Nothing Then
                    cmd.Parameters.Add("@FechaFin", .FechaFin)
                Else
                    cmd.Parameters.Add("@FechaFin", System.DBNull.Value)
                End If
                cmd.Parameters.Add("@Entrenador", .Entrenador)
                cmd.Parameters.Add("@CentroEntrenamiento", .CentroDeEntrenamiento)
                cmd.Parameters.Add("@Activo", .EstaActivo)
                cmd.Parameters.Add("@Distancia", .Distancia)
                cmd.Parameters.Add("@Pulsaciones", .Pulsaciones)
                cmd.Parameters.Add("@oidEntrenamiento", .oid)
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' Wraps any database error with context but keeps it as the inner exception, so the
            ' original error is still available to callers.
            Throw New Exception("Problemas al guardar Entrenamiento: " + ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the object a new oid before inserting it. For example, if GetOID returns 42, the oid
    ''' becomes "Entrenamiento42". The oid is assigned outside the Try, so the object keeps it even
    ''' when the insert fails.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim pEntrenamiento As CEntrenamiento

        pEntrenamiento = CType(obj, CEntrenamiento)
        Dim cmd As New OleDbCommand
        Dim sql As New StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        sql.Append("INSERT INTO Entrenamientos ")
        sql.Append("          (oidEntrenamiento , oidC , idDefinicion, TipoEntrenamiento , TipoPrueba, FechaInicio, FechaFin, ")
        sql.Append("           Entrenador, CentroEntrenamiento, Activo, Distancia, Pulsaciones )")
        sql.Append("VALUES    (@oidEntrenamiento , @oidC ,  @idDefinicion, @TipoEntrenamiento , @TipoPrueba, @FechaInicio, @FechaFin, ")
        sql.Append("           @Entrenador, @CentroEntrenamiento, @Activo, @Distancia, @Pulsaciones )")

        cmd.CommandText = sql.ToString
        pEntrenamiento.oid = "Entrenamiento" & CStr(ManagerBD.GetInstance().GetOID())
        Try
            With pEntrenamiento
                ' Parameter order matches the column list in the INSERT text, starting with the
                ' generated key.
                cmd.Parameters.Add("@oidEntrenamiento", .oid)
                cmd.Parameters.Add("@oidC", .oidC)
                ' Only exactly -1 is treated as "no definition" and stored as NULL here.
                If Not .idDefinicion = -1 Then
                    cmd.Parameters.Add("@idDefinicion", .idDefinicion)
                Else
                    cmd.Parameters.Add("@idDefinicion", System.DBNull.Value)
                End If
                cmd.Parameters.Add("@TipoEntrenamiento", .TipoDeEntrenamiento)
                cmd.Parameters.Add("@TipoPrueba", .TipoDePrueba)
                If Not .FechaInicio = Nothing Then
                    cmd.Parameters.Add("@FechaInicio", .FechaInicio)
                Else
                    cmd.Parameters.Add("@FechaInicio", System.DBNull.Value)
                End If
                If Not .FechaFin = Nothing Then
                    cmd.Parameters.Add("@FechaFin", .FechaFin)
                Else
                    cmd.Parameters.Add("@FechaFin", System.DBNull.Value)
                End If
                cmd.Parameters.Add("@Entrenador", .Entrenador)
                cmd.Parameters.Add("@CentroEntrenamiento", .CentroDeEntrenamiento)
                cmd.Parameters.Add("@Activo", .EstaActivo)
                cmd.Parameters.Add("@Distancia", .Distancia)
                cmd.Parameters.Add("@Pulsaciones", .Pulsaciones)
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar Entrenamiento: " + ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses the save mapping: NULL idDefinicion becomes -1 and NULL dates become Nothing. Every
    ''' other column is cast directly, so a NULL in Entrenador, CentroEntrenamiento, TipoPrueba,
    ''' Distancia, Pulsaciones or Activo makes the cast throw.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pEntrenamiento As CEntrenamiento)

        With pEntrenamiento
            .oidEntrenamiento = CType(pRow("oidEntrenamiento"), String)
            .oidC = CType(pRow("oidC"), String)
            If pRow("idDefinicion") Is DBNull.Value Then
                .idDefinicion = -1
            Else
                .idDefinicion = CType(pRow("idDefinicion"), Integer)
            End If
            .EstaActivo = CType(pRow("Activo"), Boolean)
            .CentroDeEntrenamiento = CType(pRow("CentroEntrenamiento"), String)
            .Entrenador = CType(pRow("Entrenador"), String)
            If pRow("FechaInicio") Is DBNull.Value Then
                .FechaInicio = Nothing
            Else
                .FechaInicio = CType(pRow("FechaInicio"), Date)
            End If
            If pRow("FechaFin") Is DBNull.Value Then
                .FechaFin = Nothing
            Else
                .FechaFin = CType(pRow("FechaFin"), Date)
            End If
            ' The stored integer is converted straight to the TipoEntrenamiento enum, so values
            ' outside the enum still load without error.
            .TipoDeEntrenamiento = CType(pRow("TipoEntrenamiento"), CEntrenamiento.TipoEntrenamiento)
            .TipoDePrueba = CType(pRow("TipoPrueba"), String)
            .Distancia = CType(pRow("Distancia"), Double)
            .Pulsaciones = CType(pRow("Pulsaciones"), Double)
        End With
    End Sub

    ''' <summary>
    ''' Builds a Collection of fully mapped CEntrenamiento objects. With no filter, every row is
    ''' read; otherwise the filter's WHERE text is appended verbatim to the SELECT.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim col As New Collection

        Dim pEntrenamiento As CEntrenamiento
        Dim cmd As New OleDbCommand
        Dim adapter As New OleDbDataAdapter
        Dim table As New DataTable
        Dim row As DataRow
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()
        If (filtro Is Nothing) Then
            cmd.CommandText = "SELECT * FROM Entrenamientos"
        Else
            cmd.CommandText = "SELECT * FROM Entrenamientos " & filtro.GetSentenciaWHERE()
        End If
        adapter.SelectCommand = cmd
        adapter.Fill(table)
        For Each row In table.Rows
            pEntrenamiento = New CEntrenamiento()
            RowToObjeto(row, pEntrenamiento)
            ' Each object is keyed by its oid in the Collection, and Collection.Add throws on a
            ' duplicate key, so the oids read here must be distinct.
            col.Add(pEntrenamiento, pEntrenamiento.oid)
        Next
        Return col
    End Function

    ''' <summary>
    ''' Runs the same filtered SELECT as Leer but skips the object mapping and returns the raw rows
    ''' as the only table in a new DataSet, suited to binding.
    ''' </summary>
    Public Function GetDSEntrenamientos(ByVal filtro As MGFiltro) As DataSet
        Dim command As New OleDbCommand
        Dim dataAdapter As New OleDbDataAdapter
        Dim dsEntrenamiento As DataSet
        Dim tabla As New DataTable

        command.Connection = ManagerBD.GetInstance.GetCONEXION

        If (filtro Is Nothing) Then
            command.CommandText = "SELECT * FROM Entrenamientos"
        Else
            command.CommandText = "SELECT * FROM Entrenamientos " & filtro.GetSentenciaWHERE
        End If
        dataAdapter.SelectCommand = command
        dataAdapter.Fill(tabla)

        dsEntrenamiento = New DataSet
        dsEntrenamiento.Tables.Add(tabla)

        Return dsEntrenamiento
    End Function

End Class
