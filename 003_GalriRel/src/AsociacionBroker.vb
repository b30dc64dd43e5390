' Maps Asociacion objects to rows of the Asociaciones table through OleDb commands on the
' connection that ManagerBD hands out. The overridden Broker hooks load one association by id,
' check whether its name is taken, and insert, update or delete its row. RowToObjeto is the one
' place a row is copied into an object, and both the single-row load and Leer use it.
' LeerAsociacionCombo returns a DataTable instead of objects, with a blank entry placed first.
Imports System.Text


Public Class AsociacionBroker
    Inherits Broker


    ''' <summary>
    ''' Fills the given Asociacion from the row whose idAsociacion equals its oidAsociacion. Exactly
    ''' one row must match; zero or several matches throw instead of leaving a half-filled object.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)

        Dim Asoc As Asociacion = CType(obj, Asociacion)

        Dim cmdSelect As New OleDb.OleDbCommand
        Dim sbSQL As New StringBuilder

        cmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION

        sbSQL.Append("SELECT * FROM Asociaciones WHERE idAsociacion = @idAsociacion ")
        cmdSelect.CommandText = sbSQL.ToString
        cmdSelect.Parameters.Add("@idAsociacion", Asoc.oidAsociacion)

        Dim rowTabla As System.Data.DataTable = New System.Data.DataTable
        Dim adapterMaterial As New OleDb.OleDbDataAdapter(cmdSelect)

        adapterMaterial.Fill(rowTabla)

        If rowTabla.Rows.Count = 1 Then
            RowToObjeto(rowTabla.Rows(0), Asoc)
        Else
            Throw New System.Exception("No se encuentra la Asociacion")
        End If

    End Sub

    ''' <summary>
    ''' Reports whether another association already uses this name. If oid is "Indefinido", any row
    ''' with the name counts; otherwise the object's own row is excluded. Example: "Norte" stored
    ''' under id 5; saving association 5 as "Norte" counts 0 and returns False, while a new one
    ''' named "Norte" counts 1 and returns True.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim Asoc As Asociacion = CType(obj, Asociacion)

        ExisteEnBD = False

        Dim cmdSelect As New OleDb.OleDbCommand
        cmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION

        cmdSelect.Parameters.Add("@Nombre", Asoc.Nombre)
        cmdSelect.Parameters.Add("@idAsociacion", Asoc.oidAsociacion)

        If Asoc.oid = "Indefinido" Then
            cmdSelect.CommandText = "SELECT COUNT(*) FROM Asociaciones WHERE Nombre = @Nombre"
        Else
            cmdSelect.CommandText = "SELECT COUNT(*) FROM Asociaciones WHERE Nombre = @Nombre and idAsociacion <> @idAsociacion "
        End If

        Dim cantidad As Integer
        cantidad = CInt(cmdSelect.ExecuteScalar)

        If cantidad >= 1 Then
            ExisteEnBD = True
        End If
    End Function

    ''' <summary>
    ''' Returns False when no row had that id, so a missing row is reported through the result
    ''' rather than an exception.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean

        Dim Asoc As Asociacion = CType(obj, Asociacion)

        Dim cmdDelete As New OleDb.OleDbCommand
        cmdDelete.Connection = ManagerBD.GetInstance.GetCONEXION
        cmdDelete.CommandText = "DELETE FROM Asociaciones WHERE idAsociacion = @idAsociacion "
        cmdDelete.Parameters.Add("@idAsociacion", Asoc.oidAsociacion)

        If cmdDelete.ExecuteNonQuery = 0 Then
            DeleteObjetoDeTabla = False
        Else
            DeleteObjetoDeTabla = True
        End If

    End Function

    ''' <summary>
    ''' Only Nombre is written. The new row's idAsociacion comes from the database and is not read
    ''' back into obj here. Failures are rethrown with a message prefix and the original exception
    ''' kept as the inner one.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)

        Dim Asoc As Asociacion = CType(obj, Asociacion)
        Dim cmdInsert As New OleDb.OleDbCommand
        Dim sbSQL As New StringBuilder

        cmdInsert.Connection = ManagerBD.GetInstance.GetCONEXION()

        sbSQL.Append("INSERT INTO Asociaciones ")
        sbSQL.Append("          ( Nombre  ) ")
        sbSQL.Append("VALUES    ( @Nombre )")

        cmdInsert.CommandText = sbSQL.ToString

        Try

            With Asoc

                cmdInsert.Parameters.Add("@Nombre", .Nombre)

            End With

            cmdInsert.ExecuteNonQuery()

        Catch objException As Exception
            Throw New Exception("Problemas al guardar Asociación: " & _
                                objException.Message, objException)
        End Try

    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim Asoc As Asociacion = CType(obj, Asociacion)
        Dim cmdUpdate As New OleDb.OleDbCommand
        Dim sbSQL As New StringBuilder

        cmdUpdate.Connection = ManagerBD.GetInstance.GetCONEXION()

        sbSQL.Append("UPDATE [Asociaciones] ")
        sbSQL.Append("SET    [Nombre] = @Nombre ")
        sbSQL.Append("WHERE [idAsociacion] = @idAsociacion ")

        cmdUpdate.CommandText = sbSQL.ToString
        cmdUpdate.CommandType = CommandType.Text

        Try

            With Asoc

                ' OleDb binds parameters by position, so @Nombre for SET must be added before
                ' @idAsociacion for WHERE.
                cmdUpdate.Parameters.Add("@Nombre", .Nombre)
                cmdUpdate.Parameters.Add("@idAsociacion", .oidAsociacion)

            End With

            cmdUpdate.ExecuteNonQuery()

        Catch objException As Exception
            Throw New Exception("Problemas al modificar Pelo: " & _
                                objException.Message, objException)
        End Try
    End Sub

    ''' <summary>
    ''' Neither column is checked for DBNull, so a NULL there makes CType throw. The id is kept as a
    ''' string whatever its column type.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pAsoc As Asociacion)

        With pAsoc
            .oidAsociacion = CType(pRow("idAsociacion"), String)
            .Nombre = CType(pRow("Nombre"), String)
        End With

    End Sub

    Public Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim mColGrupoDeGuardas As New Collection
        Dim lTablaDeGrupos As New DataTable
        Dim lSeleccion As New OleDb.OleDbCommand
        Dim adapterPersonas As New OleDb.OleDbDataAdapter

        lSeleccion.Connection = ManagerBD.GetInstance.GetCONEXION()

        If filtro Is Nothing Then
            lSeleccion.CommandText = "SELECT * FROM Asociaciones"
        Else
            ' The GetSentenciaWHERE text is concatenated as is after the table name; a Nothing
            ' filter reads every row.
            lSeleccion.CommandText = "SELECT * FROM Asociaciones " & filtro.GetSentenciaWHERE
        End If

        adapterPersonas.SelectCommand = lSeleccion

        adapterPersonas.Fill(lTablaDeGrupos)

        For Each pRow As DataRow In lTablaDeGrupos.Rows
            Dim lGrupoDeGuardas As New Asociacion
            RowToObjeto(pRow, lGrupoDeGuardas)
            ' Objects are keyed by oidAsociacion so callers can look one up by id; a repeated key
            ' would make Add throw.
            mColGrupoDeGuardas.Add(lGrupoDeGuardas, lGrupoDeGuardas.oidAsociacion)
        Next

        Leer = mColGrupoDeGuardas

    End Function

    Public Function LeerAsociacionCombo() As DataTable

        Dim lSeleccion As New OleDb.OleDbCommand
        Dim adapterPersonas As New OleDb.OleDbDataAdapter
        Dim lTablaDeGrupos As New DataTable
        Dim RowVacia As DataRow

        lSeleccion.Connection = ManagerBD.GetInstance.GetCONEXION()
        lSeleccion.CommandText = "SELECT idAsociacion, Nombre FROM Asociaciones "

        adapterPersonas.SelectCommand = lSeleccion

        adapterPersonas.Fill(lTablaDeGrupos)

        'AGREGO FILA VACIA

        RowVacia = lTablaDeGrupos.NewRow
        ' The blank row goes at index 0, before all stored rows, with id -1 and an empty name.
        ' With three stored associations the table has four rows, and row 0 is the blank one.
        RowVacia.Item("idAsociacion") = -1
        RowVacia.Item("Nombre") = ""
        lTablaDeGrupos.Rows.InsertAt(RowVacia, 0)

        LeerAsociacionCombo = lTablaDeGrupos

    End Function

End Class
