' Persists CCriador objects in the Criadores table, using OleDb commands on the ManagerBD
' connection, with oidCriador as the key. Insert builds the key as Criador followed by the
' ManagerBD OID and writes it back onto the object; load, update and delete then locate the row by
' that oid. ExisteEnBD checks that names are unique, treating an oid of Indefinido as a record not
' yet saved. GetCriadorDeOID and GetCriadorDeNombre each return a single criador or Nothing. All
' copies from a row into an object go through RowToObjeto.
Imports System.Data.OleDb
Public Class CriadorBroker
    Inherits Broker

#Region "Métodos Protected heredados"
    ''' <summary>
    ''' Loads the object in place from the row whose oidCriador equals its oid; a missing row or a
    ''' duplicated row throws.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)

        Dim criador As CCriador = obj
        Dim comm As New OleDbCommand
        Dim strSQL As New System.Text.StringBuilder()
        Dim daCriador As OleDbDataAdapter
        Dim tblCriadores As New DataTable

        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        strSQL.Append("SELECT * FROM Criadores WHERE oidCriador = @oidCriador ")
        comm.CommandText = strSQL.ToString
        comm.Parameters.Add("@oidCriador", criador.oid)

        daCriador = New OleDbDataAdapter(comm)
        daCriador.Fill(tblCriadores)

        If tblCriadores.Rows.Count = 1 Then
            RowToObjeto(tblCriadores.Rows(0), criador)
        Else
            Throw New Exception("El Criador no se encuentra")
        End If

    End Sub

    ''' <summary>
    ''' Answers whether a criador with this Nombre is already stored. For a new object (oid
    ''' Indefinido), any row with that name counts; for a saved object, its own row is excluded, so
    ''' saving an unchanged name does not report a clash. For example, with two rows named X, one of
    ''' them this object, the count is 1 and the result is True.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim criador As CCriador = obj
        Dim comm As New OleDbCommand
        Dim cantidadRegistros As Integer

        comm.Connection = ManagerBD.GetInstance.GetCONEXION
        ' Both parameters are added before the query text is chosen; with positional binding,
        ' @Nombre must come first because it is the first placeholder in either query.
        comm.Parameters.Add("@Nombre", criador.Nombre)
        comm.Parameters.Add("@oidCriador", criador.oid)
        If criador.oid = "Indefinido" Then
            comm.CommandText = "SELECT Count(*) FROM Criadores WHERE Nombre = @Nombre "
        Else
            comm.CommandText = "SELECT Count(*) FROM Criadores WHERE Nombre = @Nombre AND oidCriador <> @oidCriador"
        End If
        ' ExecuteScalar returns the single count; when it is 0, nothing is returned explicitly, so
        ' the function yields False, the default for Boolean.
        cantidadRegistros = comm.ExecuteScalar
        'Si ya existe un objeto con ese nombre en la BD devolvera True
        If cantidadRegistros > 0 Then
            Return True
        End If
    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim criador As CCriador = obj
        Dim comm As New OleDbCommand

        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        comm.CommandText = "DELETE FROM Criadores WHERE oidCriador = @oidCriador "
        comm.Parameters.Add("@oidCriador", criador.oid)
        ' True when at least one row was removed.
        Return comm.ExecuteNonQuery() > 0


    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim comm As New OleDbCommand
        Dim criador As CCriador = obj
        Dim strSQL As New System.Text.StringBuilder

        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        strSQL.Append("INSERT INTO Criadores ")
        strSQL.Append("          (oidCriador , Nombre , Direccion , Telefonos , Email , Ciudad, Observaciones) ")
        strSQL.Append("VALUES    (@oidCriador, @Nombre, @Direccion, @Telefonos, @Email, @Ciudad, @Observaciones)")

        comm.CommandText = strSQL.ToString
        ' The oid is assigned before the Try block, so @oidCriador carries the new key and the
        ' object keeps it after the insert; if the insert throws, the object still holds the new
        ' oid.
        criador.oid = "Criador" & ManagerBD.GetInstance.GetOID

        Try
            With criador
                comm.Parameters.Add("@oidCriador", .oid)
                comm.Parameters.Add("@Nombre", .Nombre)
                comm.Parameters.Add("@Direccion", .Direccion)
                comm.Parameters.Add("@Telefonos", .Telefonos)
                comm.Parameters.Add("@Email", .Email)
                comm.Parameters.Add("@Ciudad", .Ciudad)
                comm.Parameters.Add("@Observaciones", .Observaciones)
            End With
            comm.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al guardar Criador: " & ex.Message, ex)
        End Try

    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim comm As New OleDbCommand
        Dim criador As CCriador = obj
        Dim strSQL As New System.Text.StringBuilder

        comm.Connection = ManagerBD.GetInstance.GetCONEXION

        strSQL.Append("UPDATE Criadores ")
        strSQL.Append("SET   Nombre = @Nombre, Direccion = @Direccion, Telefonos = @Telefonos, ")
        strSQL.Append("      Email = @Email, Ciudad = @Ciudad, Observaciones = @Observaciones ")
        strSQL.Append("WHERE oidCriador = @oidCriador ")


        comm.CommandText = strSQL.ToString
        Try
            With criador
                ' The order follows the placeholders, with @oidCriador last for the WHERE clause,
                ' because OleDb binds by position.
                comm.Parameters.Add("@Nombre", .Nombre)
                comm.Parameters.Add("@Direccion", .Direccion)
                comm.Parameters.Add("@Telefonos", .Telefonos)
                comm.Parameters.Add("@Email", .Email)
                comm.Parameters.Add("@Ciudad", .Ciudad)
                comm.Parameters.Add("@Observaciones", .Observaciones)
                comm.Parameters.Add("@oidCriador", .oid)
            End With
            comm.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar Criador: " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only Observaciones is checked for NULL, and a NULL becomes an empty string; the other
    ''' columns are assigned directly. Email is read from column email, which works because DataRow
    ''' column lookup ignores case.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pCriador As CCriador)

        With pCriador
            .oidCriador = pRow.Item("oidCriador")
            .Nombre = pRow.Item("Nombre")
            .Email = pRow.Item("email")
            .Telefonos = pRow.Item("Telefonos")
            .Direccion = pRow.Item("Direccion")
            .Ciudad = pRow.Item("Ciudad")
            If pRow.Item("Observaciones") Is DBNull.Value Then
                .Observaciones = ""
            Else
                .Observaciones = pRow.Item("Observaciones")
            End If


        End With

    End Sub

#End Region

#Region "Métodos propíos de la clase"
    ''' <summary>
    ''' Unlike TablaAObjeto, this returns Nothing instead of throwing when no row matches, and
    ''' otherwise builds a new CCriador from the first row.
    ''' </summary>
    Public Function GetCriadorDeOID(ByVal pOidCriador As String) As CCriador
        Dim comm As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim tblAlpiste As New DataTable

        comm.Connection = ManagerBD.GetInstance.GetCONEXION
        comm.CommandText = "SELECT * FROM Criadores " & _
        "WHERE oidCriador = @oidCriador"
        comm.Parameters.Add("@oidCriador", pOidCriador)

        da.SelectCommand = comm
        da.Fill(tblAlpiste)

        'Si no trajo ningun criador devuelve nothing
        If tblAlpiste.Rows.Count = 0 Then
            Return Nothing
        End If

        Dim criador As New CCriador
        RowToObjeto(tblAlpiste.Rows(0), criador)

        Return criador


    End Function

    Public Function GetCriadorDeNombre(ByVal pNombreCriador As String) As CCriador
        Dim comm As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim tblAlpiste As New DataTable


        Dim NombreCriador As String
        ' A Nothing name is replaced by an empty string so the parameter always has a value; when
        ' no criador has that name, the result is Nothing.
        If pNombreCriador Is Nothing Then
            NombreCriador = ""
        Else
            NombreCriador = pNombreCriador
        End If


        comm.Connection = ManagerBD.GetInstance.GetCONEXION
        comm.CommandText = "SELECT * FROM Criadores " & _
        "WHERE Nombre = @nombre"
        comm.Parameters.Add("@nombre", NombreCriador)

        da.SelectCommand = comm
        da.Fill(tblAlpiste)

        'Si no trajo ninguna Criador devuelve nothing
        If tblAlpiste.Rows.Count = 0 Then
            Return Nothing
        End If


        ' If several rows share the name, the first row returned by the query is used.
        Dim criador As New CCriador
        RowToObjeto(tblAlpiste.Rows(0), criador)

        Return criador

    End Function
#End Region
#Region "Metodos Broker"
    ''' <summary>
    ''' Creates one new CCriador per row, keyed by oid in the Collection. It reads the whole table
    ''' when filtro is Nothing and otherwise appends the MGFiltro WHERE text; a duplicate key makes
    ''' Add throw.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim comm As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim segObjetoTemp As CCriador
        Dim tblAlpiste As New DataTable
        Dim coleccion As New Collection

        comm.Connection = ManagerBD.GetInstance.GetCONEXION
        If filtro Is Nothing Then
            comm.CommandText = "SELECT * FROM Criadores"
        Else
            comm.CommandText = "SELECT * FROM Criadores " & filtro.GetSentenciaWHERE
        End If
        da.SelectCommand = comm
        da.Fill(tblAlpiste)
        Dim row As DataRow
        For Each row In tblAlpiste.Rows
            segObjetoTemp = New CCriador
            RowToObjeto(row, segObjetoTemp)
            coleccion.Add(segObjetoTemp, segObjetoTemp.oid, , )
        Next row
        Return coleccion
    End Function

#End Region
End Class
