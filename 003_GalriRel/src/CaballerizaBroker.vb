' Maps Caballeriza objects to the Caballerizas table through OleDb commands on the connection from
' ManagerBD. The Broker overrides load one stall by oid, check that its position is free, and
' insert, update or delete its row. The position is the combination of idEstablo, NumeroHilera and
' NumeroBox. Insert, update and RowToObjeto share one convention for optional values: a missing
' horse or an unset date is stored as NULL, and NULL is read back as the same unset value. Leer
' builds objects from a filtered query, and EliminarCaballerizas removes the trailing boxes of a
' row in bulk.
Imports System.Text

Public Class CaballerizaBroker
    Inherits Broker

    ''' <summary>
    ''' Loads the stall whose idCaballeriza equals the object's oid. Anything other than exactly one
    ''' matching row throws.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim lCaballeriza As Caballeriza = CType(obj, Caballeriza)

        Dim cmdSelect As New OleDb.OleDbCommand
        Dim sbSQL As New StringBuilder

        cmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION

        sbSQL.Append("SELECT * FROM Caballerizas WHERE idCaballeriza = @idCaballeriza ")
        cmdSelect.CommandText = sbSQL.ToString
        cmdSelect.Parameters.Add("@idCaballeriza", lCaballeriza.oid)

        Dim rowTabla As System.Data.DataTable = New System.Data.DataTable
        Dim adapterMaterial As New OleDb.OleDbDataAdapter(cmdSelect)

        adapterMaterial.Fill(rowTabla)

        If rowTabla.Rows.Count = 1 Then
            RowToObjeto(rowTabla.Rows(0), lCaballeriza)
        Else
            Throw New System.Exception("No se encuentra la caballeriza")
        End If

    End Sub

    ''' <summary>
    ''' True when another stall already occupies the same establo, hilera and box. An oid of
    ''' "Indefinido" means the stall is new, so every row counts; otherwise the stall's own row is
    ''' excluded. Example: stall 10 sits at establo 2, hilera 1, box 4. A new stall at that spot
    ''' counts 1 and returns True, while re-saving stall 10 counts 0 and returns False.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean

        Dim lCaballeriza As Caballeriza = CType(obj, Caballeriza)

        ExisteEnBD = False

        Dim cmdSelect As New OleDb.OleDbCommand
        cmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION

        ' OleDb matches parameters by position, so they are added in the order their placeholders
        ' appear in the query.
        cmdSelect.Parameters.Add("@idEstablo", lCaballeriza.idEstablo)
        cmdSelect.Parameters.Add("@NumeroHilera", lCaballeriza.NumeroDeHilera)
        cmdSelect.Parameters.Add("@NumeroBox", lCaballeriza.NumeroDeBox)
        cmdSelect.Parameters.Add("@idCaballeriza", lCaballeriza.oid)

        If lCaballeriza.oid = "Indefinido" Then

            cmdSelect.CommandText = "SELECT COUNT(*) FROM Caballerizas WHERE idEstablo = @idEstablo AND NumeroHilera = @NumeroHilera AND NumeroBox = @NumeroBox"

        Else

            cmdSelect.CommandText = "SELECT COUNT(*) FROM Caballerizas WHERE idEstablo = @idEstablo AND NumeroHilera = @NumeroHilera AND NumeroBox = @NumeroBox AND idCaballeriza <> @idCaballeriza "

        End If

        Dim cantidad As Integer
        cantidad = CInt(cmdSelect.ExecuteScalar)

        If cantidad >= 1 Then
            ExisteEnBD = True
        End If

    End Function

    ''' <summary>
    ''' Deletes by obj.oid without casting to Caballeriza. Returns True only when a row was actually
    ''' removed.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim cmdDelete As New OleDb.OleDbCommand

        cmdDelete.Connection = ManagerBD.GetInstance.GetCONEXION
        cmdDelete.CommandText = "DELETE FROM Caballerizas WHERE idCaballeriza = @idCaballeriza "
        cmdDelete.Parameters.Add("@idCaballeriza", obj.oid)

        If cmdDelete.ExecuteNonQuery = 0 Then
            DeleteObjetoDeTabla = False
        Else
            DeleteObjetoDeTabla = True
        End If
    End Function

    ''' <summary>
    ''' Writes all ten data columns; idCaballeriza is left for the database to assign. Parameters
    ''' are added in the same order as the column list.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)

        Dim lCaballeriza As Caballeriza = CType(obj, Caballeriza)
        Dim cmdInsert As New OleDb.OleDbCommand
        Dim sbSQL As New StringBuilder

        cmdInsert.Connection = ManagerBD.GetInstance.GetCONEXION()

        sbSQL.Append("INSERT INTO Caballerizas ")
        sbSQL.Append("          ( idEstablo , oidCaballo , FechaEntradaCaballo, FechaSalidaCaballo, Alimentacion, Responsable, NumeroHilera, NumeroBox, OtraFuncion, NombreOtraFuncion) ")
        sbSQL.Append("VALUES    ( @idEstablo, @oidCaballo, @FechaEntradaCaballo, @FechaSalidaCaballo, @Alimentacion, @Responsable, @NumeroHilera, @NumeroBox, @OtraFuncion ,@NombreOtraFuncion ) ")

        cmdInsert.CommandText = sbSQL.ToString

        Try
            With lCaballeriza

                cmdInsert.Parameters.Add("@idEstablo", .idEstablo)

                ' A Nothing or "Indefinido" oidCaballo is stored as NULL, meaning no horse in the
                ' stall. RowToObjeto turns that NULL back into Nothing.
                If .oidCaballo Is Nothing Or .oidCaballo = "Indefinido" Then
                    cmdInsert.Parameters.Add("@oidCaballo", DBNull.Value)
                Else
                    cmdInsert.Parameters.Add("@oidCaballo", .oidCaballo)
                End If

                ' Comparing a Date with Nothing tests for the default Date value, midnight of 1
                ' January of year 1. That unset value is stored as NULL, and RowToObjeto maps NULL
                ' back to it, so an unset date survives a save and reload.
                If .FechaDeEntrada = Nothing Then
                    cmdInsert.Parameters.Add("@FechaEntradaCaballo", DBNull.Value)
                Else
                    cmdInsert.Parameters.Add("@FechaEntradaCaballo", .FechaDeEntrada)
                End If

                If .FechaDeSalida = Nothing Then
                    cmdInsert.Parameters.Add("@FechaSalidaCaballo", DBNull.Value)
                Else
                    cmdInsert.Parameters.Add("@FechaSalidaCaballo", .FechaDeSalida)
                End If

                cmdInsert.Parameters.Add("@Alimentacion", .Alimentacion)
                cmdInsert.Parameters.Add("@Responsable", .Responsable)
                cmdInsert.Parameters.Add("@NumeroHilera", .NumeroDeHilera)
                cmdInsert.Parameters.Add("@NumeroBox", .NumeroDeBox)
                cmdInsert.Parameters.Add("@OtraFuncion", .TieneOtraFuncion)
                cmdInsert.Parameters.Add("@NombreOtraFuncion", .NombreOtraFuncion)

            End With

            cmdInsert.ExecuteNonQuery()

        Catch objException As Exception
            Throw New Exception("Problemas al guardar el Caballeriza: " & _
                                objException.Message, objException)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites every column except the key, using the same NULL conventions as
    ''' InsertObjetoEnTabla.
    ''' </summary>
    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)

        Dim lCaballeriza As Caballeriza = CType(obj, Caballeriza)
        Dim cmdUpdate As New OleDb.OleDbCommand
        Dim sbSQL As New StringBuilder

        cmdUpdate.Connection = ManagerBD.GetInstance.GetCONEXION()

        sbSQL.Append("UPDATE [Caballerizas] ")
        sbSQL.Append("SET    [idEstablo] = @idEstablo, [oidCaballo] = @oidCaballo, ")
        sbSQL.Append("       [FechaEntradaCaballo] = @FechaEntradaCaballo, ")
        sbSQL.Append("       [FechaSalidaCaballo] = @FechaSalidaCaballo, ")
        sbSQL.Append("       [Alimentacion] = @Alimentacion, [Responsable] = @Responsable, ")
        sbSQL.Append("       [NumeroHilera] = @NumeroHilera, [NumeroBox] = @NumeroBox,  ")
        sbSQL.Append("       [OtraFuncion] = @OtraFuncion, [NombreOtraFuncion] = @NombreOtraFuncion ")
        sbSQL.Append("WHERE [idCaballeriza] = @idCaballeriza ")

        cmdUpdate.CommandText = sbSQL.ToString
        cmdUpdate.CommandType = CommandType.Text

        Try
            With lCaballeriza

                cmdUpdate.Parameters.Add("@idEstablo", .idEstablo)

                If .oidCaballo Is Nothing Or .oidCaballo = "Indefinido" Then
                    cmdUpdate.Parameters.Add("@oidCaballo", DBNull.Value)
                Else
                    cmdUpdate.Parameters.Add("@oidCaballo", .oidCaballo)
                End If

                If .FechaDeEntrada = Nothing Then
                    cmdUpdate.Parameters.Add("@FechaEntradaCaballo", DBNull.Value)
                Else
                    cmdUpdate.Parameters.Add("@FechaEntradaCaballo", .FechaDeEntrada)
                End If

                If .FechaDeSalida = Nothing Then
                    cmdUpdate.Parameters.Add("@FechaSalidaCaballo", DBNull.Value)
                Else
                    cmdUpdate.Parameters.Add("@FechaSalidaCaballo", .FechaDeSalida)
                End If

                cmdUpdate.Parameters.Add("@Alimentacion", .Alimentacion)
                cmdUpdate.Parameters.Add("@Responsable", .Responsable)
                cmdUpdate.Parameters.Add("@NumeroHilera", .NumeroDeHilera)
                cmdUpdate.Parameters.Add("@NumeroBox", .NumeroDeBox)
                cmdUpdate.Parameters.Add("@OtraFuncion", .TieneOtraFuncion)
                cmdUpdate.Parameters.Add("@NombreOtraFuncion", .NombreOtraFuncion)

                ' The key is added last because its placeholder comes last, in the WHERE clause.
                cmdUpdate.Parameters.Add("@idCaballeriza", .oid)

            End With

            cmdUpdate.ExecuteNonQuery()

        Catch objEx As Exception
            Throw New Exception("Problemas al modificar caballeriza: " & _
                                objEx.Message, objEx)
        End Try

    End Sub

    ''' <summary>
    ''' The only row-to-object mapping, used by TablaAObjeto and Leer. idEstablo, Alimentacion,
    ''' Responsable, NumeroHilera and NumeroBox are cast without a DBNull check, so a NULL in any of
    ''' them throws.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pBox As Caballeriza)

        With pBox
            .oid = CType(pRow("idCaballeriza"), String)
            .idEstablo = CType(pRow("idEstablo"), Integer)
            If pRow("oidCaballo") Is DBNull.Value Then
                .oidCaballo = Nothing
            Else
                .oidCaballo = CType(pRow("oidCaballo"), String)
            End If

            If pRow("FechaEntradaCaballo") Is DBNull.Value Then
                .FechaDeEntrada = Nothing
            Else
                .FechaDeEntrada = CType(pRow("FechaEntradaCaballo"), Date)
            End If

            If pRow("FechaSalidaCaballo") Is DBNull.Value Then
                .FechaDeSalida = Nothing
            Else
                .FechaDeSalida = CType(pRow("FechaSalidaCaballo"), Date)
            End If

            .Alimentacion = CType(pRow("Alimentacion"), String)
            .Responsable = CType(pRow("Responsable"), String)
            .NumeroDeHilera = CType(pRow("NumeroHilera"), Integer)
            .NumeroDeBox = CType(pRow("NumeroBox"), Integer)

            ' A NULL OtraFuncion reads as False and a NULL NombreOtraFuncion as "". A later update
            ' therefore writes False and "" rather than NULL.
            If pRow("OtraFuncion") Is DBNull.Value Then
                .TieneOtraFuncion = False
            Else
                .TieneOtraFuncion = CType(pRow("OtraFuncion"), Boolean)
            End If

            If pRow("NombreOtraFuncion") Is DBNull.Value Then
                .NombreOtraFuncion = ""
            Else
                .NombreOtraFuncion = CType(pRow("NombreOtraFuncion"), String)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Returns a Collection keyed by each stall's oid; a duplicate key would make Add throw. The
    ''' filter's WHERE text is appended verbatim, and a Nothing filter reads the whole table.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim mColCaballerizas As New Collection
        Dim lTablaDeCaballerizas As New DataTable
        Dim lSeleccion As New OleDb.OleDbCommand
        Dim adapterCaballerizas As New OleDb.OleDbDataAdapter

        lSeleccion.Connection = ManagerBD.GetInstance.GetCONEXION()

        If filtro Is Nothing Then
            lSeleccion.CommandText = "SELECT * FROM Caballerizas"
        Else
            lSeleccion.CommandText = "SELECT * FROM Caballerizas " & filtro.GetSentenciaWHERE
        End If

        adapterCaballerizas.SelectCommand = lSeleccion

        adapterCaballerizas.Fill(lTablaDeCaballerizas)

        For Each pRow As DataRow In lTablaDeCaballerizas.Rows

            Dim lCaballeriza As New Caballeriza

            'ARMO LA CABALLERIZA SIN INVOCAR MÉTODOS

            RowToObjeto(pRow, lCaballeriza)

            'AGREGO LA CABALLERIZA AL GRUPO DE CABALLERIZAS

            mColCaballerizas.Add(lCaballeriza, lCaballeriza.oid)

        Next

        Leer = mColCaballerizas

    End Function

    ''' <summary>
    ''' Removes every box numbered above pNumUltimoBox in one row of one establo. Example: hilera 3
    ''' of establo 2 holds boxes 1 to 8; calling with 2, 3, 5 deletes boxes 6, 7 and 8 and keeps 1
    ''' to 5. The number of deleted rows is not returned.
    ''' </summary>
    Public Sub EliminarCaballerizas(ByVal pIdEstablo As Integer, ByVal pNumHilera As Integer, ByVal pNumUltimoBox As Integer)
        Dim cmdDelete As New OleDb.OleDbCommand
        Dim adpCaballeriza As New OleDb.OleDbDataAdapter
        Dim lTableCab As New DataTable

        cmdDelete.Connection = ManagerBD.GetInstance().GetCONEXION()
        cmdDelete.CommandText = "DELETE FROM Caballerizas WHERE idEstablo = @idEstablo AND NumeroHilera = @NumeroHilera AND NumeroBox > @NumeroBox"
        cmdDelete.Parameters.Add("@idEstablo", pIdEstablo)
        cmdDelete.Parameters.Add("@NumeroHilera", pNumHilera)
        cmdDelete.Parameters.Add("@NumeroBox", pNumUltimoBox)
        cmdDelete.ExecuteNonQuery()
    End Sub

End Class
