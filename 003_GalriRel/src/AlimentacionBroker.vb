' Stores feeding plans in the Alimentaciones table and links them to Caballo ids through the
' CaballoAlimentacion table, using the shared ManagerBD connection. WriteXml saves the Comidas
' member as an XML string in the comidasDiarias column, and ReadXml rebuilds it when a row is
' read. Deleting a plan first removes its links. AsignarAlimentacion replaces whatever plan a
' Caballo had with a new one or with none.
Imports System.Data.OleDb

Public Class AlimentacionBroker
    Inherits Broker

#Region "Leer"

    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)

        Dim Tabla As New DataTable
        Dim adapter As OleDbDataAdapter
        Dim cmd As New OleDbCommand
        Dim oAlimentacion As Alimentacion
        Dim select_st As New System.Text.StringBuilder

        oAlimentacion = obj

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        select_st.Append("SELECT * FROM Alimentaciones WHERE idAlimentacion = @idAlimentacion ")
        cmd.CommandText = select_st.ToString

        cmd.Parameters.Add("@idAlimentacion", oAlimentacion.oid)

        adapter = New OleDbDataAdapter(cmd)
        adapter.Fill(Tabla)

        ' Zero matching rows and several matching rows both raise the not-found exception.
        If Tabla.Rows.Count = 1 Then
            RowToObjeto(Tabla.Rows(0), oAlimentacion)
        Else
            Throw New Exception("El Alimentacion no se encuentra")
        End If

    End Sub

#End Region

    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean

        Dim cmd As New OleDbCommand
        Dim Alimentacion As Alimentacion

        Alimentacion = CType(obj, Alimentacion)

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        ' Link rows in CaballoAlimentacion are removed first so no Caballo is left pointing at a
        ' deleted plan; the return value reflects only the second DELETE.
        cmd.CommandText = "DELETE FROM CaballoAlimentacion WHERE idAlimentacion = @idAlimentacion "
        cmd.Parameters.Add("@idAlimentacion", Alimentacion.oid)
        cmd.ExecuteNonQuery()

        cmd.CommandText = "DELETE FROM Alimentaciones WHERE idAlimentacion = @idAlimentacion "
        ' Parameters are cleared and re-added because OleDb binds them by position; reusing the
        ' command without clearing would leave two values for one placeholder.
        cmd.Parameters.Clear()
        cmd.Parameters.Add("@idAlimentacion", Alimentacion.oid)

        If cmd.ExecuteNonQuery() > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

#Region "Update"

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)

        Dim lCommand As New OleDbCommand()
        Dim lUpdate As New System.Text.StringBuilder
        Dim lAlimentacion As Alimentacion

        lAlimentacion = CType(obj, Alimentacion)

        lCommand.Connection = ManagerBD.GetInstance().GetCONEXION()

        lUpdate.Append("UPDATE [Alimentaciones] ")
        lUpdate.Append("SET    [nombre] = @nombre, [descripcion] = @descripcion, [comidasDiarias] = @comidasDiarias ")
        lUpdate.Append("WHERE [idAlimentacion] = @idAlimentacion ")

        lCommand.CommandText = lUpdate.ToString()
        lCommand.CommandType = CommandType.Text

        Try
            With lAlimentacion
                ' Comidas is serialised into a StringBuilder through a StringWriter, and the
                ' resulting XML text is what goes into the comidasDiarias column.
                Dim sb As New System.Text.StringBuilder
                Dim sb2 As New System.IO.StringWriter(sb)
                .Comidas.WriteXml(sb2)

                ' The Add order matches the placeholders (nombre, descripcion, comidasDiarias,
                ' then the WHERE id) because OleDb ignores parameter names.
                lCommand.Parameters.Add("@nombre", .Nombre)
                lCommand.Parameters.Add("@descripcion", .Descripcion)
                lCommand.Parameters.Add("@comidasDiarias", sb.ToString())
                lCommand.Parameters.Add("@idAlimentacion", .oidAlimentacion)
            End With
            lCommand.ExecuteNonQuery()
        Catch e As Exception
            Throw New Exception("Problemas al modificar Asiento: " + e.Message, e)
        End Try

    End Sub

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)

        Dim lCommand As New OleDbCommand()
        Dim lInsert As New System.Text.StringBuilder
        Dim lAlimentacion As Alimentacion

        lAlimentacion = CType(obj, Alimentacion)

        lCommand.Connection = ManagerBD.GetInstance().GetCONEXION()

        lInsert.Append("INSERT INTO Alimentaciones ")
        lInsert.Append("          ( nombre , descripcion , comidasDiarias ) ")
        lInsert.Append("VALUES    (  @nombre, @descripcion, @comidasDiarias)")


        lCommand.CommandText = lInsert.ToString

        Try
            With lAlimentacion
                Dim sb2 As New System.Text.StringBuilder
                Dim sb3 As New System.IO.StringWriter(sb2)
                .Comidas.WriteXml(sb3)

                lCommand.Parameters.Add("@nombre", .Nombre)
                lCommand.Parameters.Add("@descripcion", .Descripcion)
                lCommand.Parameters.Add("@comidasDiarias", sb2.ToString)
            End With

            ' @@identity is read on the same shared connection right after the INSERT, giving the
            ' new autonumber, which is stored in oid as text.
            lCommand.ExecuteNonQuery()

            lCommand.CommandText = "SELECT @@identity;"
            Dim o As Object
            Dim id As Integer
            o = lCommand.ExecuteScalar()
            id = CType(o, Integer)
            lAlimentacion.oid = id.ToString
        Catch e As Exception
            Throw New Exception("Problemas al guardar Asiento: " + e.Message, e)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the object from a row. The ComidasDiarias text is parsed back with ReadXml into a
    ''' fresh ComidasDiarias, so the column must hold XML as written by insert or update.
    ''' Descripcion and Nombre are not checked for NULL.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pAlimentacion As Alimentacion)
        Dim oAlimentacion As Alimentacion
        oAlimentacion = pAlimentacion

        With oAlimentacion
            .oidAlimentacion = pRow.Item("idAlimentacion")
            .Descripcion = pRow.Item("Descripcion")
            .Nombre = pRow.Item("Nombre")
            Dim dt As New ComidasDiarias
            Dim sb As New System.IO.StringReader(pRow.Item("ComidasDiarias"))
            dt.ReadXml(sb)
            .Comidas = dt
        End With
    End Sub

    Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim vColAlimentaciones As New Collection

        Dim vSelectCommand As New OleDbCommand
        Dim vDataAdapter As New OleDbDataAdapter

        Dim vTabla As New DataTable

        vSelectCommand.Connection = ManagerBD.GetInstance.GetCONEXION

        If filtro Is Nothing Then
            vSelectCommand.CommandText = "SELECT * FROM Alimentaciones"
        Else
            ' The filter's WHERE and ORDER BY text is appended as is; without a filter no order is
            ' requested.
            vSelectCommand.CommandText = "SELECT * FROM Alimentaciones " & filtro.GetSentenciaWHERE()
        End If

        vDataAdapter.SelectCommand = vSelectCommand

        vDataAdapter.Fill(vTabla)

        For Each vRow As DataRow In vTabla.Rows
            Dim oAlimentacion As New Alimentacion
            RowToObjeto(vRow, oAlimentacion)
            vColAlimentaciones.Add(oAlimentacion, oAlimentacion.oid)
        Next

        Return vColAlimentaciones
    End Function

    ''' <summary>
    ''' Gives a Caballo at most one plan through this method. Every existing link for oidCaballo is
    ''' deleted, then one new link is inserted. Passing -1 as idAlimentacion only removes the links.
    ''' </summary>
    Public Sub AsignarAlimentacion(ByVal idAlimentacion As Integer, ByVal oidCaballo As String)
        Dim cms As New OleDbCommand

        cms.Connection = ManagerBD.GetInstance.GetCONEXION

        'Primero borramos la alimentacion existente
        cms.CommandText = "DELETE FROM CaballoAlimentacion WHERE oidCaballo = @oidCaballo "
        cms.Parameters.Add("@oidCaballo", oidCaballo)
        cms.ExecuteNonQuery()

        'Ingresamos la alimentacion
        If idAlimentacion <> -1 Then
            cms.CommandText = "INSERT INTO CaballoAlimentacion (oidCaballo, idAlimentacion) " & _
                              "VALUES ( @oidCaballo, @idAlimentacion)"
            ' The DELETE's parameter is cleared so the positional OleDb parameters line up with
            ' the two placeholders of the INSERT.
            cms.Parameters.Clear()
            cms.Parameters.Add("@oidCaballo", oidCaballo)
            cms.Parameters.Add("@idAlimentacion", idAlimentacion)
            cms.ExecuteNonQuery()
        End If

    End Sub

End Class
