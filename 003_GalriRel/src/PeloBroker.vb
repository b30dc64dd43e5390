Imports System.Text
Imports System.Data.OleDb

Public Class PeloBroker
    Inherits Broker

    Protected Overrides Sub TablaAObjeto(ByVal obj As GalriRel.ObjetoPersistente)

        Dim spa As Pelo = obj

        Dim Cmd As New OleDbCommand
        Dim Sql As New StringBuilder

        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        Sql.Append("SELECT * FROM Pelos WHERE idPelo = @idPelo ")

        Cmd.CommandText = Sql.ToString
        Cmd.Parameters.Add("@idPelo", spa.oidPelo)

        Dim Tabla As New DataTable

        Dim dAd As New OleDbDataAdapter(Cmd)
        dAd.Fill(Tabla)

        If Tabla.Rows.Count = 1 Then
            Me.RowToObjeto(Tabla.Rows(0), spa)
        Else
            Throw New Exception("No se encuentra el pelo")
        End If

    End Sub

    Public Overrides Function ExisteEnBD(ByVal obj As GalriRel.ObjetoPersistente) As Boolean

        ' Checks whether another Pelo already uses this Nombre. When oidPelo equals "Indefinido",
        ' every row with that name counts. Otherwise the row with this object's own idPelo is left
        ' out by idPelo <> @idPelo, so saving an existing Pelo under its unchanged name does not
        ' count as a duplicate.
        Dim sp As Pelo = obj
        Dim Existe As Boolean = False

        Dim Cmd As New OleDbCommand
        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        ' OleDb binds parameters by their position, not their name, so @Nombre is added first to
        ' match the first placeholder in both queries.
        Cmd.Parameters.Add("@Nombre", sp.Nombre)
        Cmd.Parameters.Add("@idPelo", sp.oidPelo)

        If sp.oidPelo = "Indefinido" Then
            Cmd.CommandText = "SELECT COUNT(*) FROM Pelos WHERE Nombre = @Nombre"
        Else
            Cmd.CommandText = "SELECT COUNT(*) FROM Pelos WHERE Nombre = @Nombre and idPelo <> @idPelo "
        End If

        ' COUNT(*) yields a single value, and any count of 1 or more means the name is already
        ' taken.
        Dim cont = CInt(Cmd.ExecuteScalar)

        If cont >= 1 Then
            Existe = True
        End If

        Return Existe

    End Function

    ''' <summary>
    ''' Returns False when no row had this idPelo, so callers can tell a missing record from one
    ''' that was removed.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As GalriRel.ObjetoPersistente) As Boolean

        Dim pelo As Pelo = obj

        Dim Cmd As New OleDbCommand
        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        Cmd.CommandText = "DELETE FROM Pelos WHERE idPelo = @idPelo "
        Cmd.Parameters.Add("@idPelo", pelo.oidPelo)

        If Cmd.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If


    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As GalriRel.ObjetoPersistente)

        ' Only Nombre and Abreviatura are written. idPelo is not in the column list, and this
        ' method does not set oidPelo on the object.
        Dim pelo As Pelo = obj

        Dim Cmd As New OleDbCommand
        Dim sql As New StringBuilder

        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO Pelos ")
        sql.Append("          ( Nombre , Abreviatura ) ")
        sql.Append("VALUES    ( @Nombre, @Abreviatura )")

        Cmd.CommandText = sql.ToString

        Try

            With pelo
                Cmd.Parameters.Add("@Nombre", .Nombre)
                Cmd.Parameters.Add("@Abreviatura", .Abreviatura)
            End With

            Cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' Wraps any database error in a message that names the operation, and keeps the
            ' original error as InnerException.
            Throw New Exception("Problemas al guardar Pelo: " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites Nombre and Abreviatura of the row whose idPelo matches the object's oidPelo.
    ''' </summary>
    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As GalriRel.ObjetoPersistente)

        Dim pelo As Pelo = obj

        Dim Cmd As New OleDbCommand
        Dim sql As New StringBuilder

        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("UPDATE [Pelos] ")
        sql.Append("SET    [Nombre] = @Nombre, [Abreviatura] = @Abreviatura ")
        sql.Append("WHERE [idPelo] = @idPelo ")

        Cmd.CommandText = sql.ToString
        Cmd.CommandType = CommandType.Text

        Try

            ' The Add calls follow the placeholder order: the two SET values first, then @idPelo
            ' for the WHERE.
            With pelo
                Cmd.Parameters.Add("@Nombre", .Nombre)
                Cmd.Parameters.Add("@Abreviatura", .Abreviatura)
                Cmd.Parameters.Add("@idPelo", .oidPelo)
            End With

            Cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception("Problemas al modificar Pelo: " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the three columns onto an existing Pelo. TablaAObjeto and Leer both use it, so rows
    ''' are mapped the same way in each.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pPelo As Pelo)

        With pPelo
            .oidPelo = pRow("idPelo")
            .Nombre = pRow("Nombre")
            .Abreviatura = pRow("Abreviatura")
        End With

    End Sub

    ''' <summary>
    ''' Returns every Pelo, or only those matching the filter, each keyed in the Collection by its
    ''' oidPelo. A repeated key would make Collection.Add throw.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim colPelos As New Collection

        Dim cmd As New OleDbCommand()
        Dim Adap As New OleDbDataAdapter()
        Dim Tabla As New DataTable()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        If filtro Is Nothing Then
            cmd.CommandText = "SELECT * FROM Pelos"
        Else
            ' GetSentenciaWHERE is appended directly after the table name, so its text must supply
            ' the WHERE keyword itself.
            cmd.CommandText = "SELECT * FROM Pelos " & filtro.GetSentenciaWHERE
        End If

        Adap.SelectCommand = cmd
        Adap.Fill(Tabla)

        Dim oPer As Pelo
        For Each row As DataRow In Tabla.Rows
            oPer = New Pelo()
            RowToObjeto(row, oPer)
            colPelos.Add(oPer, oPer.oidPelo)
        Next

        Return colPelos

    End Function

    Public Function LeerPelosCombo() As DataTable
        Dim cmd As New OleDbCommand()
        Dim Adap As New OleDbDataAdapter()
        Dim Tabla As New DataTable()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        cmd.CommandText = "SELECT idPelo, Nombre FROM Pelos ORDER BY Nombre ASC "

        Adap.SelectCommand = cmd
        Adap.Fill(Tabla)

        ' Adds an extra row at index 0, ahead of the rows sorted by name. It has idPelo -1 and an
        ' empty Nombre, so a list bound to this table starts with a blank choice whose id is -1.
        Dim row As DataRow = Tabla.NewRow()
        row("idPelo") = -1
        row("Nombre") = ""

        Tabla.Rows.InsertAt(row, 0)

        Return Tabla
    End Function


End Class
