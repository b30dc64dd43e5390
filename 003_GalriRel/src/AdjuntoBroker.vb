' Persists Adjunto objects in the Adjuntos table through the Broker overrides, all running on the
' one shared connection from ManagerBD. TablaAObjeto and Leer fill objects from rows via
' RowToObjeto, while insert and update turn the object back into positional OleDb parameters. A
' Fecha of DateTime.MinValue stands for a NULL column in both directions. After an insert, the new
' autonumber is read back into idAdjunto.
Imports System.Data.OleDb
Imports System.Text

Public Class AdjuntoBroker
    Inherits Broker

#Region "Leer"

    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)

        Dim Tabla As New DataTable
        Dim adapter As OleDbDataAdapter
        Dim cmd As New OleDbCommand
        Dim oAdjunto As Adjunto
        Dim select_st As New System.Text.StringBuilder

        oAdjunto = obj

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        select_st.Append("SELECT * FROM Adjuntos WHERE idAdjunto = @idAdjunto ")
        cmd.CommandText = select_st.ToString

        cmd.Parameters.Add("@idAdjunto", oAdjunto.idAdjunto)

        adapter = New OleDbDataAdapter(cmd)
        adapter.Fill(Tabla)

        ' Exactly one row is required; zero rows and several rows both raise the same not-found
        ' exception.
        If Tabla.Rows.Count = 1 Then
            RowToObjeto(Tabla.Rows(0), oAdjunto)
        Else
            Throw New Exception("El adjunto no se encuentra")
        End If

    End Sub

#End Region

    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean

        Dim cmd As New OleDbCommand

        Dim oAdjunto As Adjunto
        oAdjunto = CType(obj, Adjunto)

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.CommandText = "DELETE FROM Adjuntos WHERE idAdjunto = @idAdjunto "
        cmd.Parameters.Add("@idAdjunto", oAdjunto.idAdjunto)

        ' Reports True when at least one row was removed, so deleting an id that is already gone
        ' returns False rather than failing.
        If cmd.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

#Region "Update"

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)

        Dim lCommand As New OleDbCommand()
        Dim lUpdate As New StringBuilder
        Dim oAdjunto As Adjunto

        oAdjunto = CType(obj, Adjunto)

        lCommand.Connection = ManagerBD.GetInstance().GetCONEXION()

        lUpdate.Append("UPDATE Adjuntos ")
        lUpdate.Append("SET   oidC = @oidC, Nombre = @Nombre, Ubicacion = @Ubicacion, ")
        lUpdate.Append("      Fecha = @Fecha, Extension = @Extension ")
        lUpdate.Append("WHERE idAdjunto = @idAdjunto ")

        lCommand.CommandText = lUpdate.ToString()

        Try
            With oAdjunto
                ' OleDb binds parameters by position, not by name, so these Add calls must follow
                ' the order of the placeholders in the SQL, with idAdjunto last to match the WHERE
                ' clause.
                lCommand.Parameters.Add("@oidC", .oidC)
                lCommand.Parameters.Add("@Nombre", .Nombre)
                lCommand.Parameters.Add("@Ubicacion", .Ubicacion)
                ' MinValue is the in-memory marker for no date; it is stored as NULL, and
                ' RowToObjeto turns NULL back into MinValue.
                If .Fecha = DateTime.MinValue Then
                    lCommand.Parameters.Add("@Fecha", DBNull.Value)
                Else
                    lCommand.Parameters.Add("@Fecha", .Fecha)
                End If
                lCommand.Parameters.Add("@Extension", .Extension)
                lCommand.Parameters.Add("@idAdjunto", .idAdjunto)
            End With
            lCommand.ExecuteNonQuery()
        Catch e As Exception
            Throw New Exception("Problemas al modificar Adjunto: " + e.Message, e)
        End Try

    End Sub

#End Region

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)

        Dim lCommand As New OleDbCommand()
        Dim lInsert As New System.Text.StringBuilder
        Dim oAdjunto As Adjunto

        oAdjunto = CType(obj, Adjunto)

        lCommand.Connection = ManagerBD.GetInstance().GetCONEXION()

        lInsert.Append("INSERT INTO Adjuntos ")
        lInsert.Append("          (oidC , Nombre, Ubicacion , Fecha , Extension) ")
        lInsert.Append("VALUES    (@oidC, @Nombre, @Ubicacion, @Fecha, @Extension)")

        lCommand.CommandText = lInsert.ToString

        Dim cant As Integer
        Try
            With oAdjunto
                lCommand.Parameters.Add("@oidC", .oidC)
                lCommand.Parameters.Add("@Nombre", .Nombre)
                lCommand.Parameters.Add("@Ubicacion", .Ubicacion)
                If .Fecha = DateTime.MinValue Then
                    lCommand.Parameters.Add("@Fecha", DBNull.Value)
                Else
                    lCommand.Parameters.Add("@Fecha", .Fecha)
                End If
                lCommand.Parameters.Add("@Extension", .Extension)
            End With

            cant = lCommand.ExecuteNonQuery()

            ' @@identity is read on the same shared connection, so it returns the autonumber this
            ' INSERT just generated. It is fetched only when exactly one row went in; otherwise
            ' idAdjunto keeps its old value.
            If cant = 1 Then

                Dim o As Object

                lCommand.CommandText = "SELECT @@identity;"
                o = lCommand.ExecuteScalar()

                oAdjunto.idAdjunto = CType(o, Integer)

            End If
        Catch e As Exception
            Throw New Exception("Problemas al guardar Imagen: " + e.Message, e)
        End Try

    End Sub

    ''' <summary>
    ''' Copies one Adjuntos row into the given object in place. idAdjunto is written to both
    ''' idAdjunto and oid, and only Fecha and Nombre are checked for NULL, with a NULL Nombre
    ''' becoming an empty string.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pAdjunto As Adjunto)
        Dim oAdjunto As Adjunto
        oAdjunto = pAdjunto

        With oAdjunto
            .idAdjunto = pRow.Item("idAdjunto")
            .oid = pRow.Item("idAdjunto")
            .oidC = pRow.Item("oidC")
            .Ubicacion = pRow.Item("Ubicacion")
            If TypeOf (pRow.Item("Fecha")) Is System.DBNull Then .Fecha = DateTime.MinValue Else .Fecha = pRow.Item("Fecha")
            .Extension = pRow.Item("Extension")
            If TypeOf (pRow.Item("Nombre")) Is System.DBNull Then
                .Nombre = ""
            Else
                .Nombre = pRow.Item("Nombre")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Without an ordenarPor on the filtro, the list is ordered by Fecha.
    ''' </summary>
    Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim vColAdjuntos As New Collection

        Dim vSelectCommand As New OleDbCommand
        Dim vDataAdapter As New OleDbDataAdapter

        Dim vTabla As New DataTable

        vSelectCommand.Connection = ManagerBD.GetInstance.GetCONEXION

        ' With no filter every attachment is returned oldest first. With a filter, the filter
        ' supplies the WHERE, and Fecha ASC is used only when the filter has no ordering of its
        ' own.
        If filtro Is Nothing Then
            vSelectCommand.CommandText = "SELECT * FROM Adjuntos ORDER BY Fecha ASC"
        Else
            vSelectCommand.CommandText = "SELECT * FROM Adjuntos " & filtro.GetSentenciaWHERE("Fecha ASC")
        End If

        vDataAdapter.SelectCommand = vSelectCommand

        vDataAdapter.Fill(vTabla)

        For Each vRow As DataRow In vTabla.Rows
            Dim oAdjunto As New Adjunto
            RowToObjeto(vRow, oAdjunto)
            ' The Collection is keyed by oid, which RowToObjeto sets from idAdjunto, so each
            ' attachment can be looked up by its id as a string; a repeated key would make Add
            ' throw.
            vColAdjuntos.Add(oAdjunto, oAdjunto.oid)
        Next

        Return vColAdjuntos
    End Function


End Class
