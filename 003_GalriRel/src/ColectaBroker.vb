' Maps Colecta objects to and from the Colectas table with the same Broker hooks as the other
' brokers, each command using the shared ManagerBD connection. ExisteEnBD always returns False, so
' no duplicate check applies to collections. After an insert, the generated idColecta is read back
' into the object. A null Fecha is read as the default date, and on insert and update that default
' date is written back as DBNull, so an unset date round-trips as null.
Imports System.Data.OleDb

Public Class ColectaBroker
    Inherits Broker

#Region "Metodos Obligatorios"

    ''' <summary>
    ''' Fills the given instance in place from the row with its idColecta. Any count other than
    ''' exactly one row raises an exception.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim vColecta As Colecta

        vColecta = obj
        Dim cmd As New OleDbCommand
        Dim sql As New System.Text.StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("SELECT * FROM Colectas WHERE idColecta = @idColecta ")
        cmd.CommandText = sql.ToString

        cmd.Parameters.Add("@idColecta", vColecta.idColecta)

        Dim vDT As New DataTable
        Dim vDA As New OleDbDataAdapter(cmd)
        vDA.Fill(vDT)

        If (vDT.Rows.Count = 1) Then
            RowToObjeto(vDT.Rows(0), vColecta)
        Else
            Throw New Exception("No se encuentra la Colecta")
        End If

    End Sub

    'No se usa para colectas, siempre se crea (x definicion)
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Return False
    End Function

#End Region

#Region "Metodos Necesarios"
    ''' <summary>
    ''' Returns False when no row had this idColecta, and True once a row was removed.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim vColecta As Colecta

        vColecta = obj
        Dim cmd As OleDbCommand = New OleDbCommand
        Dim sql As String

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql = "DELETE FROM Colectas WHERE idColecta = @idColecta "
        cmd.CommandText = sql

        cmd.Parameters.Add("@idColecta", vColecta.idColecta)

        If cmd.ExecuteNonQuery() = 0 Then
            Return False
        End If

        Return True
    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)

        Dim vColecta As Colecta
        vColecta = obj

        Dim cmd As New OleDbCommand
        Dim sql As New System.Text.StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO Colectas ")
        sql.Append("          ( oidC, Fecha, CantidadDosis, Diluyente, Responsable, Observaciones ) ")
        sql.Append("VALUES    ( @oidC, @Fecha, @CantidadDosis, @Diluyente, @Responsable, @Observaciones )")

        cmd.CommandText = sql.ToString

        Try
            ' OLE DB binds these by position, so they are added in the column order of the INSERT.
            cmd.Parameters.Add("@oidC", vColecta.oidCaballo)
            ' CDate(Nothing) is the DateTime default value, used as the marker for no date. Any
            ' other value is stored with its time part dropped by .Date.
            If (vColecta.Fecha = CDate(Nothing)) Then
                cmd.Parameters.Add("@Fecha", DBNull.Value)
            Else
                cmd.Parameters.Add("@Fecha", CDate(vColecta.Fecha.Date))
            End If
            cmd.Parameters.Add("@CantidadDosis", vColecta.CantidadDosis)
            cmd.Parameters.Add("@Diluyente", vColecta.Diluyente)
            cmd.Parameters.Add("@Responsable", vColecta.Responsable)
            cmd.Parameters.Add("@Observaciones", vColecta.Observaciones)

            ' The new key is fetched only when exactly one row was inserted. @@identity reports
            ' the last identity generated on this connection, so it must run on the same
            ' connection right after the insert.
            If cmd.ExecuteNonQuery() = 1 Then
                cmd.CommandText = "SELECT @@identity;"
                Dim newID As Object = cmd.ExecuteScalar()
                ' Only idColecta receives the new key; oid is left as it was.
                vColecta.idColecta = CInt(newID)
            End If
        Catch ex As Exception
            Throw New Exception("Problemas al guardar la Colecta: " + ex.Message, ex)
        End Try
    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)

        Dim vColecta As Colecta
        vColecta = obj

        Dim cmd As New OleDbCommand
        Dim sql As New System.Text.StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("UPDATE [Colectas] ")
        sql.Append("SET    [oidC] = @oidC, [Fecha] = @Fecha , [CantidadDosis] = @CantidadDosis,  ")
        sql.Append("       [Diluyente] = @Diluyente, [Responsable] = @Responsable, [Observaciones] = @Observaciones ")
        sql.Append("WHERE [idColecta] = @idColecta ")

        cmd.CommandText = sql.ToString
        cmd.CommandType = CommandType.Text

        Try
            With vColecta
                cmd.Parameters.Add("@oidC", .oidCaballo)
                If (.Fecha = CDate(Nothing)) Then
                    cmd.Parameters.Add("@Fecha", DBNull.Value)
                Else
                    cmd.Parameters.Add("@Fecha", .Fecha)
                End If
                cmd.Parameters.Add("@CantidadDosis", .CantidadDosis)
                cmd.Parameters.Add("@Diluyente", .Diluyente)
                cmd.Parameters.Add("@Responsable", .Responsable)
                cmd.Parameters.Add("@Observaciones", .Observaciones)
                cmd.Parameters.Add("@idColecta", .idColecta)
            End With

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception("Problemas al modificar Colecta: " + ex.Message, ex)
        End Try

    End Sub
#End Region

#Region "Metodos Especificos"
    ''' <summary>
    ''' Both oid and idColecta come from the idColecta column. A null Fecha becomes the default
    ''' date, which the insert and update map back to DBNull.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pColecta As Colecta)
        With pColecta
            .oid = pRow("idColecta")
            .idColecta = pRow("idColecta")
            .oidCaballo = pRow("oidC")
            .CantidadDosis = pRow("CantidadDosis")
            .Diluyente = pRow("Diluyente")
            .Responsable = pRow("Responsable")
            .Observaciones = pRow("Observaciones")
            If pRow("Fecha") Is DBNull.Value Then
                .Fecha = CDate(Nothing)
            Else
                .Fecha = pRow("Fecha")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same filter rule as the category query: the text from GetSentenciaWHERE is appended
    ''' verbatim, and Nothing reads every row.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim mgDatos As Collection
        mgDatos = New Collection

        Dim resulSet As DataTable
        Dim cmd As OleDbCommand = New OleDbCommand
        Dim da As OleDbDataAdapter = New OleDbDataAdapter()

        resulSet = New DataTable

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        If (filtro Is Nothing) Then
            cmd.CommandText = "SELECT * FROM Colectas"
        Else
            cmd.CommandText = "SELECT * FROM Colectas " & filtro.GetSentenciaWHERE()
        End If
        da.SelectCommand = cmd


        da.Fill(resulSet)

        ' Crear el objeto 
        For Each row As DataRow In resulSet.Rows
            Dim pColecta As Colecta
            pColecta = New Colecta
            RowToObjeto(row, pColecta)
            ' The key is the id converted to text with CStr. A repeated idColecta would make Add
            ' raise an error, since keys must be unique.
            mgDatos.Add(pColecta, CStr(pColecta.idColecta))
        Next

        Return mgDatos

    End Function
#End Region
End Class
