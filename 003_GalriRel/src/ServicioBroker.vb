' Stores breeding services in the Servicios table under a text oidServicio that the broker builds
' itself instead of a database-generated id. Insert and update turn the object's sentinels into
' nulls (a default Date for each missing date, -1 for a missing idAsiento), and RowToObjeto turns
' nulls back into the same sentinels, so the three must change together. TablaAObjeto loads one
' service by oid, Leer loads many through an optional filter, and ExisteEnBD guards against
' registering the same mare, stallion and start date twice.
Imports System.Text
Imports SelriRia
Imports DominioYeguarizo

''' <summary>
''' Persists breeding services: a mare (oidYegua), a stallion (oidPadrillo), the service dates and
''' type, observations, an optional idAsiento, and the foal (idProducto, "Indefinido" when none).
''' </summary>
Public Class ServicioBroker
    Inherits Broker

    ''' <summary>
    ''' Loads the service whose oidServicio equals the object's oid into that same object; anything
    ''' other than exactly one matching row raises an exception.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim cmbYeg As OleDb.OleDbCommand
        Dim dtbYeg As DataTable
        Dim daYeg As OleDb.OleDbDataAdapter
        Dim sql As StringBuilder
        Dim yeg As CServicio

        yeg = obj

        cmbYeg = New OleDb.OleDbCommand
        sql = New StringBuilder

        cmbYeg.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("SELECT * FROM Servicios WHERE oidServicio = @oidServicio ")

        cmbYeg.CommandText = sql.ToString
        cmbYeg.Parameters.Add("@oidServicio", yeg.oid)

        dtbYeg = New DataTable
        daYeg = New OleDb.OleDbDataAdapter(cmbYeg)

        daYeg.Fill(dtbYeg)

        If dtbYeg.Rows.Count = 1 Then
            Me.RowToObjeto(dtbYeg.Rows(0), yeg)
        Else
            Throw New Exception("El servicio no se encuentra")
        End If
    End Sub


    ''' <summary>
    ''' A service is a duplicate when another row has the same start date, mare and stallion. These
    ''' three parameters are added first because OleDb binds by position and both query texts use
    ''' them in this order.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim existe As Boolean = False
        Dim cmdYeg As OleDb.OleDbCommand
        Dim cantidad As Integer
        Dim serv As CServicio
        serv = DirectCast(obj, CServicio)
        cmdYeg = New OleDb.OleDbCommand
        cmdYeg.Connection = ManagerBD.GetInstance.GetCONEXION
        cmdYeg.Parameters.Add("@FechaInicial", serv.FechaInicial)
        cmdYeg.Parameters.Add("@oidYegua", serv.oidYegua)
        cmdYeg.Parameters.Add("@oidPadrillo", serv.oidPadrillo)

        ' For a saved service @oidServicio is added after the other three, matching its place at
        ' the end of the WHERE clause, so the service's own row is left out of the count.
        If serv.oid = "Indefinido" Then
            cmdYeg.CommandText = "SELECT Count(*) FROM Servicios WHERE FechaInicial = @FechaInicial AND oidYegua = @oidYegua AND oidPadrillo = @oidPadrillo"
        Else
            cmdYeg.Parameters.Add("@oidServicio", serv.oidServ)
            cmdYeg.CommandText = "SELECT Count(*) FROM Servicios WHERE FechaInicial = @FechaInicial AND oidYegua = @oidYegua AND oidPadrillo = @oidPadrillo AND oidServicio <> @oidServicio"

        End If
        cantidad = cmdYeg.ExecuteScalar
        If cantidad = 1 Then existe = True
        Return existe
    End Function

    ''' <summary>
    ''' Deletes by the text oid and reports whether any row was removed.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim cmdServ As OleDb.OleDbCommand
        Dim serv As CServicio

        serv = DirectCast(obj, CServicio)
        cmdServ = New OleDb.OleDbCommand
        cmdServ.Connection = ManagerBD.GetInstance.GetCONEXION
        cmdServ.CommandText = "DELETE FROM Servicios WHERE oidServicio = @oidServicio "
        cmdServ.Parameters.Add("@oidServicio", serv.oid)
        If cmdServ.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim cmdServicio As OleDb.OleDbCommand
        Dim sql As New StringBuilder
        Dim serv As CServicio
        serv = DirectCast(obj, CServicio)
        cmdServicio = New OleDb.OleDbCommand
        cmdServicio.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO Servicios ")
        sql.Append("          (oidServicio , oidYegua , oidPadrillo , FechaInicial, FechaFinal , TipoServicio , FechaEstimada, Observaciones, idAsiento, idProducto) ")
        sql.Append("VALUES    (@oidServicio, @oidYegua, @oidPadrillo, @FechaInicial, @FechaFinal , @TipoServicio, @FechaEstimada, @Observaciones, @idAsiento, @idProducto)")

        cmdServicio.CommandText = sql.ToString
        ' The key is "Servicio" plus the next number from ManagerBD, for example "Servicio57" when
        ' GetOID returns 57. It is assigned before the Try, so the object keeps the new oid even
        ' when the INSERT fails.
        serv.oid = "Servicio" & ManagerBD.GetInstance.GetOID
        Try
            With serv
                cmdServicio.Parameters.Add("@oidServicio", .oid)
                cmdServicio.Parameters.Add("@oidYegua", .oidYegua)
                cmdServicio.Parameters.Add("@oidPadrillo", .oidPadrillo)
                ' CDate(Nothing) is the default Date (midnight, 1 January of year 1), which the
                ' object uses to mean no date; it is written as a database null rather than stored
                ' as a real date.
                If .FechaInicial = CDate(Nothing) Then
                    cmdServicio.Parameters.Add("@FechaInicial", DBNull.Value)
                Else
                    cmdServicio.Parameters.Add("@FechaInicial", .FechaInicial)
                End If
                If .FechaFinal = CDate(Nothing) Then
                    cmdServicio.Parameters.Add("@FechaFinal", DBNull.Value)
                Else
                    cmdServicio.Parameters.Add("@FechaFinal", .FechaFinal)
                End If
                cmdServicio.Parameters.Add("@TipoServicio", .Tipo)
                If .FechaEstimParto = CDate(Nothing) Then
                    cmdServicio.Parameters.Add("@FechaEstimada", DBNull.Value)
                Else
                    cmdServicio.Parameters.Add("@FechaEstimada", .FechaEstimParto)
                End If
                cmdServicio.Parameters.Add("@Observaciones", .Descripcion)
                ' -1 marks a service with no linked idAsiento and becomes a null column.
                If .IdAsiento = -1 Then
                    cmdServicio.Parameters.Add("@idAsiento", DBNull.Value)
                Else
                    cmdServicio.Parameters.Add("@idAsiento", .IdAsiento)
                End If
                ' IdProducto is sent as it is, with no null mapping.
                cmdServicio.Parameters.Add("@idProducto", .IdProducto)
            End With

            cmdServicio.ExecuteNonQuery()
        Catch Ex As Exception
            Throw New Exception("Problemas al guardar Servicio: " & Ex.Message, Ex)
        End Try


    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim cmdServicio As New OleDb.OleDbCommand
        Dim sql As New StringBuilder
        Dim servicio As CServicio

        servicio = DirectCast(obj, CServicio)

        cmdServicio.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("UPDATE Servicios ")
        sql.Append("SET   oidYegua = @oidYegua, oidPadrillo = @oidPadrillo, FechaInicial = @FechaInicial, FechaFinal = @FechaFinal,")
        sql.Append("      TipoServicio = @TipoServicio, FechaEstimada = @FechaEstimada, Observaciones = @Observaciones, idAsiento = @idAsiento, idProducto = @idProducto ")
        sql.Append("WHERE oidServicio = @oidServicio ")

        cmdServicio.CommandText = sql.ToString

        Try
            With servicio
                cmdServicio.Parameters.Add("@oidYegua", .oidYegua)
                cmdServicio.Parameters.Add("@oidPadrillo", .oidPadrillo)
                If .FechaInicial = CDate(Nothing) Then
                    cmdServicio.Parameters.Add("@FechaInicial", DBNull.Value)
                Else
                    cmdServicio.Parameters.Add("@FechaInicial", .FechaInicial)
                End If
                If .FechaFinal = CDate(Nothing) Then
                    cmdServicio.Parameters.Add("@FechaFinal", DBNull.Value)
                Else
                    cmdServicio.Parameters.Add("@FechaFinal", .FechaFinal)
                End If
                cmdServicio.Parameters.Add("@TipoServicio", .Tipo)
                If .FechaEstimParto = CDate(Nothing) Then
                    cmdServicio.Parameters.Add("@FechaEstimada", DBNull.Value)
                Else
                    cmdServicio.Parameters.Add("@FechaEstimada", .FechaEstimParto)
                End If
                cmdServicio.Parameters.Add("@Observaciones", .Descripcion)
                If .IdAsiento = -1 Then
                    cmdServicio.Parameters.Add("@idAsiento", DBNull.Value)
                Else
                    cmdServicio.Parameters.Add("@idAsiento", .IdAsiento)
                End If
                cmdServicio.Parameters.Add("@idProducto", .IdProducto)
                cmdServicio.Parameters.Add("@oidServicio", .oid)

            End With

            cmdServicio.ExecuteNonQuery()
        Catch Ex As Exception
            Throw New Exception("Problemas al modificar Servicio: " + Ex.Message, Ex)
        End Try


    End Sub

    ''' <summary>
    ''' Reverses the sentinel mapping used by insert and update: null dates become the default Date
    ''' and a null IdAsiento becomes -1, so a service read and saved again keeps its nulls.
    ''' Observaciones and TipoServicio are assigned directly, without a null check.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pServicio As CServicio)

        With pServicio
            .oidServ = pRow("oidServicio")
            .oidYegua = pRow("oidYegua")
            .oidPadrillo = pRow("oidPadrillo")
            If pRow("FechaInicial") Is DBNull.Value Then
                .FechaInicial = CDate(Nothing)
            Else
                .FechaInicial = pRow("FechaInicial")
            End If
            If pRow("FechaFinal") Is DBNull.Value Then
                .FechaFinal = CDate(Nothing)
            Else
                .FechaFinal = pRow("FechaFinal")
            End If
            .Descripcion = pRow("Observaciones")
            .Tipo = pRow("TipoServicio")
            If pRow("FechaEstimada") Is DBNull.Value Then
                .FechaEstimParto = CDate(Nothing)
            Else
                .FechaEstimParto = pRow("FechaEstimada")
            End If
            If pRow("IdAsiento") Is DBNull.Value Then
                .IdAsiento = -1
            Else
                .IdAsiento = pRow("IdAsiento")
            End If
            ' When idProducto is null the property is left as it was, so a freshly created
            ' CServicio keeps its default value.
            If pRow("idProducto") IsNot DBNull.Value Then .IdProducto = pRow("idProducto")
        End With
    End Sub

    ''' <summary>
    ''' Returns every service, or those matching the filter's WHERE text appended after the table
    ''' name, each built as a new CServicio.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim serv As CServicio
        Dim cmdBuscar As New OleDb.OleDbCommand
        Dim daEgresos As New OleDb.OleDbDataAdapter
        Dim drwEgresos As DataRow
        Dim dtbEgresos As New DataTable
        Dim colServ As New Collection

        cmdBuscar.Connection = ManagerBD.GetInstance.GetCONEXION
        If filtro Is Nothing Then
            cmdBuscar.CommandText = "SELECT * FROM Servicios"
        Else
            cmdBuscar.CommandText = "SELECT * FROM Servicios " & filtro.GetSentenciaWHERE
        End If
        daEgresos.SelectCommand = cmdBuscar
        daEgresos.Fill(dtbEgresos)
        For Each drwEgresos In dtbEgresos.Rows
            serv = New CServicio
            Me.RowToObjeto(drwEgresos, serv)
            ' Services are keyed by oid; Collection.Add throws if the same key occurs twice.
            colServ.Add(serv, serv.oid)
        Next
        Return colServ
    End Function

End Class
