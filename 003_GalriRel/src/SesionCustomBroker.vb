' Saves training sessions in the SesionesCustom table and keeps the session's detail, an
' EsquemaEntrenamiento, as an XML string in the DatosSesion column. Insert and update serialize it
' with WriteXml into a string, and RowToObjeto rebuilds it with ReadXml, so both sides depend on
' the same XML layout. Sessions are identified by idSesion, which is used for loading, deleting
' and updating and as the key in Leer's collection.
Imports System.Text
Imports System.IO

Public Class SesionCustomBroker
    Inherits Broker

    ''' <summary>
    ''' Loads the row whose idSesion equals idSesionEntrenamientoCustom into the passed object; zero
    ''' or several rows raise an exception.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim cmdBusca As OleDb.OleDbCommand
        Dim daSes As OleDb.OleDbDataAdapter
        Dim SesCustom As SesionCustom

        SesCustom = DirectCast(obj, SesionCustom)

        cmdBusca = New OleDb.OleDbCommand
        Dim sql As New StringBuilder
        cmdBusca.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("SELECT * FROM SesionesCustom WHERE idSesion = @idSesion ")
        cmdBusca.CommandText = sql.ToString
        cmdBusca.Parameters.Add("@idSesion", SesCustom.idSesionEntrenamientoCustom)
        Dim dtbSes As New DataTable
        daSes = New OleDb.OleDbDataAdapter(cmdBusca)
        daSes.Fill(dtbSes)
        If dtbSes.Rows.Count = 1 Then
            Me.RowToObjeto(dtbSes.Rows(0), SesCustom)
        Else
            Throw New Exception("La sesion no se encuentra")
        End If
    End Sub


    ''' <summary>
    ''' Always returns False, so no session is ever reported as already stored.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reports whether a row with that idSesion was deleted.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim cmd As OleDb.OleDbCommand
        Dim sesCus As SesionCustom

        sesCus = DirectCast(obj, SesionCustom)
        cmd = New OleDb.OleDbCommand
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.CommandText = "DELETE FROM SesionesCustom WHERE idSesion = @idSesion "
        cmd.Parameters.Add("@idSesion", sesCus.idSesionEntrenamientoCustom)
        If cmd.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' idSesion is not in the column list, so the database supplies it.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim cmdEstadistica As OleDb.OleDbCommand
        Dim sql As New StringBuilder
        Dim sesCus As SesionCustom

        sesCus = DirectCast(obj, SesionCustom)
        cmdEstadistica = New OleDb.OleDbCommand
        cmdEstadistica.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO SesionesCustom ")
        sql.Append("          (oidEntrenamiento , Fecha , DatosSesion,  Entrenador,  ObservacionesGenerales )")
        sql.Append("VALUES    (@oidEntrenamiento ,@Fecha, @DatosSesion, @Entrenador, @ObservacionesGenerales )")

        cmdEstadistica.CommandText = sql.ToString

        Try
            Dim SB As Text.StringBuilder
            Dim SW As System.IO.StringWriter

            ' WriteXml writes into SB through the StringWriter, and the whole text becomes the
            ' @DatosSesion value; the parameters follow the column order because OleDb binds by
            ' position.
            SB = New Text.StringBuilder
            SW = New StringWriter(SB)
            sesCus.DatosDeLaSesion.WriteXml(SW)
            cmdEstadistica.Parameters.Add("@oidEntrenamiento", sesCus.oidEntrenamiento)
            cmdEstadistica.Parameters.Add("@Fecha", sesCus.Fecha)
            cmdEstadistica.Parameters.Add("@DatosSesion", SB.ToString)
            cmdEstadistica.Parameters.Add("@Entrenador", sesCus.Entrenador)
            cmdEstadistica.Parameters.Add("@ObservacionesGenerales", sesCus.ObservacionesGenerales)

            cmdEstadistica.ExecuteNonQuery()
        Catch Ex As Exception
            Throw New Exception("Problemas al guardar Sesion Personaliza: " & Ex.Message, Ex)
        End Try
    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)

        Dim cmdSesion As OleDb.OleDbCommand
        Dim sql As New StringBuilder
        Dim SesCus As SesionCustom

        SesCus = obj

        cmdSesion = New OleDb.OleDbCommand
        cmdSesion.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("UPDATE [SesionesCustom] ")
        sql.Append("SET   [oidEntrenamiento] = @oidEntrenamiento, [Fecha] = @Fecha, ")
        sql.Append("      [DatosSesion] = @DatosSesion, ")
        sql.Append("      [Entrenador] = @Entrenador, ")
        sql.Append("      [ObservacionesGenerales] = @ObservacionesGenerales ")
        sql.Append("WHERE [idSesion] = @idSesion ")

        cmdSesion.CommandText = sql.ToString
        cmdSesion.CommandType = CommandType.Text
        Try
            Dim SB As Text.StringBuilder
            Dim SW As System.IO.StringWriter

            SB = New Text.StringBuilder
            SW = New StringWriter(SB)
            SesCus.DatosDeLaSesion.WriteXml(SW)
            cmdSesion.Parameters.Add("@oidEntrenamiento", SesCus.oidEntrenamiento)
            ' Only the date part of Fecha is stored on update, so any time of day is dropped,
            ' whereas insert passes Fecha unchanged.
            cmdSesion.Parameters.Add("@Fecha", SesCus.Fecha.Date)
            cmdSesion.Parameters.Add("@DatosSesion", SB.ToString)
            cmdSesion.Parameters.Add("@Entrenador", SesCus.Entrenador)
            cmdSesion.Parameters.Add("@ObservacionesGenerales", SesCus.ObservacionesGenerales)
            ' @idSesion goes last to match its place in the WHERE clause.
            cmdSesion.Parameters.Add("@idSesion", SesCus.idSesionEntrenamientoCustom)

            cmdSesion.ExecuteNonQuery()
        Catch Ex As Exception
            Throw New Exception("Problemas al modificar Sesion Personalizada: " + Ex.Message, Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fecha, Entrenador and ObservacionesGenerales are copied without null checks; only
    ''' DatosSesion is tested for null.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pSesion As SesionCustom)
        With pSesion
            .oidEntrenamiento = pRow("oidEntrenamiento")
            .idSesionEntrenamientoCustom = pRow("idSesion")
            .Fecha = pRow("Fecha")
            .Entrenador = pRow("Entrenador")
            .ObservacionesGenerales = pRow("ObservacionesGenerales")

            ' A null DatosSesion yields an empty EsquemaEntrenamiento, so callers get an object
            ' rather than Nothing.
            If pRow("DatosSesion") Is DBNull.Value Then
                .DatosDeLaSesion = New EsquemaEntrenamiento
            Else
                Dim EE As New EsquemaEntrenamiento
                Dim SR As New StringReader(pRow("DatosSesion"))
                EE.ReadXml(SR)
                .DatosDeLaSesion = EE
            End If

        End With
    End Sub

    ''' <summary>
    ''' Returns all sessions, or those matching the filter's WHERE text, keyed by
    ''' idSesionEntrenamientoCustom; a repeated key would make Collection.Add throw.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim sesCus As SesionCustom
        Dim cmdBuscar As New OleDb.OleDbCommand
        Dim daSesiones As New OleDb.OleDbDataAdapter
        Dim drwSesiones As DataRow
        Dim dtbSesiones As New DataTable
        Dim colSesCus As New Collection

        cmdBuscar.Connection = ManagerBD.GetInstance.GetCONEXION
        If filtro Is Nothing Then
            cmdBuscar.CommandText = "SELECT * FROM SesionesCustom"
        Else
            cmdBuscar.CommandText = "SELECT * FROM SesionesCustom " & filtro.GetSentenciaWHERE
        End If
        daSesiones.SelectCommand = cmdBuscar
        daSesiones.Fill(dtbSesiones)
        For Each drwSesiones In dtbSesiones.Rows
            sesCus = New SesionCustom
            Me.RowToObjeto(drwSesiones, sesCus)
            colSesCus.Add(sesCus, sesCus.idSesionEntrenamientoCustom)
        Next
        Return colSesCus
    End Function

End Class
