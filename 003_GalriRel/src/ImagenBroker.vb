Imports System.Data.OleDb
Imports System.Text

Public Class ImagenBroker
    Inherits Broker

    ''' <summary>
    ''' Loads the row whose oidImagen equals the object's oid and copies its columns onto that same
    ''' object. Exactly one matching row is required, so a missing row or a duplicated key raises an
    ''' exception instead of leaving the object partly filled.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        ' The implicit narrowing cast throws InvalidCastException when the persistent object
        ' passed in is not a CImagen.
        Dim c As CImagen = obj
        Dim command As New OleDbCommand()
        Dim sql As New StringBuilder()
        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        sql.Append("SELECT * FROM Imagenes WHERE oidImagen = @oidImagen ")

        command.CommandText = sql.ToString()
        command.Parameters.Add("@oidImagen", c.oid)

        Dim dataTable As New DataTable()
        Dim dataAdapter As New OleDb.OleDbDataAdapter(command)
        dataAdapter.Fill(dataTable)

        If dataTable.Rows.Count = 1 Then
            RowToObjeto(dataTable.Rows(0), c)
        Else : Throw New Exception("La Imagen no se encuentra")
        End If

    End Sub


    ''' <summary>
    ''' Returns False for every object, without querying the Imagenes table.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Deletes by oid and reports whether any row was affected. A key with no row gives False
    ''' rather than an exception.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim imagen As CImagen = obj
        Dim comando As New OleDbCommand()
        comando.Connection = ManagerBD.GetInstance().GetCONEXION()

        comando.CommandText = "DELETE FROM Imagenes WHERE oidImagen = @oidImagen "
        comando.Parameters.Add("@oidImagen", imagen.oid)

        ' ExecuteNonQuery returns the affected row count, so 0 means nothing matched, and 1 or
        ' more gives True.
        If comando.ExecuteNonQuery() = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim imagen As CImagen = obj
        Dim comando As New OleDbCommand()
        Dim sql As New StringBuilder()
        comando.Connection = ManagerBD.GetInstance().GetCONEXION()

        sql.Append("UPDATE Imagenes ")
        sql.Append("SET   oidC = @oidC, Nombre = @Nombre, Ubicacion = @Ubicacion, ")
        sql.Append("      Fecha = @Fecha, Descripcion = @Descripcion, ")
        sql.Append("      Secuencia = @Secuencia ")
        sql.Append("WHERE oidImagen = @oidImagen ")


        comando.CommandText = sql.ToString()
        ' The OleDb provider binds parameters by position, not by name. These Add calls must
        ' therefore follow the placeholder order in the SQL text, which is why @oidImagen, used in
        ' the WHERE clause, is added last.
        Try
            With imagen
                comando.Parameters.Add("@oidC", .oidC)
                comando.Parameters.Add("@Nombre", .Nombre)
                comando.Parameters.Add("@Ubicacion", .Ubicacion)
                ' A Fecha equal to Nothing is sent as DBNull, so the column is stored as NULL
                ' instead of receiving that value.
                If .Fecha = Nothing Then
                    comando.Parameters.Add("@Fecha", DBNull.Value)
                Else : comando.Parameters.Add("@Fecha", .Fecha)
                End If

                comando.Parameters.Add("@Descripcion", .Descripcion)
                comando.Parameters.Add("@Secuencia", .Secuencia)
                comando.Parameters.Add("@oidImagen", .oid)

            End With
            comando.ExecuteNonQuery()
        Catch ex As Exception
            ' Any provider error is rethrown with a message prefix, and the original exception is
            ' kept as InnerException.
            Throw New Exception("Problemas al modificar Imagen: " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Writes only Secuencia for the row keyed by the object's oid. Every other column of that row
    ''' stays as it is in the table.
    ''' </summary>
    Public Sub UpdateSecuencia(ByVal obj As ObjetoPersistente)
        Dim imagen As CImagen = obj
        Dim comando As New OleDbCommand()
        Dim sql As New StringBuilder()
        comando.Connection = ManagerBD.GetInstance().GetCONEXION()

        sql.Append("UPDATE Imagenes ")
        sql.Append("SET   Secuencia = @Secuencia ")
        sql.Append("WHERE oidImagen = @oidImagen ")

        comando.CommandText = sql.ToString()
        Try
            With imagen
                comando.Parameters.Add("@Secuencia", .Secuencia)
                comando.Parameters.Add("@oidImagen", .oid)

            End With
            comando.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar secuencia de la Imagen: " & ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Gives the image a new oid and inserts a full row. Parameters are added in the same order as
    ''' the column list.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim imagen As CImagen = obj
        Dim comando As New OleDbCommand()
        Dim sql As New StringBuilder()
        comando.Connection = ManagerBD.GetInstance().GetCONEXION()

        sql.Append("INSERT INTO Imagenes ")
        sql.Append("          (oidImagen , oidC , Nombre, Ubicacion , Fecha , Descripcion, Secuencia) ")
        sql.Append("VALUES    (@oidImagen, @oidC, @Nombre, @Ubicacion, @Fecha, @Descripcion, @Secuencia)")

        comando.CommandText = sql.ToString()
        ' The key is "Imagen" followed by the number from GetOID, so 42 gives "Imagen42". It is
        ' set on the shared object before the INSERT runs, so the caller sees it, and the object
        ' keeps it even if the insert then fails.
        imagen.oid = "Imagen" & ManagerBD.GetInstance().GetOID()

        Try
            With imagen
                comando.Parameters.Add("@oidImagen", .oid)
                comando.Parameters.Add("@oidC", .oidC)
                comando.Parameters.Add("@Nombre", .Nombre)
                comando.Parameters.Add("@Ubicacion", .Ubicacion)
                If .Fecha = Nothing Then
                    comando.Parameters.Add("@Fecha", DBNull.Value)
                Else : comando.Parameters.Add("@Fecha", .Fecha)
                End If

                comando.Parameters.Add("@Descripcion", .Descripcion)
                comando.Parameters.Add("@Secuencia", .Secuencia)
            End With

            comando.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception("Problemas al guardar Imagen: " & ex.Message, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Copies one row onto an existing CImagen. Nombre is the one column checked for DBNull, and a
    ''' NULL name becomes an empty string.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pImagen As CImagen)

        With pImagen
            .oidImagen = pRow.Item("oidImagen")
            .oidC = pRow.Item("oidC")
            .Ubicacion = pRow.Item("Ubicacion")
            .Fecha = pRow.Item("Fecha")
            .Descripcion = pRow.Item("Descripcion")
            .Secuencia = pRow.Item("Secuencia")

            If pRow.Item("Nombre") Is DBNull.Value Then
                .Nombre = ""
            Else : .Nombre = pRow.Item("Nombre")
            End If

        End With

    End Sub

    ''' <summary>
    ''' Returns every matching image as a CImagen in a VB Collection, keyed by each object's oid
    ''' after mapping.
    ''' </summary>
    Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim Imagen As CImagen
        Dim lista As New Collection()

        Dim command As New OleDbCommand()
        Dim dataAdapter As New OleDbDataAdapter()
        Dim dataRow As DataRow

        Dim dataTable As New DataTable()

        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        ' With no filter, rows are ordered by oidC and then by ascending Secuencia. With a filter,
        ' "Secuencia ASC" is handed to GetSentenciaWHERE, whose text is concatenated into the SQL
        ' instead of being bound as a parameter.
        If filtro Is Nothing Then
            command.CommandText = "SELECT * FROM Imagenes ORDER BY oidC, Secuencia ASC"
        Else
            command.CommandText = "SELECT * FROM Imagenes " & filtro.GetSentenciaWHERE("Secuencia ASC")
        End If


        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)

        For Each dataRow In dataTable.Rows
            Imagen = New CImagen()
            RowToObjeto(dataRow, Imagen)
            ' Collection keys must be unique. A repeated oid makes Add throw, which ends the whole
            ' read with no list returned.
            lista.Add(Imagen, Imagen.oid)
        Next

        Return lista

    End Function

    ''' <summary>
    ''' Returns matching rows unmapped, as the only table of a new DataSet. Neither branch adds an
    ''' ORDER BY here.
    ''' </summary>
    Function GetImagenes(ByVal filtro As MGFiltro) As DataSet
        Dim command As New OleDbCommand()
        Dim dataAdapter As New OleDbDataAdapter()
        Dim dataTable As New DataTable()
        command.Connection = ManagerBD.GetInstance().GetCONEXION()

        If filtro Is Nothing Then
            command.CommandText = "SELECT * FROM Imagenes"
        Else
            command.CommandText = "SELECT * FROM Imagenes " & filtro.GetSentenciaWHERE()
        End If

        dataAdapter.SelectCommand = command
        dataAdapter.Fill(dataTable)

        Dim dataSet As New DataSet()
        dataSet.Tables.Add(dataTable)

        Return dataSet

    End Function


End Class
