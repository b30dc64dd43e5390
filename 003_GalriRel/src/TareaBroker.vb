' Persists CTarea objects in the Tareas table through the Broker overrides for load, duplicate
' check, delete, insert and update, plus three query helpers that take the same optional MGFiltro.
' Every command runs on the connection from ManagerBD.GetInstance.GetCONEXION. Leer builds CTarea
' instances through RowToObjeto, which puts defaults in place of NULL columns. GetDSTareas returns
' the raw rows in a DataSet, and ContarTareas only counts them. Insert assigns a new oid prefixed
' with Tarea, which the later load, update and delete by oid depend on.
#Region "Imports del sistema"
Imports System.Data
Imports System.Data.OleDb
Imports System.Text
#End Region

Public Class TareaBroker
    Inherits Broker

#Region "Implementacion"
    ''' <summary>
    ''' Fills the task from the row whose oidTarea equals the object's oid, so the oid must already
    ''' be set; zero or several matches throw.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim ptarea As CTarea
        ptarea = CType(obj, CTarea)
        Dim cmd As New OleDbCommand
        Dim sql As New StringBuilder
        Dim dt As DataTable
        Dim da As OleDbDataAdapter

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        With sql
            .Append("SELECT * FROM Tareas WHERE oidTarea = @oidTarea ")
            cmd.CommandText = .ToString
            cmd.Parameters.Add("@oidTarea", ptarea.oid)
        End With
        dt = New DataTable
        da = New OleDbDataAdapter(cmd)
        da.Fill(dt)
        If dt.Rows.Count = 1 Then
            RowToObjeto(dt.Rows(0), ptarea)
        Else
            Throw New Exception("La tarea no se encuentra")
        End If
    End Sub
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim Ptarea As CTarea
        Ptarea = CType(obj, CTarea)
        ExisteEnBD = False
        Dim cmd As New OleDbCommand
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.Parameters.Add("@Fecha", Ptarea.Fecha)
        cmd.Parameters.Add("@Descripcion", Ptarea.Descripcion)
        cmd.Parameters.Add("@oidTarea", Ptarea.oid)
        If Ptarea.oid = "Indefinido" Then
            cmd.CommandText = "SELECT COUNT(*) FROM Tareas WHERE Fecha = @Fecha and Descripcion = @Descripcion"
        Else
            cmd.CommandText = "SELECT COUNT(*) FROM Tareas WHERE Fecha = @Fecha and Descripcion = @Descripcion and oidTarea <> @oidTarea "
        End If
        Dim cant As Integer
        ' COUNT(*) always yields a single scalar, and any count of 1 or more counts as a clash.
        cant = CType(cmd.ExecuteScalar, Integer)
        If cant >= 1 Then
            ExisteEnBD = True
        End If
    End Function
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim ptarea As CTarea
        ptarea = CType(obj, CTarea)
        Dim cmd As New OleDbCommand
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.CommandText = "DELETE FROM Tareas WHERE oidTarea = @oidTarea "
        cmd.Parameters.Add("@oidTarea", ptarea.oid)
        ' True only when a row was actually deleted; an unknown oid gives False without an error.
        If cmd.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Generates the oid first and writes it onto the ByRef object, then inserts every field; the
    ''' object keeps that oid even if the insert fails.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim ptarea As CTarea
        ptarea = CType(obj, CTarea)

        Dim cmd As New OleDbCommand
        Dim sql As New StringBuilder

        'Asigno la conexion
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO Tareas ")
        sql.Append("          (oidTarea , Fecha , Hora , Nombre , Descripcion , Realizada, Prioridad, Involucrados) ")
        sql.Append("VALUES    (@oidTarea, @Fecha, @Hora, @Nombre, @Descripcion, @Realizada, @Prioridad, @Involucrados)")
        cmd.CommandText = sql.ToString()

        ptarea.oid = "Tarea" & ManagerBD.GetInstance.GetOID

        Try
            With ptarea
                cmd.Parameters.Add("@oidTarea", .oid)
                cmd.Parameters.Add("@Fecha", .Fecha)
                cmd.Parameters.Add("@Hora", .Hora)
                cmd.Parameters.Add("@Nombre", .Nombre)
                cmd.Parameters.Add("@Descripcion", .Descripcion)
                ' The Realizada column receives the Boolean fueRealizada, which RowToObjeto reads
                ' back with CBool.
                cmd.Parameters.Add("@Realizada", .fueRealizada)
                cmd.Parameters.Add("@Prioridad", .Prioridad)
                cmd.Parameters.Add("@Involucrados", .CaballosInvolucrados)
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al guardar Tarea: " & ex.Message, ex)
        End Try

    End Sub
    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim ptarea As CTarea
        ptarea = CType(obj, CTarea)

        Dim cmd As New OleDbCommand
        Dim sql As New StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        sql.Append("UPDATE [Tareas] ")
        sql.Append("SET    [Fecha] = @Fecha, [Hora] = @Hora, [Nombre] = @Nombre, [Descripcion] = @Descripcion, ")
        sql.Append("       [Prioridad] = @Prioridad, [Realizada] = @Realizada, [Involucrados] = @Involucrados ")
        sql.Append("WHERE [oidTarea] = @oidTarea ")
        cmd.CommandText = sql.ToString()
        cmd.CommandType = CommandType.Text

        Try
            With ptarea
                cmd.Parameters.Add("@Fecha", .Fecha)
                cmd.Parameters.Add("@Hora", .Hora)
                cmd.Parameters.Add("@Nombre", .Nombre)
                cmd.Parameters.Add("@Descripcion", .Descripcion)
                cmd.Parameters.Add("@Prioridad", .Prioridad)
                cmd.Parameters.Add("@Realizada", .fueRealizada)
                cmd.Parameters.Add("@Involucrados", .CaballosInvolucrados)
                cmd.Parameters.Add("@oidTarea", .oid)
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar Tarea: " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' NULLs in Hora, Fecha, Involucrados and Prioridad become "--", Date.MinValue and empty
    ''' strings, so callers test those values instead of DBNull. Nombre, Descripcion and Realizada
    ''' are converted directly and throw InvalidCastException if NULL.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, _
                            ByRef pTarea As CTarea)
        With pTarea
            .oidTarea = CStr(pRow("oidTarea"))
            .Nombre = CStr(pRow("Nombre"))
            .Descripcion = CStr(pRow("Descripcion"))
            If pRow("Hora") Is System.DBNull.Value Then
                .Hora = "--"
            Else
                .Hora = CStr(pRow("Hora"))
            End If
            If pRow("Fecha") Is System.DBNull.Value Then
                .Fecha = Date.MinValue
            Else
                .Fecha = CDate(pRow("Fecha"))
            End If
            If pRow("Involucrados") Is System.DBNull.Value Then
                .CaballosInvolucrados = ""
            Else
                .CaballosInvolucrados = CStr(pRow("Involucrados"))
            End If
            If pRow("Prioridad") Is System.DBNull.Value Then
                .Prioridad = ""
            Else
                .Prioridad = CStr(pRow("Prioridad"))
            End If
            .fueRealizada = CBool(pRow("Realizada"))
        End With
    End Sub
    ''' <summary>
    ''' Uses the same filter rule as the other queries: Nothing reads all tasks, and otherwise
    ''' GetSentenciaWHERE is appended as is. Tasks are keyed by oid, so a repeated key makes
    ''' Collection.Add throw.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim col As New Collection
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim pdsTareas As CTarea
        Dim row As DataRow
        Dim dt As New DataTable
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        If filtro Is Nothing Then
            cmd.CommandText = "SELECT * FROM Tareas"
        Else
            cmd.CommandText = "SELECT * FROM Tareas " & filtro.GetSentenciaWHERE
        End If
        da.SelectCommand = cmd
        da.Fill(dt)
        For Each row In dt.Rows
            pdsTareas = New CTarea
            RowToObjeto(row, pdsTareas)
            col.Add(pdsTareas, pdsTareas.oid)
        Next
        Return col
    End Function
    ''' <summary>
    ''' Returns the unconverted rows, NULLs included, in a new DataSet holding one table, for
    ''' consumers that bind to data rather than to CTarea objects.
    ''' </summary>
    Public Function GetDSTareas(ByVal filtro As MGFiltro) As DataSet
        Dim dt As New DataTable
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As DataSet

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        If filtro Is Nothing Then
            cmd.CommandText = "SELECT * FROM Tareas"
        Else
            cmd.CommandText = "SELECT * FROM Tareas " & filtro.GetSentenciaWHERE
        End If
        da.SelectCommand = cmd
        da.Fill(dt)
        ds = New DataSet
        ds.Tables.Add(dt)
        Return ds
    End Function
    ''' <summary>
    ''' Counts with SELECT Count(*) and the same filter text instead of loading rows; CInt converts
    ''' the scalar, and failures are rewrapped with a message prefix.
    ''' </summary>
    Public Function ContarTareas(ByVal filtro As MGFiltro) As Integer
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim dt As New DataTable

        Try
            'Asigno la conexion
            cmd.Connection = ManagerBD.GetInstance.GetCONEXION
            If filtro Is Nothing Then
                cmd.CommandText = "SELECT Count(*) FROM Tareas"
            Else
                cmd.CommandText = "SELECT Count(*) FROM Tareas " & filtro.GetSentenciaWHERE
            End If
            Return CInt(cmd.ExecuteScalar)
        Catch ex As Exception
            Throw New Exception("Problemas al contar Tareas: " & ex.Message, ex)
        End Try
    End Function
#End Region


End Class
