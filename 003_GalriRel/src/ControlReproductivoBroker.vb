' Maps rows of the ControlesReproductivos table to ControlReproductivo objects, using OleDb
' commands on the ManagerBD connection. The key idControl is assigned by the database rather than
' by the code. InsertObjetoEnTabla inserts without it and then reads it back with SELECT
' @@identity on the same connection. Load, update and delete all locate the row by
' idControlReproductivo, and RowToObjeto is the single place where columns become properties. Leer
' returns every matching record, keyed by that id.
Imports System.Data.OleDb
Public Class ControlReproductivoBroker
    Inherits Broker

#Region "Métodos Protected heredados"
    ''' <summary>
    ''' Loads the object in place from the row whose idControl equals its idControlReproductivo, so
    ''' that id must be set first; anything other than exactly one match throws.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim controlReproductivo As ControlReproductivo = CType(obj, ControlReproductivo)
        Dim comm As New OleDbCommand
        Dim strSQL As New System.Text.StringBuilder
        Dim da As OleDbDataAdapter
        Dim dtControlReproductivo As New DataTable

        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        strSQL.Append("SELECT * FROM ControlesReproductivos WHERE idControl = @idControl ")
        comm.CommandText = strSQL.ToString
        comm.Parameters.Add("@idControl", controlReproductivo.idControlReproductivo)

        da = New OleDbDataAdapter(comm)
        da.Fill(dtControlReproductivo)

        If dtControlReproductivo.Rows.Count = 1 Then
            RowToObjeto(dtControlReproductivo.Rows(0), controlReproductivo)
        Else
            Throw New Exception("El ControlReproductivo no se encuentra")
        End If

    End Sub


    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim cr As ControlReproductivo = CType(obj, ControlReproductivo)
        Dim comm As New OleDbCommand
        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        comm.CommandText = "DELETE FROM ControlesReproductivos " & _
        "WHERE idControl = @idControl "

        comm.Parameters.Add("@idControl", cr.idControlReproductivo)


        ' Any positive count means success; 0 means no row had that id.
        Dim filasBorradas As Integer = comm.ExecuteNonQuery()

        If filasBorradas > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim cr As ControlReproductivo = CType(obj, ControlReproductivo)
        Dim comm As New OleDbCommand
        Dim strSQL As New System.Text.StringBuilder

        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        ' idControl is left out of the column list so the database generates it, and it is read
        ' back after the insert.
        strSQL.Append("INSERT INTO ControlesReproductivos ")
        strSQL.Append("          (  oidC ,  Fecha ,  OD,  OI,  Utero,  Vagina,  Veterinario,  Observaciones, ")
        strSQL.Append("             StatusAborto ,  StatusFoliculo , StatusReabsorcion,  StatusVacia,  StatusOvulo,  StatusPreñada) ")
        strSQL.Append("VALUES    ( @oidC , @Fecha , @OD, @OI, @Utero, @Vagina, @Veterinario, @Observaciones, ")
        strSQL.Append("            @StatusAborto , @StatusFoliculo , @StatusReabsorcion,  @StatusVacia,  @StatusOvulo,  @StatusPreñada) ")

        comm.CommandText = strSQL.ToString

        Dim idNumerico As Object
        Try

            With cr
                ' The fourteen Add calls follow the placeholder order in VALUES, which OleDb
                ' requires because it binds parameters by position.
                comm.Parameters.Add("@oidC", .oidCaballo)
                If .Fecha = Nothing Then
                    comm.Parameters.Add("@Fecha", DBNull.Value)
                Else
                    ' Only the date part is stored, so any time of day on Fecha is dropped; an
                    ' unset Fecha becomes NULL.
                    comm.Parameters.Add("@Fecha", .Fecha.Date)
                End If
                comm.Parameters.Add("@OD", .OvarioDerecho)
                comm.Parameters.Add("@OI", .OvarioIzquierdo)
                comm.Parameters.Add("@Utero", .Utero)
                comm.Parameters.Add("@Vagina", .Vagina)
                comm.Parameters.Add("@Veterinario", .Veterinario)
                comm.Parameters.Add("@Observaciones", .Observaciones)
                comm.Parameters.Add("@StatusAborto", .StatusAborto)
                comm.Parameters.Add("@StatusFoliculo", .StatusFoliculo)
                comm.Parameters.Add("@StatusReabsorcion", .StatusReabsorcion)
                comm.Parameters.Add("@StatusVacia", .StatusVacia)
                comm.Parameters.Add("@StatusOvulo", .StatusOvulo)
                comm.Parameters.Add("@StatusPreñada", .StatusPreñada)

            End With

            comm.ExecuteNonQuery()

            ' Reusing the same command keeps the same connection, on which @@identity returns the
            ' identity generated by the INSERT just executed, so no other command may run on it in
            ' between.
            comm.CommandText = "SELECT @@identity;"
            idNumerico = comm.ExecuteScalar()

            ' The generated id is written back onto the object passed in, so the caller can later
            ' update or delete it without reloading.
            cr.idControlReproductivo = idNumerico

        Catch ex As Exception
            Throw New Exception("Problemas al guardar ControlReproductivo: " & ex.Message, ex)
        End Try

    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim cr As ControlReproductivo = CType(obj, ControlReproductivo)
        Dim comm As New OleDbCommand
        Dim strSQL As New System.Text.StringBuilder

        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        strSQL.Append("UPDATE [ControlesReproductivos] ")
        strSQL.Append("SET    [oidC] = @oidC, [Fecha] = @Fecha, [OD] = @OD, [OI] = @OI, ")
        strSQL.Append("       [Utero] = @Utero, [Vagina] = @Vagina, [Veterinario] = @Veterinario, [Observaciones] = @Observaciones, ")
        strSQL.Append("       [StatusAborto] = @StatusAborto ,[StatusFoliculo] =  @StatusFoliculo , [StatusReabsorcion] =  @StatusReabsorcion, ")
        strSQL.Append("       [StatusVacia] =  @StatusVacia, [StatusOvulo] =  @StatusOvulo, [StatusPreñada] =  @StatusPreñada ")
        ' @idControl is the last placeholder, so its parameter is added last below.
        strSQL.Append(" WHERE [idControl] = @idControl ")

        comm.CommandText = strSQL.ToString
        comm.CommandType = CommandType.Text


        Try
            With cr
                comm.Parameters.Add("@oidC", .oidCaballo)
                If .Fecha = Nothing Then
                    comm.Parameters.Add("@Fecha", DBNull.Value)
                Else
                    comm.Parameters.Add("@Fecha", .Fecha.Date)
                End If
                comm.Parameters.Add("@OD", .OvarioDerecho)
                comm.Parameters.Add("@OI", .OvarioIzquierdo)
                comm.Parameters.Add("@Utero", .Utero)
                comm.Parameters.Add("@Vagina", .Vagina)
                comm.Parameters.Add("@Veterinario", .Veterinario)
                comm.Parameters.Add("@Observaciones", .Observaciones)
                comm.Parameters.Add("@StatusAborto", .StatusAborto)
                comm.Parameters.Add("@StatusFoliculo", .StatusFoliculo)
                comm.Parameters.Add("@StatusReabsorcion", .StatusReabsorcion)
                comm.Parameters.Add("@StatusVacia", .StatusVacia)
                comm.Parameters.Add("@StatusOvulo", .StatusOvulo)
                comm.Parameters.Add("@StatusPreñada", .StatusPreñada)
                ' Added last to match the WHERE placeholder under OleDb's positional binding.
                comm.Parameters.Add("@idControl", .idControlReproductivo)
            End With

            comm.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar ControlReproductivo: " & ex.Message, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Fecha is the only column checked for DBNull and becomes Nothing when it is NULL. Every other
    ''' column is assigned directly and relies on implicit conversion from the row value.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pControlReproductivo As ControlReproductivo)

        With pControlReproductivo
            If pRow.Item("Fecha") Is DBNull.Value Then
                .Fecha = Nothing
            Else
                .Fecha = pRow.Item("Fecha")
            End If
            .idControlReproductivo = pRow.Item("idControl")
            .oidCaballo = pRow.Item("oidC")
            .OvarioDerecho = pRow.Item("OD")
            .OvarioIzquierdo = pRow.Item("OI")
            .Utero = pRow.Item("Utero")
            .Vagina = pRow.Item("Vagina")
            .Veterinario = pRow.Item("Veterinario")
            .Observaciones = pRow.Item("Observaciones")
            .StatusVacia = pRow.Item("StatusVacia")
            .StatusReabsorcion = pRow.Item("StatusReabsorcion")
            .StatusPreñada = pRow.Item("StatusPreñada")
            .StatusOvulo = pRow.Item("StatusOvulo")
            .StatusFoliculo = pRow.Item("StatusFoliculo")
            .StatusAborto = pRow.Item("StatusAborto")

        End With

    End Sub
#End Region
#Region "Metodos Broker"
    ''' <summary>
    ''' Unlike the other methods here, this one has no Try block, so provider errors reach the
    ''' caller unwrapped. Each row becomes a new object keyed in the Collection by its id, which is
    ''' converted to the string key, and a Nothing filter returns the whole table.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim comm As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim segObjetoTemp As ControlReproductivo
        Dim tblControlReproductivo As New DataTable
        Dim coleccion As New Collection

        comm.Connection = ManagerBD.GetInstance.GetCONEXION
        If filtro Is Nothing Then
            comm.CommandText = "SELECT * FROM ControlesReproductivos"
        Else
            comm.CommandText = "SELECT * FROM ControlesReproductivos " & filtro.GetSentenciaWHERE
        End If
        da.SelectCommand = comm
        da.Fill(tblControlReproductivo)
        Dim row As DataRow
        For Each row In tblControlReproductivo.Rows
            segObjetoTemp = New ControlReproductivo
            RowToObjeto(row, segObjetoTemp)
            coleccion.Add(segObjetoTemp, segObjetoTemp.idControlReproductivo, , )
        Next row
        Return coleccion
    End Function

#End Region
End Class
