Imports System.Text
Imports System.Data.OleDb

Public Class TipoCompetenciaBroker
    Inherits Broker

    Protected Overrides Sub TablaAObjeto(ByVal obj As GalriRel.ObjetoPersistente)

        ' The implicit narrowing conversion throws if obj is not a TipoCompetencia.
        Dim tipo As TipoCompetencia = obj

        Dim Cmd As New OleDbCommand
        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        Cmd.CommandText = "SELECT * FROM TipoCompetencias WHERE idTipoCompetencia = @idTipoCompetencia "
        ' OleDb binds parameters by position, not by name, so the order of Parameters.Add must
        ' follow the order of the placeholders in the SQL.
        Cmd.Parameters.Add("@idTipoCompetencia", tipo.oidTipoCompetencia)

        Dim Tabla As New DataTable
        Dim dAd As New OleDbDataAdapter(Cmd)
        dAd.Fill(Tabla)

        ' Exactly one row is required; both zero and several matches throw.
        If Tabla.Rows.Count = 1 Then
            Me.RowToObjeto(Tabla.Rows(0), tipo)
        Else
            Throw New Exception("No se encuentra el tipo de competencia")
        End If

    End Sub

    Public Overrides Function ExisteEnBD(ByVal obj As GalriRel.ObjetoPersistente) As Boolean

        Dim tipo As TipoCompetencia = obj

        Dim Cmd As New OleDbCommand
        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        Cmd.Parameters.Add("@nombre", tipo.Nombre)
        ' Both parameters are added before the SQL is chosen; @nombre comes first, which matches
        ' its position as the first placeholder in both queries below.
        Cmd.Parameters.Add("@idTipoCompetencia", tipo.oidTipoCompetencia)

        ' With oid "Indefinido", any row with the same nombre counts. Otherwise the object's own
        ' row is excluded, so saving type 5 under its unchanged name "Salto" does not count as a
        ' clash, while another row named "Salto" does.
        If tipo.oidTipoCompetencia = "Indefinido" Then
            Cmd.CommandText = "SELECT COUNT(*) FROM TipoCompetencias WHERE nombre = @nombre"
        Else
            Cmd.CommandText = "SELECT COUNT(*) FROM TipoCompetencias WHERE nombre = @nombre and idTipoCompetencia <> @idTipoCompetencia "
        End If

        ' True when at least one other row already uses the name.
        Return CInt(Cmd.ExecuteScalar) >= 1

    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As GalriRel.ObjetoPersistente) As Boolean

        Dim tipo As TipoCompetencia = obj

        Dim Cmd As New OleDbCommand
        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        Cmd.CommandText = "DELETE FROM TipoCompetencias WHERE idTipoCompetencia = @idTipoCompetencia "
        Cmd.Parameters.Add("@idTipoCompetencia", tipo.oidTipoCompetencia)

        ' True when at least one row was deleted; an id that matches nothing gives False rather
        ' than an error.
        Return Cmd.ExecuteNonQuery <> 0

    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As GalriRel.ObjetoPersistente)

        Dim tipo As TipoCompetencia = obj

        Dim Cmd As New OleDbCommand
        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        ' Only nombre is written; the method does not set obj's oidTipoCompetencia, even though
        ' obj is passed ByRef.
        Cmd.CommandText = "INSERT INTO TipoCompetencias ( nombre ) VALUES ( @nombre )"

        Try
            Cmd.Parameters.Add("@nombre", tipo.Nombre)
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' The original exception is kept as InnerException, and its message is appended.
            Throw New Exception("Problemas al guardar Tipo de Competencia: " & ex.Message, ex)
        End Try

    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As GalriRel.ObjetoPersistente)

        Dim tipo As TipoCompetencia = obj

        Dim Cmd As New OleDbCommand
        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        Cmd.CommandText = "UPDATE [TipoCompetencias] SET [nombre] = @nombre WHERE [idTipoCompetencia] = @idTipoCompetencia "

        Try
            Cmd.Parameters.Add("@nombre", tipo.Nombre)
            ' Added after @nombre to match the SET-then-WHERE order of the placeholders.
            Cmd.Parameters.Add("@idTipoCompetencia", tipo.oidTipoCompetencia)
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar Tipo de Competencia: " & ex.Message, ex)
        End Try

    End Sub

    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pTipo As TipoCompetencia)
        ' Both assignments convert from Object implicitly; a DBNull nombre throws when converted
        ' to String.
        pTipo.oidTipoCompetencia = pRow("idTipoCompetencia")
        pTipo.Nombre = pRow("nombre")
    End Sub

    Public Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim colTipos As New Collection

        Dim cmd As New OleDbCommand()
        Dim Adap As New OleDbDataAdapter()
        Dim Tabla As New DataTable()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        If filtro Is Nothing Then
            cmd.CommandText = "SELECT * FROM TipoCompetencias"
        Else
            ' GetSentenciaWHERE's text is appended as is, so it must begin with its own WHERE
            ' clause.
            cmd.CommandText = "SELECT * FROM TipoCompetencias " & filtro.GetSentenciaWHERE
        End If

        Adap.SelectCommand = cmd
        Adap.Fill(Tabla)

        Dim oTipo As TipoCompetencia
        For Each row As DataRow In Tabla.Rows
            oTipo = New TipoCompetencia()
            RowToObjeto(row, oTipo)
            ' Each type is keyed by its oid so callers can fetch it by id; a repeated key makes
            ' Collection.Add throw ArgumentException.
            colTipos.Add(oTipo, oTipo.oidTipoCompetencia)
        Next

        Return colTipos

    End Function

    Public Function LeerTiposDeCompetenciasCombo() As DataTable
        Dim cmd As New OleDbCommand()
        Dim Adap As New OleDbDataAdapter()
        Dim Tabla As New DataTable()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()
        cmd.CommandText = "SELECT idTipoCompetencia, nombre FROM TipoCompetencias ORDER BY nombre ASC "

        Adap.SelectCommand = cmd
        Adap.Fill(Tabla)

        ' A blank entry with id -1 and an empty name is built to sit ahead of the sorted names.
        Dim row As DataRow = Tabla.NewRow()
        row("idTipoCompetencia") = -1
        row("nombre") = ""

        ' InsertAt(0) places it before the rows sorted by ORDER BY, so it is always the first
        ' choice.
        Tabla.Rows.InsertAt(row, 0)

        Return Tabla
    End Function

End Class
