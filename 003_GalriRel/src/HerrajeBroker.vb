' Maps Herraje objects to and from rows of the Herrajes table, using the OleDb connection from
' ManagerBD for every command. It overrides the Broker hooks for load, insert, update and delete.
' RowToObjeto is the single row-to-object mapping, used by both TablaAObjeto and Leer. RowToObjeto
' also builds and reads the linked CTarea, so each loaded row with a task costs one extra read.
' Empty values are stored as database NULLs: a Nothing ProximaFecha, and a missing or "Indefinido"
' task. Both come back as Nothing or as an unset task.
Imports System.Text
Imports System.Data.OleDb

Public Class HerrajeBroker
    Inherits Broker
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim objT As Herraje = obj

        Dim oCmdSelect As New OleDbCommand
        Dim oSQLSelect As New System.Text.StringBuilder
        Dim oDA As OleDbDataAdapter


        ' Preparo el comando SELECT 
        oCmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION
        ' The OleDb provider binds parameters by their position, not by name, so the single Add
        ' below fills the only placeholder.
        oSQLSelect.Append("SELECT * FROM Herrajes WHERE idHerraje = @idHerraje ")

        ' Paso los campos a los parámetros del comando
        oCmdSelect.CommandText = oSQLSelect.ToString

        ' Filtro
        oCmdSelect.Parameters.Add("@idHerraje", objT.idHerraje)

        Dim oDT As New DataTable
        oDA = New OleDbDataAdapter(oCmdSelect)
        oDA.Fill(oDT)

        ' Solo puede venir un objeto de vuelta.
        If oDT.Rows.Count = 1 Then
            RowToObjeto(oDT.Rows(0), objT)

        Else 'Hay un error de programacion si vienen mas
            Throw New Exception("El herraje no se encuentra")
        End If

    End Sub
    ''' <summary>
    ''' Never queries the table and ignores obj. No herraje is ever reported as already stored, so
    ''' callers relying on this result always treat it as new.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        'Voy a hacer que siempre me devuelva falso
        'Porque no es feo que dos animales en la misma fecha tengan herraje?

        Dim rta As Boolean = False
        Return rta

    End Function
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim objT As Herraje = obj

        Dim oCmdDelete As New OleDbCommand

        oCmdDelete.Connection = ManagerBD.GetInstance.GetCONEXION

        oCmdDelete.CommandText = "DELETE FROM Herrajes WHERE idHerraje = @idHerraje "
        oCmdDelete.Parameters.Add("@idHerraje", objT.idHerraje)

        ' ExecuteNonQuery returns the number of rows removed. Zero means no row had this
        ' idHerraje, and the method reports False instead of throwing.
        Dim del As Integer = oCmdDelete.ExecuteNonQuery

        If del = 0 Then
            Return False
        Else
            Return True

        End If
    End Function
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim objT As Herraje = obj

        Dim oCmdInsert As New OleDbCommand
        Dim oSQLInsert As New System.Text.StringBuilder
        Dim eU As System.Exception

        ' Preparo el comando INSERT 
        oCmdInsert.Connection = ManagerBD.GetInstance.GetCONEXION


        ' Exactly eleven columns are written and idHerraje is not among them. After the insert,
        ' the object's idHerraje is left as it was.
        oSQLInsert.Append("INSERT INTO Herrajes ")

        oSQLInsert.Append("          (  oidC, EsHerrajeAnterior,  EsHerrajePosterior , EsHerrajeEspecial,  DescripcionHerrajeEspecial,  EsCorreccionAplomos , Fecha,  ProximaFecha,  Herrador,  Observaciones,  oidTareaAsociada ) ")
        oSQLInsert.Append("VALUES    ( @oidC, @EsHerrajeAnterior, @EsHerrajePosterior, @EsHerrajeEspecial, @DescripcionHerrajeEspecial, @EsCorreccionAplomos, @Fecha, @ProximaFecha, @Herrador, @Observaciones, @oidTareaAsociada )")

        oCmdInsert.CommandText = oSQLInsert.ToString()

        ' Paso los campos a los parámetros del comando

        Try
            With objT
                ' These Adds must follow the column order of the VALUES list above, because OleDb
                ' matches parameters by position. Inserting one out of order shifts every later
                ' value into the wrong column.
                oCmdInsert.Parameters.Add("@oidC", .oidCaballo)
                oCmdInsert.Parameters.Add("@EsHerrajeAnterior", .EsHerrajeAnterior)
                oCmdInsert.Parameters.Add("@EsHerrajePosterior", .EsHerrajePosterior)
                oCmdInsert.Parameters.Add("@EsHerrajeEspecial", .EsHerrajeEspecial)
                oCmdInsert.Parameters.Add("@DescripcionHerrajeEspecial", .DescripcionHerrajeEspecial)
                oCmdInsert.Parameters.Add("@EsCorreccionAplomos", .EsCorreccionAplomos)
                ' Only the day is stored. For example, a Fecha of 14:30 on some day is saved as
                ' midnight of that day. ProximaFecha is not truncated this way.
                oCmdInsert.Parameters.Add("@Fecha", .Fecha.Date)
                ' For a Date, Nothing is the default value (year 1, midnight), so an unset next
                ' date becomes NULL. RowToObjeto turns that NULL back into Nothing, which keeps
                ' the round trip stable.
                If .ProximaFecha = Nothing Then
                    oCmdInsert.Parameters.Add("@ProximaFecha", DBNull.Value)
                Else
                    oCmdInsert.Parameters.Add("@ProximaFecha", .ProximaFecha)
                End If
                oCmdInsert.Parameters.Add("@Herrador", .Herrador)
                oCmdInsert.Parameters.Add("@Observaciones", .Observaciones)
                ' A task that is absent, or still carries the "Indefinido" oid, is stored as NULL
                ' instead of an oid.
                If objT.TareaAsociada Is Nothing OrElse objT.TareaAsociada.oidTarea = "Indefinido" Then
                    oCmdInsert.Parameters.Add("@oidTareaAsociada", DBNull.Value)
                Else
                    oCmdInsert.Parameters.Add("@oidTareaAsociada", .TareaAsociada.oidTarea)
                End If
            End With

            oCmdInsert.ExecuteNonQuery()

        Catch ex As Exception
            ' Wraps any failure, including one during parameter binding. The message is prefixed
            ' and the original exception is kept as the inner exception.
            eU = New Exception("Problemas al guardar Herraje: " + ex.Message, ex)
            Throw eU
        End Try

    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim objT As Herraje = obj

        Dim oCmdUpdate As New OleDbCommand
        Dim oSQLUpdate As New System.Text.StringBuilder
        Dim eU As System.Exception

        ' Preparo el comando UPDATE 
        oCmdUpdate.Connection = ManagerBD.GetInstance.GetCONEXION


        oSQLUpdate.Append("UPDATE [Herrajes] ")
        oSQLUpdate.Append("SET    [oidC] = @oidC, [EsHerrajeAnterior] = @EsHerrajeAnterior, [EsHerrajePosterior] = @EsHerrajePosterior,  ")
        oSQLUpdate.Append("       [EsHerrajeEspecial] = @EsHerrajeEspecial, [DescripcionHerrajeEspecial] = @DescripcionHerrajeEspecial, ")
        oSQLUpdate.Append("       [EsCorreccionAplomos] = @EsCorreccionAplomos, [Fecha] = @Fecha, [ProximaFecha] = @ProximaFecha, ")
        oSQLUpdate.Append("       Herrador = @Herrador, Observaciones = @Observaciones, ")
        oSQLUpdate.Append("       oidTareaAsociada = @oidTareaAsociada ")
        oSQLUpdate.Append("WHERE [idHerraje] = @idHerraje ")

        oCmdUpdate.CommandText = oSQLUpdate.ToString()
        oCmdUpdate.CommandType = CommandType.Text

        ' Paso los campos a los parámetros del comando
        Try
            With objT
                ' Same positional binding as the insert. The order here must match the SET list,
                ' and the WHERE parameter is added last.
                oCmdUpdate.Parameters.Add("@oidC", .oidCaballo)
                oCmdUpdate.Parameters.Add("@EsHerrajeAnterior", .EsHerrajeAnterior)
                oCmdUpdate.Parameters.Add("@EsHerrajePosterior", .EsHerrajePosterior)
                oCmdUpdate.Parameters.Add("@EsHerrajeEspecial", .EsHerrajeEspecial)
                oCmdUpdate.Parameters.Add("@DescripcionHerrajeEspecial", .DescripcionHerrajeEspecial)
                oCmdUpdate.Parameters.Add("@EsCorreccionAplomos", .EsCorreccionAplomos)
                oCmdUpdate.Parameters.Add("@Fecha", .Fecha.Date)
                If .ProximaFecha = Nothing Then
                    oCmdUpdate.Parameters.Add("@ProximaFecha", DBNull.Value)
                Else
                    oCmdUpdate.Parameters.Add("@ProximaFecha", .ProximaFecha)
                End If
                oCmdUpdate.Parameters.Add("@Herrador", .Herrador)
                oCmdUpdate.Parameters.Add("@Observaciones", .Observaciones)
                If objT.TareaAsociada Is Nothing OrElse objT.TareaAsociada.oidTarea = "Indefinido" Then
                    oCmdUpdate.Parameters.Add("@oidTareaAsociada", DBNull.Value)
                Else
                    oCmdUpdate.Parameters.Add("@oidTareaAsociada", .TareaAsociada.oidTarea)
                End If
                ' Added after all SET values because @idHerraje is the last placeholder in the
                ' statement text.
                oCmdUpdate.Parameters.Add("@idHerraje", .idHerraje)
            End With


            oCmdUpdate.ExecuteNonQuery()

        Catch ex As Exception
            eU = New Exception("Problemas al modificar Herraje: " + ex.Message, ex)
            Throw eU
        End Try

    End Sub

    ''' <summary>
    ''' Fills the given object in place. oidC, Observaciones, DescripcionHerrajeEspecial and
    ''' Herrador must not be NULL, since CStr on DBNull throws an InvalidCastException.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pHerraje As Herraje)
        Dim oTarea As CTarea

        With pHerraje
            'leo el id del Herraje, lo parseo a integer y se lo asigno
            .idHerraje = CInt(pRow("idHerraje"))
            ' The same key is kept in two forms. For example, a row id of 42 gives idHerraje 42
            ' and oid "42".
            .oid = CStr(pRow("idHerraje"))

            .oidCaballo = CStr(pRow("oidC"))
            .Observaciones = CStr(pRow("Observaciones"))
            .EsHerrajeAnterior = CBool(pRow("EsHerrajeAnterior"))
            .EsHerrajePosterior = CBool(pRow("EsHerrajePosterior"))
            .EsHerrajeEspecial = CBool(pRow("EsHerrajeEspecial"))
            .DescripcionHerrajeEspecial = CStr(pRow("DescripcionHerrajeEspecial"))
            .EsCorreccionAplomos = CBool(pRow("EsCorreccionAplomos"))
            .Herrador = CStr(pRow("Herrador"))
            .Fecha = CDate(pRow("Fecha"))
            ' A NULL next date becomes Nothing, the same sentinel that the insert and update turn
            ' back into NULL.
            If pRow("ProximaFecha") IsNot DBNull.Value Then
                .ProximaFecha = CDate(pRow("ProximaFecha"))
            Else
                .ProximaFecha = Nothing
            End If
            ' The linked task is loaded with or without a next date, so an update writes it back.
            If pRow("oidTareaAsociada") IsNot DBNull.Value Then
                ' The task is built from its stored oid and read with LeerRegistro before it is
                ' attached. When the column is NULL, TareaAsociada is left with whatever value the
                ' passed object already had.
                oTarea = New CTarea(CStr(pRow("oidTareaAsociada")))
                oTarea.LeerRegistro()
                .TareaAsociada = oTarea
            End If

        End With

    End Sub

    ''' <summary>
    ''' Returns every matching herraje as a fully loaded object, including its linked task. Each one
    ''' is keyed in the Collection by the string form of its idHerraje.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim oHerraje As Herraje
        Dim oRows As DataRowCollection
        Dim oRow As DataRow
        Dim oCol As New Collection

        Dim oCmdSelect As New OleDbCommand
        Dim oDA As New OleDbDataAdapter

        Dim oDT As New DataTable


        ' Preparo el comando SELECT 
        oCmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION

        ' Paso los campos a los parámetros del comando
        If filtro Is Nothing Then
            ' A Nothing filter means no restriction, so every row of the table is returned.
            oCmdSelect.CommandText = "SELECT * FROM Herrajes"
        Else
            ' The filter's text is appended verbatim after the table name, so it has to supply its
            ' own complete clause.
            oCmdSelect.CommandText = "SELECT * FROM Herrajes " & filtro.GetSentenciaWHERE

        End If

        oDA.SelectCommand = oCmdSelect
        oDA.Fill(oDT)

        ' Me guardo las filas que me devolvió la consulta para
        ' poder iterar
        oRows = oDT.Rows

        ' Recorro las filas, creo los objetos.
        ' Agrego los objetos a la colección.
        For Each oRow In oRows
            oHerraje = New Herraje
            RowToObjeto(oRow, oHerraje)
            'El metodo Add de Collection necesita un Object. Hay conversion implicita.
            oCol.Add(oHerraje, CStr(oHerraje.idHerraje))
        Next

        ' Retorno la coleccion
        Return oCol

    End Function

End Class
