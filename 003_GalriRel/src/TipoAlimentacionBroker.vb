' Persists TipoAlimentacion objects in the TipoComidas table, where idTipoComida is the key and
' idCategoriaAlimentacion groups the types. The Broker overrides handle single rows identified by
' oidTipoAlimentacion. The two public queries list the types of one category, either as
' TipoAlimentacion objects or as a two-column DataTable for a combo box. All column-to-property
' mapping goes through RowToObjeto, and every command uses the connection from
' ManagerBD.GetInstance.GetCONEXION.
Imports System.Data
Imports System.Data.OleDb
Imports System.Text
Public Class TipoAlimentacionBroker
    Inherits Broker
    ''' <summary>
    ''' Loads by idTipoComida. When the key matches zero or several rows, nothing is loaded and no
    ''' exception is raised, because setting the local variable to Nothing does not reach the
    ''' caller's object.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim pTipoAlimentacion As TipoAlimentacion
        pTipoAlimentacion = CType(obj, TipoAlimentacion)
        Dim cmd As New OleDbCommand()
        Dim sql As New StringBuilder
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        sql.Append("SELECT * FROM TipoComidas WHERE idTipoComida = @idTipoComida ")
        cmd.CommandText = sql.ToString()
        cmd.Parameters.Add("@idTipoComida", pTipoAlimentacion.oidTipoAlimentacion)

        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(dt)
        If dt.Rows.Count = 1 Then
            RowToObjeto(dt.Rows(0), pTipoAlimentacion)
        Else
            pTipoAlimentacion = Nothing
        End If
    End Sub
    ''' <summary>
    ''' A type counts as a duplicate when another row has the same Nombre in the same category. When
    ''' oid is Indefinido every match counts; otherwise rows whose idTipoComida equals
    ''' oidTipoAlimentacion are left out. Example: renaming type 5 to a name that type 8 already
    ''' uses in the same category counts 1 and returns True.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim pTipoAlimentacion As TipoAlimentacion
        pTipoAlimentacion = CType(obj, TipoAlimentacion)
        ExisteEnBD = False
        Dim cmd As New OleDbCommand()
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.Parameters.Add("@Nombre", pTipoAlimentacion.Nombre)
        cmd.Parameters.Add("@idCategoriaAlimentacion", pTipoAlimentacion.Categoria)
        cmd.Parameters.Add("@idTipoAlimentacion", pTipoAlimentacion.oidTipoAlimentacion)
        If pTipoAlimentacion.oid = "Indefinido" Then
            cmd.CommandText = "SELECT COUNT(*) FROM TipoComidas WHERE Nombre = @Nombre AND idCategoriaAlimentacion = @idCategoriaAlimentacion"
        Else
            cmd.CommandText = "SELECT COUNT(*) FROM TipoComidas WHERE Nombre = @Nombre AND idCategoriaAlimentacion = @idCategoriaAlimentacion " & _
                              "AND idTipoComida <> @idTipoAlimentacion "
        End If
        Dim cant As Integer
        cant = CType(cmd.ExecuteScalar, Integer)
        If cant >= 1 Then
            ExisteEnBD = True
        End If

        Return ExisteEnBD
    End Function
    ''' <summary>
    ''' True only when a row with that idTipoComida was removed.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim pTipoAlimentacion As TipoAlimentacion
        pTipoAlimentacion = CType(obj, TipoAlimentacion)

        Dim cmd As New OleDbCommand()
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.CommandText = "DELETE FROM TipoComidas WHERE idTipoComida = @idTipoComida "
        cmd.Parameters.Add("@idTipoComida", pTipoAlimentacion.oidTipoAlimentacion)

        If cmd.ExecuteNonQuery() = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Inserts only the category and the name; idTipoComida is not part of the INSERT, and this
    ''' method leaves the object's oidTipoAlimentacion unchanged.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim pTipoAlimentacion As TipoAlimentacion
        pTipoAlimentacion = CType(obj, TipoAlimentacion)

        Dim cmd As New OleDbCommand()
        Dim sql As New StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        sql.Append("INSERT INTO TipoComidas ")
        sql.Append("          ( idCategoriaAlimentacion, Nombre ) ")
        sql.Append("VALUES    ( @idCategoriaAlimentacion, @Nombre )")
        cmd.CommandText = sql.ToString()

        Try
            With pTipoAlimentacion
                cmd.Parameters.Add("@idCategoriaAlimentacion", .Categoria)
                cmd.Parameters.Add("@Nombre", .Nombre)
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al guardar Tipo de Competencia: " & ex.Message, ex)
        End Try

    End Sub
    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim pTipoAlimentacion As TipoAlimentacion
        pTipoAlimentacion = CType(obj, TipoAlimentacion)

        Dim cmd As New OleDbCommand()
        Dim sql As New StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        sql.Append("UPDATE [TipoComidas] ")
        sql.Append("SET    [Nombre] = @Nombre ")
        sql.Append("WHERE [idTipoComida] = @idTipoComida ")
        cmd.CommandText = sql.ToString()
        cmd.CommandType = CommandType.Text

        Try
            With pTipoAlimentacion
                cmd.Parameters.Add("@Nombre", .Nombre)
                cmd.Parameters.Add("@idTipoComida", .oidTipoAlimentacion)
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar el tipo de alimentación: " & ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads Categoria as an Integer from idCategoriaAlimentacion and the key as text; no column is
    ''' checked for DBNull.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, _
                            ByRef pTipoAlimentacion As TipoAlimentacion)
        With pTipoAlimentacion
            .oidTipoAlimentacion = CStr(pRow("idTipoComida"))
            .Nombre = CStr(pRow("Nombre"))
            .Categoria = CInt(pRow("idCategoriaAlimentacion"))
        End With
    End Sub
    ''' <summary>
    ''' Lists the types of one category, keyed in the Collection by oidTipoAlimentacion.
    ''' </summary>
    Public Function Leer(ByVal pIdCategoria As Integer) As Collection

        Dim col As New Collection
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim pTipoAlimentacion As TipoAlimentacion
        Dim row As DataRow
        Dim dt As New DataTable

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.CommandText = "SELECT * FROM TipoComidas WHERE idCategoriaAlimentacion = @idCategoriaAlimentacion"
        cmd.Parameters.Add("@idCategoriaAlimentacion", pIdCategoria)
        da.SelectCommand = cmd
        da.Fill(dt)

        For Each row In dt.Rows
            pTipoAlimentacion = New TipoAlimentacion
            RowToObjeto(row, pTipoAlimentacion)
            col.Add(pTipoAlimentacion, pTipoAlimentacion.oidTipoAlimentacion)
        Next
        Return col
    End Function

    ''' <summary>
    ''' Returns only idTipoComida and Nombre for the category, with a blank first row added.
    ''' </summary>
    Public Function LeerTiposDeAlimentacionCombo(ByVal pIdCategoria As Integer) As DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter

        Dim row As DataRow
        Dim dt As New DataTable

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.CommandText = "SELECT idTipoComida, Nombre FROM TipoComidas WHERE idCategoriaAlimentacion = @idCategoriaAlimentacion "
        cmd.Parameters.Add("@idCategoriaAlimentacion", pIdCategoria)
        da.SelectCommand = cmd
        da.Fill(dt)

        'Agrego una fila vacia
        row = dt.NewRow
        ' The id -1 with an empty name makes index 0 an empty choice, so callers can read a
        ' selected value of -1 as no type chosen. InsertAt(row, 0) puts it first even when the
        ' query returned no rows, so the table is never empty.
        row("idTipoComida") = -1
        row("Nombre") = ""
        dt.Rows.InsertAt(row, 0)

        Return dt
    End Function

End Class
