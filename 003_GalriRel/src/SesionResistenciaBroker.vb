' Maps SesionResistencia objects to rows of the SesionesResistencia table through OleDb commands
' on the shared connection from ManagerBD.GetInstance.GetCONEXION. The overridden TablaAObjeto,
' DeleteObjetoDeTabla, InsertObjetoEnTabla and UpdateObjetoEnTabla each work on one row, found by
' oidSesion. Leer returns many sessions as a Collection. Both read paths pass every DataRow
' through RowToObjeto, so the conversions there must mirror the parameters that insert and update
' write. Elapsed time is stored as a number of seconds and rebuilt as a TimeSpan when read.
Imports System.Data.OleDb
Imports System.Text
Public Class SesionResistenciaBroker
    Inherits Broker

    ''' <summary>
    ''' Loads an existing session by its oid, so the object must already carry the oid. Any result
    ''' other than exactly one matching row, whether none or duplicates, raises an exception rather
    ''' than leaving the object half filled.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim pSesion As SesionResistencia
        pSesion = CType(obj, SesionResistencia)

        Dim cmd As New OleDbCommand
        Dim sql As New StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        sql.Append("SELECT * FROM SesionesResistencia WHERE oidSesion = @oidSesion ")
        cmd.CommandText = sql.ToString

        ' The OleDb provider binds parameters by the order they are added, not by name, so each
        ' command in this class adds its parameters in the order their placeholders appear in the
        ' SQL.
        cmd.Parameters.Add("@oidSesion", pSesion.oid)
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(dt)

        If dt.Rows.Count = 1 Then
            RowToObjeto(dt.Rows(0), pSesion)
        Else
            Throw New Exception("La sesion no se encuentra")
        End If
    End Sub

    ''' <summary>
    ''' Always returns False without querying the database, so sessions get no duplicate check.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        ExisteEnBD = False
    End Function
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim pSesion As SesionResistencia
        pSesion = CType(obj, SesionResistencia)

        Dim cmd As New OleDbCommand
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        cmd.CommandText = "DELETE FROM SesionesResistencia WHERE oidSesion = @oidSesion "
        cmd.Parameters.Add("@oidSesion", pSesion.oid)
        ' Returns True when at least one row was removed and False when no row had that oid; the
        ' caller decides whether a missing row matters.
        If cmd.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Inserts a new row under a freshly generated oid. Because obj is ByRef and the oid is written
    ''' onto the object itself, the caller's instance carries its key after the call.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim pSesion As SesionResistencia
        pSesion = CType(obj, SesionResistencia)

        Dim cmd As New OleDbCommand
        Dim sql As New StringBuilder

        'Asigno la conexion
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO SesionesResistencia ")
        sql.Append("          (oidSesion , oidEntrenamiento, Fecha , Distancia, TiempoEmpleado, ")
        sql.Append("          VelocidadMaxima, VelocidadMinima, VelocidadPromedio, ")
        sql.Append("          PulsacionesEnReposo, Observaciones, Exigencia, Pulsaciones5Min, ")
        sql.Append("          Pulsaciones10Min, Pulsaciones30Min) ")
        sql.Append("VALUES    (@oidSesion, @oidEntrenamiento, @Fecha, @Distancia, @TiempoEmpleado, ")
        sql.Append("          @VelocidadMaxima, @VelocidadMinima, @VelocidadPromedio, ")
        sql.Append("          @PulsacionesEnReposo, @Observaciones, @Exigencia, @Pulsaciones5Min, ")
        sql.Append("          @Pulsaciones10Min, @Pulsaciones30Min)")
        cmd.CommandText = sql.ToString()

        ' The oid is assigned before the command runs, so if ExecuteNonQuery throws, the object
        ' still holds the new, unsaved oid.
        pSesion.oid = "Sesion" & ManagerBD.GetInstance.GetOID

        Try
            With pSesion
                cmd.Parameters.Add("@oidSesion", .oid)
                cmd.Parameters.Add("@oidEntrenamiento", .oidEntrenamiento)
                ' .Date keeps only the calendar day, so a Fecha of 14:30 on a given day is stored
                ' as midnight of that day.
                cmd.Parameters.Add("@Fecha", .Fecha.Date)
                cmd.Parameters.Add("@Distancia", .Distancia)
                ' Time is stored as total seconds; for example, 1 h 2 min 30 s becomes 3750, which
                ' RowToObjeto turns back with TimeSpan.FromSeconds. Fractions of a second survive
                ' because TotalSeconds is a Double.
                cmd.Parameters.Add("@TiempoEmpleado", .TiempoEmpleado.TotalSeconds)
                cmd.Parameters.Add("@VelocidadMaxima", .VelocidadMaxima)
                cmd.Parameters.Add("@VelocidadMinima", .VelocidadMinima)
                cmd.Parameters.Add("@VelocidadPromedio", .VelocidadPromedio)
                cmd.Parameters.Add("@PulsacionesEnReposo", .PulsacionesEnReposo)
                cmd.Parameters.Add("@Observaciones", .Observaciones)
                cmd.Parameters.Add("@Exigencia", .Exigencia)
                cmd.Parameters.Add("@Pulsaciones5Min", .Pulsaciones5Min)
                cmd.Parameters.Add("@Pulsaciones10Min", .Pulsaciones10Min)
                cmd.Parameters.Add("@Pulsaciones30Min", .Pulsaciones30Min)
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al guardar Sesion de Resistencia: " & ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites every column except oidSesion and oidEntrenamiento, so this method cannot move a
    ''' session to another training. An oid with no row updates zero rows and raises no error.
    ''' </summary>
    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim pSesion As SesionResistencia
        pSesion = CType(obj, SesionResistencia)

        Dim cmd As New OleDbCommand
        Dim sql As New StringBuilder

        'Asigno la conexion
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        sql.Append("UPDATE [SesionesResistencia] ")
        sql.Append("SET   [Fecha] = @Fecha, ")
        sql.Append("      [Distancia] = @Distancia, ")
        sql.Append("      [TiempoEmpleado] = @TiempoEmpleado, ")
        sql.Append("      [VelocidadMaxima] = @VelocidadMaxima, ")
        sql.Append("      [VelocidadMinima] = @VelocidadMinima, ")
        sql.Append("      [VelocidadPromedio] = @VelocidadPromedio, ")
        sql.Append("      [PulsacionesEnReposo] = @PulsacionesEnReposo, ")
        sql.Append("      [Observaciones] = @Observaciones, ")
        sql.Append("      [Exigencia] = @Exigencia, ")
        sql.Append("      [Pulsaciones5Min] = @Pulsaciones5Min,")
        sql.Append("      [Pulsaciones10Min] = @Pulsaciones10Min,")
        sql.Append("      [Pulsaciones30Min] = @Pulsaciones30Min ")
        sql.Append("WHERE [oidSesion] = @oidSesion ")
        cmd.CommandText = sql.ToString()
        cmd.CommandType = CommandType.Text

        Try
            With pSesion
                cmd.Parameters.Add("@Fecha", .Fecha)
                cmd.Parameters.Add("@Distancia", .Distancia)
                cmd.Parameters.Add("@TiempoEmpleado", .TiempoEmpleado.TotalSeconds)
                cmd.Parameters.Add("@VelocidadMaxima", .VelocidadMaxima)
                cmd.Parameters.Add("@VelocidadMinima", .VelocidadMinima)
                cmd.Parameters.Add("@VelocidadPromedio", .VelocidadPromedio)
                cmd.Parameters.Add("@PulsacionesEnReposo", .PulsacionesEnReposo)
                cmd.Parameters.Add("@Observaciones", .Observaciones)
                cmd.Parameters.Add("@Exigencia", .Exigencia)
                cmd.Parameters.Add("@Pulsaciones5Min", .Pulsaciones5Min)
                cmd.Parameters.Add("@Pulsaciones10Min", .Pulsaciones10Min)
                cmd.Parameters.Add("@Pulsaciones30Min", .Pulsaciones30Min)
                ' Added last because @oidSesion is the final placeholder, in the WHERE clause;
                ' adding it earlier would shift every value into the wrong column.
                cmd.Parameters.Add("@oidSesion", .oid)
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al modificar Sesion de Resistencia: " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies one row into the session without any DBNull checks, so a NULL in any of these columns
    ''' makes CStr, CDate or CDbl throw InvalidCastException.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, _
                          ByRef pSesion As SesionResistencia)
        With pSesion
            .oidSesionResistencia = CStr(pRow("oidSesion"))
            .oidEntrenamiento = CStr(pRow("oidEntrenamiento"))
            .Observaciones = CStr(pRow("Observaciones"))
            .Fecha = CDate(pRow("Fecha"))
            .Distancia = CDbl(pRow("Distancia"))
            .TiempoEmpleado = TimeSpan.FromSeconds(CDbl(pRow("TiempoEmpleado")))
            .PulsacionesEnReposo = CDbl(pRow("PulsacionesEnReposo"))
            .VelocidadMaxima = CDbl(pRow("VelocidadMaxima"))
            .VelocidadMinima = CDbl(pRow("VelocidadMinima"))
            .VelocidadPromedio = CDbl(pRow("VelocidadPromedio"))
            .Pulsaciones5Min = CDbl(pRow("Pulsaciones5Min"))
            .Pulsaciones10Min = CDbl(pRow("Pulsaciones10Min"))
            .Pulsaciones30Min = CDbl(pRow("Pulsaciones30Min"))
            .Exigencia = CStr(pRow("Exigencia"))
        End With
    End Sub

    ''' <summary>
    ''' Returns every session when filtro is Nothing. Otherwise the text from GetSentenciaWHERE is
    ''' appended as is after the table name, so it must form valid SQL in that position.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim col As New Collection
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim pSesion As SesionResistencia
        Dim row As DataRow
        Dim dt As New DataTable
        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        If filtro Is Nothing Then
            cmd.CommandText = "SELECT * FROM SesionesResistencia"
        Else
            cmd.CommandText = "SELECT * FROM SesionesResistencia " & filtro.GetSentenciaWHERE
        End If
        da.SelectCommand = cmd
        da.Fill(dt)
        For Each row In dt.Rows
            pSesion = New SesionResistencia
            RowToObjeto(row, pSesion)
            ' Each session is keyed in the Collection by its oid; two rows that give the same key
            ' make Collection.Add throw ArgumentException.
            col.Add(pSesion, pSesion.oid)
        Next
        Return col
    End Function
End Class
