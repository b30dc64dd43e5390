' Maps Categoria objects to and from the Categorias table through OLE DB commands. It overrides
' the Broker hooks for loading one row by idCategoria, checking for duplicate names, deleting,
' inserting and updating. Every command takes its connection from
' ManagerBD.GetInstance.GetCONEXION, so that connection must be usable before any method here
' runs. All reads pass through RowToObjeto, which copies the columns into a Categoria. Leer
' returns a Collection keyed by idCategoria, and LeerCategoriasCombo returns an id/name table for
' list binding.
Imports System.Data.OleDb

Public Class CategoriaBroker

    Inherits Broker

#Region "Metodos Obligatorios"
    ''' <summary>
    ''' Fills the given instance in place from the row whose idCategoria matches its own. Zero rows
    ''' and more than one row both raise an exception, so the object must already carry a stored id.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim vCategoria As Categoria

        ' This is an implicit narrowing assignment, so it needs Option Strict off and throws an
        ' InvalidCastException if obj is not a Categoria.
        vCategoria = obj
        Dim cmd As New OleDbCommand
        Dim sql As New System.Text.StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("SELECT * FROM Categorias WHERE idCategoria = @idCategoria ")
        cmd.CommandText = sql.ToString

        cmd.Parameters.Add("@idCategoria", vCategoria.idCategoria)

        Dim vDT As New DataTable
        Dim vDA As New OleDbDataAdapter(cmd)
        vDA.Fill(vDT)

        If (vDT.Rows.Count = 1) Then
            RowToObjeto(vDT.Rows(0), vCategoria)
        Else
            Throw New Exception("No se encuentra la categoria")
        End If

    End Sub

    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim existe As Boolean = False
        Dim vCategoria As Categoria
        vCategoria = CType(obj, Categoria)

        Dim cmd As OleDbCommand = New OleDbCommand
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.Parameters.Add("@Nombre", vCategoria.Nombre)
        cmd.Parameters.Add("@idCategoria", vCategoria.idCategoria)
        ' An oid of "Indefinido" marks an object not yet stored, so every row with the name
        ' counts. Otherwise the object's own row is excluded by idCategoria, so saving it with its
        ' current name is not taken as a duplicate. For example, renaming category 3 to a name
        ' held by category 5 gives a count of 1, and the method returns True.
        If (vCategoria.oid = "Indefinido") Then
            'Alta
            cmd.CommandText = "SELECT COUNT(*) FROM Categorias WHERE Nombre = @Nombre"
        Else
            'Modifi
            cmd.CommandText = "SELECT COUNT(*) FROM Categorias WHERE Nombre = @Nombre and idCategoria <> @idCategoria "
        End If

        Dim n As Integer = CInt(cmd.ExecuteScalar)
        If (n >= 1) Then
            existe = True
        End If

        Return existe
    End Function
#End Region

#Region "Metodos Necesarios"
    ''' <summary>
    ''' Returns False rather than throwing when no row matched idCategoria, for example when the row
    ''' was already deleted.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim vCategoria As Categoria
        vCategoria = CType(obj, Categoria)

        Dim cmd As OleDbCommand = New OleDbCommand
        Dim sql As String

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        sql = "DELETE FROM Categorias WHERE idCategoria = @idCategoria "

        cmd.CommandText = sql
        cmd.Parameters.Add("@idCategoria", vCategoria.idCategoria)

        If cmd.ExecuteNonQuery = 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Only Nombre, Abreviatura and IndiceImagen are sent. The generated idCategoria is not read
    ''' back here, so the object's id is left as it was.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim vCategoria As Categoria
        vCategoria = CType(obj, Categoria)

        Dim cmd As OleDbCommand = New OleDbCommand
        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO Categorias ")
        sql.Append("          ( Nombre , Abreviatura, IndiceImagen ) ")
        sql.Append("VALUES    ( @Nombre, @Abreviatura, @IndiceImagen )")
        cmd.CommandText = sql.ToString

        Try
            With vCategoria
                cmd.Parameters.Add("@Nombre", .Nombre)
                cmd.Parameters.Add("@Abreviatura", .Abreviatura)
                cmd.Parameters.Add("@IndiceImagen", .IndiceImagen)
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' Wraps any failure with a Spanish prefix and keeps the original exception as the
            ' inner exception.
            Throw New Exception("Problemas al guardar la categoría: " + ex.Message, ex)
        End Try
    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim vCategoria As Categoria
        vCategoria = CType(obj, Categoria)

        Dim cmd As OleDbCommand = New OleDbCommand
        Dim sql As System.Text.StringBuilder = New System.Text.StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("UPDATE [Categorias] ")
        sql.Append("SET    [Nombre] = @Nombre, [Abreviatura] = @Abreviatura , [IndiceImagen] = @IndiceImagen ")
        sql.Append("WHERE [idCategoria] = @idCategoria ")

        cmd.CommandText = sql.ToString
        cmd.CommandType = CommandType.Text

        Try
            With vCategoria
                cmd.Parameters.Add("@Nombre", .Nombre)
                cmd.Parameters.Add("@Abreviatura", .Abreviatura)
                cmd.Parameters.Add("@IndiceImagen", .IndiceImagen)
                cmd.Parameters.Add("@idCategoria", .idCategoria)
            End With

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception("Problemas al modificar Categoría: " + ex.Message, ex)
        End Try
    End Sub
#End Region

#Region "Metodos especificos"

    ''' <summary>
    ''' Writes into the passed object's properties. A null IndiceImagen is stored as the sentinel
    ''' -1, and the other columns are assigned directly.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, _
                ByRef pCategoria As Categoria)
        With pCategoria
            .idCategoria = pRow("idCategoria")
            .Nombre = pRow("Nombre")
            .Abreviatura = pRow("Abreviatura")
            If pRow("IndiceImagen") Is DBNull.Value Then
                .IndiceImagen = -1
            Else
                .IndiceImagen = pRow("IndiceImagen")
            End If
        End With
    End Sub

    '*********************************************************************
    ' Ejecuta una consulta sobre la BD y devuelve un coleccion de Categoria
    ' Se pasa la condicion como parametro
    '*********************************************************************
    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        ' When filtro is Nothing, all categories are read. Otherwise the text from
        ' GetSentenciaWHERE is appended verbatim after the table name, so it must supply the whole
        ' clause, including its keyword.
        Dim mgDatos As Collection
        mgDatos = New Collection

        Dim resulSet As DataTable
        Dim cmd As OleDbCommand = New OleDbCommand
        Dim da As OleDbDataAdapter = New OleDbDataAdapter()

        resulSet = New DataTable

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        If (filtro Is Nothing) Then
            cmd.CommandText = "SELECT * FROM Categorias"
        Else
            cmd.CommandText = "SELECT * FROM Categorias " & filtro.GetSentenciaWHERE()
        End If
        da.SelectCommand = cmd


        da.Fill(resulSet)

        ' Crear el objeto 
        For Each row As DataRow In resulSet.Rows
            Dim pCategoria As Categoria
            pCategoria = New Categoria
            RowToObjeto(row, pCategoria)
            ' Collection keys must be unique, so two rows with the same idCategoria would raise an
            ' error here. Callers can look items up by the id's text.
            mgDatos.Add(pCategoria, pCategoria.idCategoria)
        Next

        'Returno objeto
        Return mgDatos

    End Function

    ''' <summary>
    ''' Returns only id and name, sorted by name, for binding to a list control.
    ''' </summary>
    Public Function LeerCategoriasCombo() As DataTable
        Dim resulSet As DataTable
        Dim cmd As OleDbCommand = New OleDbCommand
        Dim da As OleDbDataAdapter = New OleDbDataAdapter()

        resulSet = New DataTable

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        cmd.CommandText = "SELECT idCategoria, Nombre FROM Categorias ORDER BY Nombre ASC "
        da.SelectCommand = cmd

        da.Fill(resulSet)

        Dim row As DataRow
        ' The row is built from the filled table's schema. InsertAt puts it ahead of the sorted
        ' rows, so a bound list starts with an empty entry whose value is -1.
        row = resulSet.NewRow()
        row("idCategoria") = -1
        row("Nombre") = ""
        resulSet.Rows.InsertAt(row, 0)


        'Returno objeto
        Return resulSet

    End Function
#End Region

End Class
