' Maps rows of the Competencias table to CCompetencia objects and back, using OleDb commands on
' the shared connection that ManagerBD provides. The overridden load, insert, update and delete
' methods each build one parameterized command keyed on oidComp. Leer and GetDSCompetencias read
' whole sets, optionally narrowed by an MGFiltro WHERE clause. Every copy from a row into an
' object goes through RowToObjeto, so a column mapping change belongs there. Insert generates the
' key itself by prefixing the ManagerBD OID with Competencia, and the other single-row operations
' expect that key in oid.
Imports System.Data.OleDb
Imports System.Text


Public Class CompetenciaBroker
    Inherits Broker

#Region "Métodos Protected heredados"
    ''' <summary>
    ''' Fills the object passed in, in place, from the row whose oidComp equals its oid.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim competencia As CCompetencia = obj
        Dim comm As New OleDbCommand
        Dim strSQL As New System.Text.StringBuilder
        Dim daCompetencia As OleDbDataAdapter
        Dim tblCompetencias As New DataTable

        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        strSQL.Append("SELECT * FROM Competencias WHERE oidComp = @oidComp ")


        comm.CommandText = strSQL.ToString
        comm.Parameters.Add("@oidComp", competencia.oid)

        daCompetencia = New OleDbDataAdapter(comm)
        ' Fill opens the connection if it is closed and returns it to its previous state
        ' afterwards.
        daCompetencia.Fill(tblCompetencias)

        ' Exactly one row is expected because oidComp identifies a competition, so an empty result
        ' and duplicates both raise the exception.
        If tblCompetencias.Rows.Count = 1 Then
            RowToObjeto(tblCompetencias.Rows(0), competencia)
        Else
            Throw New Exception("La competencia no se encuentra")
        End If

    End Sub


    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean


        Dim competencia As CCompetencia = obj

        Dim comm As New OleDbCommand

        ' ExecuteNonQuery needs the ManagerBD connection to be open already, because unlike Fill
        ' it does not open a closed connection.
        comm.Connection = ManagerBD.GetInstance.GetCONEXION
        comm.CommandText = "DELETE FROM Competencias " & _
        "WHERE oidComp = @oidComp"
        comm.Parameters.Add("@oidComp", competencia.oid)

        ' ExecuteNonQuery returns the affected row count, so False means no row had that oidComp.
        If comm.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If


    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim comm As New OleDbCommand
        Dim strSQL As New System.Text.StringBuilder
        Dim competencia As CCompetencia = obj


        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        strSQL.Append("INSERT INTO Competencias ")
        strSQL.Append("          (oidComp , oidC , Fecha , Descripcion , Actuacion , Tipo, Jinete) ")
        strSQL.Append("VALUES    (@oidComp, @oidC, @Fecha, @Descripcion, @Actuacion, @Tipo, @Jinete)")
        comm.CommandText = strSQL.ToString
        ' The key is built before the parameters are added and is written back onto the object, so
        ' the caller sees the new oid after the insert; for example, if GetOID gives 42, the oid
        ' becomes Competencia42.
        competencia.oid = "Competencia" & ManagerBD.GetInstance.GetOID

        Try
            With competencia
                comm.Parameters.Add("@oidComp", .oid)
                comm.Parameters.Add("@oidC", .oidC)
                ' An unset Fecha is stored as NULL rather than as the default Date value.
                If .Fecha = Nothing Then
                    comm.Parameters.Add("@Fecha", DBNull.Value)
                Else
                    comm.Parameters.Add("@Fecha", .Fecha)
                End If
                comm.Parameters.Add("@Descripcion", .Descripcion)
                comm.Parameters.Add("@Actuacion", .Actuacion)
                comm.Parameters.Add("@Tipo", .Tipo)
                comm.Parameters.Add("@Jinete", .Jinete)


            End With

            comm.ExecuteNonQuery()

        Catch ex As Exception
            ' The provider error is kept as InnerException, and its message is prefixed so callers
            ' see both the context and the cause.
            Throw New Exception("Problemas al guardar Competencia: " & ex.Message, ex)
        End Try

    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim comm As New OleDbCommand
        Dim strSQL As New System.Text.StringBuilder
        Dim competencia As CCompetencia = obj


        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        strSQL.Append("UPDATE Competencias ")
        strSQL.Append("SET   oidC = @oidC, Fecha = @Fecha, Descripcion = @Descripcion, ")
        strSQL.Append("      Actuacion = @Actuacion, Tipo = @Tipo, Jinete = @Jinete ")
        strSQL.Append("WHERE oidComp = @oidComp ")
        comm.CommandText = strSQL.ToString

        Try
            With competencia
                ' Parameters are added in placeholder order, with @oidComp last because it is the
                ' final placeholder, in the WHERE clause. OleDb binds by position, not by name, so
                ' reordering these lines would put values into the wrong columns.
                comm.Parameters.Add("@oidC", .oidC)
                If .Fecha = Nothing Then
                    comm.Parameters.Add("@Fecha", DBNull.Value)
                Else
                    comm.Parameters.Add("@Fecha", .Fecha)
                End If
                comm.Parameters.Add("@Descripcion", .Descripcion)
                comm.Parameters.Add("@Actuacion", .Actuacion)
                comm.Parameters.Add("@Tipo", .Tipo)
                comm.Parameters.Add("@Jinete", .Jinete)
                comm.Parameters.Add("@oidComp", .oid)

            End With

            comm.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception("Problemas al modificar Competencia: " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies one Competencias row into the object's properties. Jinete is the only column checked
    ''' for NULL; when it is NULL, the property keeps whatever value it already had.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pCompetencia As CCompetencia)

        With pCompetencia
            .oidComp = pRow.Item("oidComp")
            .oidC = pRow.Item("oidC")
            .Fecha = pRow.Item("Fecha")
            .Descripcion = pRow.Item("Descripcion")
            .Actuacion = pRow.Item("Actuacion")
            .Tipo = pRow.Item("Tipo")
            If pRow.Item("Jinete") IsNot DBNull.Value Then
                .Jinete = pRow.Item("Jinete")
            End If
        End With

    End Sub
#End Region
#Region "Metodos Broker"
    ''' <summary>
    ''' Builds a Collection with one new CCompetencia per row, keyed by oid. A Nothing filter reads
    ''' the whole table; otherwise the MGFiltro WHERE text is appended after a space. A repeated key
    ''' makes Collection.Add throw, and that error is rewrapped below like any other.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection


        Try
            Dim comm As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim segObjetoTemp As CCompetencia
            Dim tblCompetencia As New DataTable
            Dim coleccion As New Collection

            comm.Connection = ManagerBD.GetInstance.GetCONEXION
            If filtro Is Nothing Then
                comm.CommandText = "SELECT * FROM Competencias"
            Else
                comm.CommandText = "SELECT * FROM Competencias " & filtro.GetSentenciaWHERE
            End If
            da.SelectCommand = comm
            da.Fill(tblCompetencia)
            Dim row As DataRow
            For Each row In tblCompetencia.Rows
                segObjetoTemp = New CCompetencia
                RowToObjeto(row, segObjetoTemp)
                coleccion.Add(segObjetoTemp, segObjetoTemp.oid, , )
            Next row
            Return coleccion

        Catch ex As Exception
            Throw New Exception("Problemas al Leer Competencias: " & ex.Message, ex)
        End Try
    End Function


    ''' <summary>
    ''' Returns the same rows as Leer without building objects, placed as the only table of a new
    ''' DataSet.
    ''' </summary>
    Public Function GetDSCompetencias(ByVal filtro As MGFiltro) As DataSet
        Try
            Dim comm As New OleDbCommand
            Dim da As New OleDbDataAdapter

            Dim tblCompetencia As New DataTable


            comm.Connection = ManagerBD.GetInstance.GetCONEXION
            If filtro Is Nothing Then
                comm.CommandText = "SELECT * FROM Competencias"
            Else
                comm.CommandText = "SELECT * FROM Competencias " & filtro.GetSentenciaWHERE
            End If
            da.SelectCommand = comm
            da.Fill(tblCompetencia)
            Dim ds As New DataSet
            ds.Tables.Add(tblCompetencia)
            Return ds

        Catch ex As Exception
            Throw New Exception("Problemas al Leer Competencias: " & ex.Message, ex)
        End Try
    End Function
#End Region
End Class
