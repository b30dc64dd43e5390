Imports System.Text
Imports System.Data.OleDb

Public Class PotreroBroker
    Inherits Broker


    ''' <summary>
    ''' Loads the Potreros row for the object's idPotrero and fills that same object through
    ''' RowToObjeto. Zero matches or several matches both throw.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As GalriRel.ObjetoPersistente)

        Dim psp As Potrero = obj

        Dim Cmd As New OleDbCommand
        Dim Sql As New StringBuilder

        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        Sql.Append("SELECT * FROM Potreros WHERE idPotrero = @idPotrero ")

        Cmd.CommandText = Sql.ToString
        Cmd.Parameters.Add("@idPotrero", psp.idPotrero)

        Dim Tabla As New DataTable

        Dim dAd As New OleDbDataAdapter(Cmd)
        dAd.Fill(Tabla)

        If Tabla.Rows.Count = 1 Then
            Me.RowToObjeto(Tabla.Rows(0), psp)
        Else
            Throw New Exception("El potrero no se encuentra")
        End If

    End Sub


    ''' <summary>
    ''' Checks for a duplicate name the same way PeloBroker does. When oid equals "Indefinido", any
    ''' Potrero with this Nombre counts; otherwise the row with this idPotrero is left out. The
    ''' branch tests oid while the query filters on idPotrero, and RowToObjeto sets both from the
    ''' same column.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As GalriRel.ObjetoPersistente) As Boolean

        Dim sp As Potrero = obj
        Dim Existe As Boolean = False

        Dim Cmd As New OleDbCommand
        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        ' OleDb parameters are positional, so @Nombre is added first to match the first
        ' placeholder.
        Cmd.Parameters.Add("@Nombre", sp.Nombre)
        Cmd.Parameters.Add("@idPotrero", sp.idPotrero)

        If sp.oid = "Indefinido" Then
            Cmd.CommandText = "SELECT COUNT(*) FROM Potreros WHERE Nombre = @Nombre"
        Else
            Cmd.CommandText = "SELECT COUNT(*) FROM Potreros WHERE Nombre = @Nombre and idPotrero <> @idPotrero "
        End If

        Dim cont = CInt(Cmd.ExecuteScalar)

        If cont >= 1 Then
            Existe = True
        End If

        Return Existe

    End Function


    ''' <summary>
    ''' Deletes only from Potreros and returns False when no row had this idPotrero. CaballoPotrero
    ''' rows are not touched here.
    ''' </summary>
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As GalriRel.ObjetoPersistente) As Boolean

        Dim ci As Potrero = obj

        Dim Cmd As New OleDbCommand
        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        Cmd.CommandText = "DELETE FROM Potreros WHERE idPotrero = @idPotrero "
        Cmd.Parameters.Add("@idPotrero", ci.idPotrero)

        If Cmd.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If


    End Function


    ''' <summary>
    ''' Writes nine columns. The column list, the VALUES list and the order of the Add calls below
    ''' must stay aligned, because OleDb binds parameters by position.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As GalriRel.ObjetoPersistente)

        Dim ci As Potrero = obj

        Dim Cmd As New OleDbCommand
        Dim sql As New StringBuilder

        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO Potreros ")
        sql.Append("          ( Nombre, Superficie , Topografia, GradoAgua,  GradoPasto , GradoSombra, OtrosAnimales, Observaciones, Pastura ) ")
        sql.Append("VALUES    ( @Nombre, @Superficie, @Topografia, @GradoAgua, @GradoPasto, @GradoSombra, @OtrosAnimales, @Observaciones, @Pastura )")

        Cmd.CommandText = sql.ToString

        Try

            With ci
                Cmd.Parameters.Add("@Nombre", .Nombre)
                Cmd.Parameters.Add("@Superficie", .Superficie)
                Cmd.Parameters.Add("@Topografia", .Topografia)
                ' The three Nivel properties are stored as integers in the Grado columns.
                ' RowToObjeto reads them back with CInt, so the integer values behind them must
                ' stay stable.
                Cmd.Parameters.Add("@GradoAgua", CInt(.NivelDeAgua))
                Cmd.Parameters.Add("@GradoPasto", CInt(.NivelDePastura))
                Cmd.Parameters.Add("@GradoSombra", CInt(.NivelDeSombra))
                Cmd.Parameters.Add("@OtrosAnimales", .CantidadOtrosAnimales)
                Cmd.Parameters.Add("@Observaciones", .Observaciones)
                Cmd.Parameters.Add("@Pastura", .Pasturas)
            End With

            Cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception("Problemas al guardar Potrero: " & ex.Message, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Updates all nine data columns of the row with this idPotrero, using the same parameter order
    ''' as InsertObjetoEnTabla.
    ''' </summary>
    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As GalriRel.ObjetoPersistente)
        Dim ci As Potrero = obj

        Dim Cmd As New OleDbCommand
        Dim sql As New StringBuilder

        Cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("UPDATE [Potreros] ")
        sql.Append("SET    [Nombre] = @Nombre, [Superficie] = @Superficie, [Topografia] = @Topografia, ")
        sql.Append("       [GradoAgua] = @GradoAgua, [GradoPasto] = @GradoPasto, [GradoSombra] = @GradoSombra, ")
        sql.Append("       [OtrosAnimales] = @OtrosAnimales, Observaciones = @Observaciones, Pastura = @Pastura ")
        sql.Append("WHERE [idPotrero] = @idPotrero ")

        Cmd.CommandText = sql.ToString
        Cmd.CommandType = CommandType.Text

        Try

            With ci
                Cmd.Parameters.Add("@Nombre", .Nombre)
                Cmd.Parameters.Add("@Superficie", .Superficie)
                Cmd.Parameters.Add("@Topografia", .Topografia)
                Cmd.Parameters.Add("@GradoAgua", CInt(.NivelDeAgua))
                Cmd.Parameters.Add("@GradoPasto", CInt(.NivelDePastura))
                Cmd.Parameters.Add("@GradoSombra", CInt(.NivelDeSombra))
                Cmd.Parameters.Add("@OtrosAnimales", .CantidadOtrosAnimales)
                Cmd.Parameters.Add("@Observaciones", .Observaciones)
                Cmd.Parameters.Add("@Pastura", .Pasturas)

                ' Added last because the WHERE placeholder comes after all the SET placeholders.
                Cmd.Parameters.Add("@idPotrero", .idPotrero)
            End With

            Cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw New Exception("Problemas al modificar Potrero: " & ex.Message, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Used by TablaAObjeto, Leer and GetPotreroDelCaballo. idPotrero and oid are both filled from
    ''' the idPotrero column, so ExisteEnBD's test on oid stays in step with the key.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pPotrero As Potrero)
        With pPotrero

            .idPotrero = CInt(pRow("idPotrero"))

            .oid = pRow("idPotrero")
            .NivelDeAgua = CInt(pRow("GradoAgua"))
            .NivelDeSombra = CInt(pRow("GradoSombra"))
            .NivelDePastura = CInt(pRow("GradoPasto"))

            .CantidadOtrosAnimales = CInt(pRow("OtrosAnimales"))
            .Nombre = CStr(pRow("Nombre"))
            .Superficie = CDbl(pRow("Superficie"))
            ' Topografia and Pastura may be null, and a null becomes an empty string.
            ' Observaciones is converted with no null check, so this mapping expects that column
            ' to hold a value.
            If pRow("Topografia") Is DBNull.Value Then
                .Topografia = ""
            Else
                .Topografia = CStr(pRow("Topografia"))
            End If
            .Observaciones = CStr(pRow("Observaciones"))

            If pRow("Pastura") Is DBNull.Value Then
                .Pasturas = ""
            Else
                .Pasturas = CStr(pRow("Pastura"))
            End If

        End With
    End Sub


    ''' <summary>
    ''' Returns all Potreros, or only those matching the filter's WHERE text. Each is keyed in the
    ''' Collection by idPotrero converted to a string, since Collection keys must be strings.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim colPotreros As New Collection

        Dim cmd As New OleDbCommand()
        Dim Adap As New OleDbDataAdapter()
        Dim Tabla As New DataTable()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        If filtro Is Nothing Then
            cmd.CommandText = "SELECT * FROM Potreros"
        Else
            cmd.CommandText = "SELECT * FROM Potreros " & filtro.GetSentenciaWHERE
        End If

        Adap.SelectCommand = cmd
        Adap.Fill(Tabla)

        Dim oPer As Potrero
        For Each row As DataRow In Tabla.Rows
            oPer = New Potrero()
            RowToObjeto(row, oPer)
            ' A repeated idPotrero in the result would make Collection.Add throw on the duplicate
            ' key.
            colPotreros.Add(oPer, CStr(oPer.idPotrero))
        Next

        Return colPotreros

    End Function


    ''' <summary>
    ''' Counts the CaballoPotrero rows for this potrero, one for each horse link stored.
    ''' </summary>
    Public Function GetCantidadCaballos(ByVal idPotrero As Integer) As Integer

        Dim cmd As New OleDbCommand()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        cmd.CommandText = "SELECT Count(*) FROM CaballoPotrero WHERE idPotrero = @idPotrero"
        cmd.Parameters.Add("@idPotrero", idPotrero)

        Dim cont As Integer = cmd.ExecuteScalar()
        Return cont

    End Function


    ''' <summary>
    ''' Creates the CaballoPotrero row that links a horse (idC) to a potrero. Returns True on
    ''' success; any failure is rethrown with context, so this method never returns False.
    ''' </summary>
    Public Function AgregarCaballo(ByVal idPotrero As Integer, ByVal oidCaballo As String, ByVal fechaIngreso As Date, ByVal observaciones As String) As Boolean

        Dim cmd As New OleDbCommand()
        Dim sql As New System.Text.StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("INSERT INTO CaballoPotrero ")
        sql.Append("          ( idPotrero, idC , FechaEntrada,  Observaciones ) ")
        sql.Append("VALUES    ( @idPotrero, @idC , @FechaEntrada,  @Observaciones )")

        cmd.CommandText = sql.ToString

        Try
            cmd.Parameters.Add("@idPotrero", idPotrero)
            cmd.Parameters.Add("@idC", oidCaballo)
            ' A Date cannot be null, so comparing it to Nothing tests for the default Date (1
            ' January 0001, midnight), which is stored as NULL. Any other date keeps only its day
            ' part through .Date, so 14:30 on a given day is saved as midnight of that day.
            If fechaIngreso = Nothing Then
                cmd.Parameters.Add("@FechaEntrada", DBNull.Value)
            Else
                cmd.Parameters.Add("@FechaEntrada", fechaIngreso.Date)
            End If
            cmd.Parameters.Add("@Observaciones", observaciones)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Throw New Exception("Problemas al guardar ingreso potrero: " & ex.Message, ex)
        End Try


    End Function


    ''' <summary>
    ''' Changes the entry date and notes of the existing link for this potrero and horse. Returns
    ''' False when no link matched.
    ''' </summary>
    Public Function EditarDatosIngreso(ByVal idPotrero As Integer, ByVal oidCaballo As String, ByVal fechaIngreso As Date, ByVal observaciones As String) As Boolean

        Dim cmd As New OleDbCommand()
        Dim sql As New System.Text.StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append("UPDATE CaballoPotrero ")
        sql.Append("  SET  FechaEntrada = @FechaEntrada,  Observaciones = @Observaciones  ")
        sql.Append("  WHERE idPotrero = @idPotrero AND idC = @idC ")

        cmd.CommandText = sql.ToString

        Try

            If fechaIngreso = Nothing Then
                cmd.Parameters.Add("@FechaEntrada", DBNull.Value)
            Else
                cmd.Parameters.Add("@FechaEntrada", fechaIngreso.Date)
            End If
            cmd.Parameters.Add("@Observaciones", observaciones)
            ' These two go last because the WHERE placeholders follow the SET placeholders.
            cmd.Parameters.Add("@idPotrero", idPotrero)
            cmd.Parameters.Add("@idC", oidCaballo)

            Return cmd.ExecuteNonQuery() > 0

        Catch ex As Exception
            Throw New Exception("Problemas al modificar datos ingreso potrero: " & ex.Message, ex)
        End Try

    End Function


    ''' <summary>
    ''' Removes the link between the horse and this potrero, and returns whether a row was deleted.
    ''' </summary>
    Public Function QuitarCaballo(ByVal idPotrero As Integer, ByVal oidCaballo As String) As Boolean

        Dim cmd As New OleDbCommand()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        cmd.CommandText = "DELETE FROM CaballoPotrero WHERE idPotrero = @idPotrero AND idC = @idC"

        cmd.Parameters.Add("@idPotrero", idPotrero)
        cmd.Parameters.Add("@idC", oidCaballo)

        If cmd.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If
    End Function


    ''' <summary>
    ''' Finds the potrero a horse is linked to by joining CaballoPotrero with Potreros. If the horse
    ''' is linked to several potreros, only the first row returned is used. With no link, the
    ''' function reaches its end and returns Nothing.
    ''' </summary>
    Public Function GetPotreroDelCaballo(ByVal oidCaballo As String) As Potrero

        Dim cmd As New OleDbCommand()
        Dim adaptador As OleDbDataAdapter

        Dim sql As New System.Text.StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION
        sql.Append("SELECT Potreros.* FROM CaballoPotrero , Potreros ")
        sql.Append(" WHERE Potreros.idPotrero = CaballoPotrero.idPotrero AND CaballoPotrero.idC = @idC ")
        cmd.CommandText = sql.ToString

        Try
            cmd.Parameters.Add("@idC", oidCaballo)

            Dim tabla As New DataTable
            adaptador = New OleDbDataAdapter(cmd)
            adaptador.Fill(tabla)

            ' When there are no rows, the Try block ends without a Return, so the caller receives
            ' Nothing.
            If tabla.Rows.Count > 0 Then
                Dim oPotrero As New Potrero
                RowToObjeto(tabla.Rows(0), oPotrero)
                Return oPotrero
            End If

        Catch ex As Exception
            Throw New Exception("Problemas al obtener datos del potrero del caballo: " & ex.Message, ex)
        End Try


    End Function


    ''' <summary>
    ''' Moves a horse by rewriting its link row in place: idPotrero changes from the current potrero
    ''' to the destination, and the entry date and notes are replaced. Unlike AgregarCaballo, the
    ''' date keeps its time part, and a default Date is not turned into NULL. If no link matches
    ''' idPotreroActual and the horse, nothing changes and no error is raised.
    ''' </summary>
    Public Sub CambiarCaballoDePotrero(ByVal oidCaballo As String, ByVal idPotreroActual As Integer, _
                                       ByVal idPotreroDestino As Integer, ByVal fechaCambio As Date, ByVal observacion As String)
        Dim cmd As New OleDbCommand()
        Dim sql As New System.Text.StringBuilder

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        sql.Append(" UPDATE [CaballoPotrero] ")
        sql.Append(" SET idPotrero = @idPotreroNuevo, FechaEntrada = @FechaEntrada, Observaciones = @Observaciones ")
        sql.Append(" WHERE idPotrero = @idPotreroActual AND idC = @idC ")

        cmd.CommandText = sql.ToString

        Try
            ' The five Add calls follow the placeholder order: the three SET values, then the two
            ' WHERE values.
            cmd.Parameters.Add("@idPotreroNuevo", idPotreroDestino)
            cmd.Parameters.Add("@FechaEntrada", fechaCambio)
            cmd.Parameters.Add("@Observaciones", observacion)
            cmd.Parameters.Add("@idPotreroActual", idPotreroActual)
            cmd.Parameters.Add("@idC", oidCaballo)

            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("Problemas al actualizar potrero del caballo: " & ex.Message, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Returns one row for each horse linked to this potrero: all Caballos columns plus the link's
    ''' FechaEntrada and Observaciones. The join is on CaballoPotrero.idC = Caballos.oidCaballo, and
    ''' the single table is wrapped in a new DataSet.
    ''' </summary>
    Public Function GetCaballosDelPotrero(ByVal idPotrero As Integer) As DataSet

        Dim cmd As New OleDbCommand
        Dim adaptador As New OleDbDataAdapter

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        Dim Sql As New System.Text.StringBuilder

        Dim Tabla As New DataTable

        Sql.Append(" SELECT C.*, CP.FechaEntrada, CP.Observaciones ")
        Sql.Append(" FROM Caballos C, CaballoPotrero CP ")
        Sql.Append(" WHERE(CP.idPotrero = @idPotrero And CP.idC = C.oidCaballo) ")

        cmd.CommandText = sql.ToString
        cmd.Parameters.Add("@idPotrero", idPotrero)

        adaptador.SelectCommand = cmd
        adaptador.Fill(Tabla)

        Dim ds As New DataSet
        ds.Tables.Add(Tabla)

        Return ds

    End Function


    ''' <summary>
    ''' Uses the same join as GetCaballosDelPotrero, narrowed to one horse, so the table holds only
    ''' that horse's link rows for this potrero.
    ''' </summary>
    Public Function GetInfoCaballoPotrero(ByVal oidCaballo As String, ByVal idPotrero As Integer) As DataSet

        Dim cmd As New OleDbCommand
        Dim adaptador As New OleDbDataAdapter

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        Dim Sql As New System.Text.StringBuilder

        Dim Tabla As New DataTable

        Sql.Append(" SELECT C.*, CP.FechaEntrada, CP.Observaciones ")
        Sql.Append(" FROM Caballos C, CaballoPotrero CP ")
        Sql.Append(" WHERE(CP.idPotrero = @idPotrero And CP.idC = C.oidCaballo And C.oidCaballo = @oidCaballo) ")

        cmd.CommandText = Sql.ToString
        ' The parameters are added in the order @idPotrero then @oidCaballo, matching their order
        ' in the WHERE clause.
        cmd.Parameters.Add("@idPotrero", idPotrero)
        cmd.Parameters.Add("@oidCaballo", oidCaballo)

        adaptador.SelectCommand = cmd
        adaptador.Fill(Tabla)

        Dim ds As New DataSet
        ds.Tables.Add(Tabla)

        Return ds

    End Function

End Class
