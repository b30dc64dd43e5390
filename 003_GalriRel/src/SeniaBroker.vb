' Maps señas between the Senias table and Senia objects over the shared OleDb connection from
' ManagerBD. The Broker overrides load one seña by idSenia, check for a duplicate name and type,
' delete, insert and update; Leer and LeerSeniasCombo return lists for a filter. RowToObjeto is
' the one place that copies a row's columns onto a Senia, so a column change means updating it and
' the SQL texts together. Insert reads back the generated idSenia, which update and delete then
' match on.
Imports System.Text

Public Class SeniaBroker
    Inherits Broker


#Region "Metodos Abstractos"

    ''' <summary>
    ''' Fills the passed Senia in place from the row whose idSenia equals its oidSenia; zero or
    ''' several matching rows both raise an exception instead of leaving the object half loaded.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim cmdBuscarSenia As OleDb.OleDbCommand
        Dim sql As StringBuilder
        Dim dtbSenias As DataTable
        Dim daSenia As OleDb.OleDbDataAdapter
        Dim sen As Senia

        sen = obj

        cmdBuscarSenia = New OleDb.OleDbCommand
        sql = New StringBuilder

        cmdBuscarSenia.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("SELECT * FROM Senias WHERE idSenia = @idSenia ")

        cmdBuscarSenia.CommandText = sql.ToString
        cmdBuscarSenia.Parameters.Add("@idSenia", sen.oidSenia)

        dtbSenias = New DataTable
        daSenia = New OleDb.OleDbDataAdapter(cmdBuscarSenia)

        daSenia.Fill(dtbSenias)

        If dtbSenias.Rows.Count = 1 Then
            Me.RowToObjeto(dtbSenias.Rows(0), sen)
        Else
            Throw New Exception("No se encuentra la seña")
        End If
    End Sub

    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim sen As Senia
        Dim existe As Boolean
        Dim cantidad As Integer

        sen = obj
        existe = False

        Dim cmdBuscarSenia As New OleDb.OleDbCommand
        cmdBuscarSenia.Connection = ManagerBD.GetInstance.GetCONEXION
        cmdBuscarSenia.Parameters.Add("@Senia", sen.Nombre)
        cmdBuscarSenia.Parameters.Add("@Tipo", CInt(sen.Tipo))
        cmdBuscarSenia.Parameters.Add("@idSenia", sen.oidSenia)

        ' An unsaved seña (oid "Indefinido") is compared against every row; a saved one excludes
        ' its own idSenia, so updating it without renaming is not reported as a duplicate.
        If sen.oid = "Indefinido" Then
            cmdBuscarSenia.CommandText = "SELECT COUNT(*) FROM Senias WHERE Senia = @Senia AND Tipo = @Tipo"
        Else
            cmdBuscarSenia.CommandText = "SELECT COUNT(*) FROM Senias WHERE Senia = @Senia AND Tipo = @Tipo AND idSenia <> @idSenia "
        End If

        cantidad = cmdBuscarSenia.ExecuteScalar

        If cantidad >= 1 Then
            existe = True
        End If

        Return existe
    End Function

    ''' <summary>
    ''' Returns False when no row had the given idSenia, so a caller can tell a missing row from a
    ''' completed delete.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim sen As Senia
        Dim cmdSenia As OleDb.OleDbCommand

        sen = obj

        cmdSenia = New OleDb.OleDbCommand
        cmdSenia.Connection = ManagerBD.GetInstance.GetCONEXION

        cmdSenia.CommandText = "DELETE FROM Senias WHERE idSenia = @idSenia "
        cmdSenia.Parameters.Add("@idSenia", sen.oidSenia)

        If cmdSenia.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Only the name and Tipo, as an integer, are inserted; idSenia is generated by the database.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim sen As Senia
        Dim cmdSenia As OleDb.OleDbCommand
        Dim sql As New StringBuilder
        sen = obj
        cmdSenia = New OleDb.OleDbCommand
        cmdSenia.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO Senias ")
        sql.Append("          ( Senia , Tipo ) ")
        sql.Append("VALUES    ( @Senia, @Tipo )")

        cmdSenia.CommandText = sql.ToString
        Try
            With sen
                cmdSenia.Parameters.Add("@Senia", .Nombre)
                cmdSenia.Parameters.Add("@Tipo", CInt(.Tipo))
            End With

            cmdSenia.ExecuteNonQuery()

            ' The same command and connection are reused to read @@IDENTITY, the key generated by
            ' this connection's last insert. The old parameters are cleared because the new text
            ' has no placeholders, and the value lands in oidSenia on the caller's object.
            cmdSenia.Parameters.Clear()
            cmdSenia.CommandText = "SELECT @@IDENTITY"
            sen.oidSenia = cmdSenia.ExecuteScalar
        Catch Ex As Exception
            Throw New Exception("Problemas al guardar Seña: " & Ex.Message, Ex)
        End Try
    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim sen As Senia
        Dim cmdSenia As New OleDb.OleDbCommand
        Dim sql As New StringBuilder

        sen = DirectCast(obj, Senia)

        cmdSenia.Connection = ManagerBD.GetInstance.GetCONEXION
        sql.Append("UPDATE [Senias] ")
        sql.Append("SET    [Senia] = @Senia, [Tipo] = @Tipo ")
        sql.Append("WHERE [idSenia] = @idSenia ")

        cmdSenia.CommandText = sql.ToString

        cmdSenia.CommandType = CommandType.Text

        Try
            With sen
                ' Added in the same order as the placeholders in the SQL, which OleDb requires
                ' since it binds by position.
                cmdSenia.Parameters.Add("@Senia", .Nombre)
                cmdSenia.Parameters.Add("@Tipo", .Tipo)
                cmdSenia.Parameters.Add("@idSenia", .oidSenia)
            End With

            cmdSenia.ExecuteNonQuery()
        Catch Ex As Exception
            Throw New Exception("Problemas al modificar Seña: " + Ex.Message, Ex)
        End Try
    End Sub

    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pSenia As Senia)
        With pSenia
            .oidSenia = pRow("idSenia")
            .Nombre = pRow("Senia")
            .Tipo = pRow("Tipo")
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Without a filter every seña is returned; otherwise the filter's text is appended after the
    ''' table name, so it must supply its own WHERE clause.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim cmdBusca As New OleDb.OleDbCommand
        Dim daSenia As New OleDb.OleDbDataAdapter
        Dim drwSenia As DataRow
        Dim dtbSenia As New DataTable
        Dim objSen As Senia
        Dim colSenias As New Collection

        cmdBusca.Connection = ManagerBD.GetInstance.GetCONEXION
        If filtro Is Nothing Then
            cmdBusca.CommandText = "SELECT * FROM Senias"
        Else
            cmdBusca.CommandText = "SELECT * FROM Senias " & filtro.GetSentenciaWHERE
        End If
        daSenia.SelectCommand = cmdBusca
        daSenia.Fill(dtbSenia)

        For Each drwSenia In dtbSenia.Rows
            objSen = New Senia
            Me.RowToObjeto(drwSenia, objSen)
            ' Each seña is keyed by its oidSenia so the collection can be searched by id; a
            ' repeated key would make Add throw.
            colSenias.Add(objSen, objSen.oidSenia)
        Next

        Return colSenias
    End Function

    Public Function LeerSeniasCombo(ByVal filtro As MGFiltro) As DataTable
        Dim cmdBusca As New OleDb.OleDbCommand
        Dim daSenia As New OleDb.OleDbDataAdapter
        Dim drwSenia As DataRow
        Dim dtbSenia As New DataTable

        cmdBusca.Connection = ManagerBD.GetInstance.GetCONEXION

        cmdBusca.CommandText = "SELECT idSenia, Senia FROM Senias " & filtro.GetSentenciaWHERE

        daSenia.SelectCommand = cmdBusca
        daSenia.Fill(dtbSenia)
        ' A row with idSenia -1 and an empty name is inserted at index 0 so a bound combo starts
        ' with a blank choice; for example, two stored señas give three rows, the first being the
        ' blank one.
        drwSenia = dtbSenia.NewRow
        drwSenia("idSenia") = -1
        drwSenia("Senia") = ""
        dtbSenia.Rows.InsertAt(drwSenia, 0)
        Return dtbSenia
    End Function
End Class
