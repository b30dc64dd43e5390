' Brings an OleDb database schema up to a target version by running ordered migration steps. Each
' step creates tables, adds or drops columns, rewrites data or adds keys using hand-built Access
' SQL. The versioned constructor reads the stored version through ManagerBD, turns it into a
' number and runs every step after it in order. Steps 1.0 through 3.0 each record their own
' version with SetDBVersion once their helpers have finished. Each helper that issues SQL fetches
' a connection from GetCONEXION and closes it in Finally, except the 1.1 column check, which
' borrows its caller's command. Most helpers have no Catch, so a failing statement leaves New with
' an exception and no later version is recorded.
Imports GalriRel
Imports System.Data.OleDb
Imports System.Text

''' <summary>
''' Constructing with a version number runs the whole migration inside New. The parameterless
''' constructor does nothing, and only the public utility members below are usable from it.
''' </summary>
Public Class DBUpdateScripts
    ''' <summary>
    ''' Shared ManagerBD instance used by the helpers. The versioned constructor and the two utility
    ''' methods assign it, so the private helpers depend on the versioned constructor having run
    ''' first.
    ''' </summary>
    Dim dbManager As ManagerBD
    ''' <summary>
    ''' Stored schema version as major plus subversion divided by ten, so stored values (2,1) give
    ''' 2.1. It keeps its default of 0 when GetVersion returns an empty list.
    ''' </summary>
    Dim dbVersion As Double
    ''' <summary>
    ''' Target version from the caller; it is only compared with dbVersion to decide whether any
    ''' step runs at all.
    ''' </summary>
    Dim newVersion As Double

    ''' <summary>
    ''' Because the migration runs here, callers need no further call, and any exception thrown by a
    ''' step surfaces from New itself.
    ''' </summary>
    Public Sub New(ByVal CurrentVersion As Double)
        newVersion = CurrentVersion
        dbManager = ManagerBD.GetInstance()
        ' The list is read as major at index 0 and subversion at index 1. Any non-empty list must
        ' therefore hold at least two entries, or Item(1) throws.
        Dim arrVersion As ArrayList = dbManager.GetVersion()

        If arrVersion.Count > 0 Then
            ' Each entry goes through CInt and then Double.Parse of the integer's text, so a
            ' stored 3 becomes 3.0. A subversion of 1 adds 0.1 after the division, which means the
            ' scheme keeps distinct values only for subversions 0 through 9.
            dbVersion = Double.Parse(CInt(arrVersion.Item(0)).ToString())
            dbVersion = dbVersion + (Double.Parse(CInt(arrVersion.Item(1)).ToString()) / 10)
        End If

        ' Each branch picks the first step still missing and then runs all later ones in order,
        ' because every step relies on the tables and columns its predecessors made. For example,
        ' a stored (2,0) gives 2.0, so 2.1, 3.0 and 3.1 run. A stored value that matches no branch
        ' runs nothing, even if it is below newVersion. The Boolean results of the steps are not
        ' read.
        If dbVersion < newVersion Then
            ' A value of 0 comes from an empty GetVersion result. The chain then starts by
            ' creating the Version table that later steps write their numbers into.
            If dbVersion = 0 Then
                Actualizar_A_Version_1_0()
                Actualizar_A_Version_1_1()
                Actualizar_A_Version_2_0()
                Actualizar_A_Version_2_1()
                Actualizar_A_Version_3_0()
                Actualizar_A_Version_3_1()
            ElseIf dbVersion = 1 Then
                Actualizar_A_Version_1_1()
                Actualizar_A_Version_2_0()
                Actualizar_A_Version_2_1()
                Actualizar_A_Version_3_0()
                Actualizar_A_Version_3_1()
            ElseIf dbVersion = 1.1 Then
                Actualizar_A_Version_2_0()
                Actualizar_A_Version_2_1()
                Actualizar_A_Version_3_0()
                Actualizar_A_Version_3_1()
            ElseIf dbVersion = 2.0 Then
                Actualizar_A_Version_2_1()
                Actualizar_A_Version_3_0()
                Actualizar_A_Version_3_1()
            ElseIf dbVersion = 2.1 Then
                Actualizar_A_Version_3_0()
                Actualizar_A_Version_3_1()
            ElseIf dbVersion = 3 Then
                Actualizar_A_Version_3_1()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This constructor runs no migration and leaves dbManager as Nothing. Only members that fetch
    ''' ManagerBD themselves, LimpiarBaseDeDatosDEMO and ExisteTablaEnBD, work on an instance made
    ''' this way.
    ''' </summary>
    Public Sub New()

    End Sub

#Region "VERSION 1.0"
    ''' <summary>
    ''' Creates the two-column Version table. The version is written only after the CREATE has run,
    ''' because SetDBVersion needs this table to exist.
    ''' </summary>
    Private Function Actualizar_A_Version_1_0() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Version ")
            sb.Append("( ")
            sb.Append(" NroVersion       INTEGER, ")
            sb.Append(" NroSubVersion    INTEGER ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        If bd_creada Then
            ManagerBD.GetInstance.SetDBVersion(1, 0)
        End If

    End Function

#End Region

#Region "Version 1.1"
    ''' <summary>
    ''' Version 1.1 adds new columns to Caballos and copies the old combined marks text into them.
    ''' Both the data pass and the version stamp wait on the column change reporting success.
    ''' </summary>
    Private Function Actualizar_A_Version_1_1() As Boolean
        Dim resultadoModTablaCaballos As Boolean = True
        ' ModificarTablaCaballos either returns True or throws, so a False here is not produced by
        ' the shown code paths.
        resultadoModTablaCaballos = ModificarTablaCaballos()
        If resultadoModTablaCaballos Then
            ActualizarDatosTablaCaballos()

        End If

        If resultadoModTablaCaballos Then
            ManagerBD.GetInstance.SetDBVersion(1, 1)

        End If

    End Function

    ''' <summary>
    ''' Adds Raza and three mark columns to Caballos in one ALTER, so they are added together or not
    ''' at all.
    ''' </summary>
    Private Function ModificarTablaCaballos() As Boolean
        Dim mod_exitosa As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("ALTER TABLE Caballos ")
            sb.Append("  ADD COLUMN  Raza        text, ")
            sb.Append("              SeñaCabeza  text, ")
            sb.Append("              SeñaCuerpo  text, ")
            sb.Append("              SeñaPatas   text  ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            mod_exitosa = True

        Catch ex As Exception
            ' Columns that already exist from an earlier run count as added, so the data
            ' migration still runs. Any other failure is thrown to the caller.
            Dim err_mesage As String = ex.Message
            ' This check runs inside Catch, before Finally closes the connection, so it reuses cmd
            ' and the connection still assigned to it; it overwrites cmd.CommandText.
            If ColumnasVersion_1_1_Existen(cmd) Then
                mod_exitosa = True
            Else
                Throw
            End If

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function

    ''' <summary>
    ''' Runs a zero-row SELECT (WHERE 1=0), so Fill loads only the column schema, and then requires
    ''' all four 1.1 columns. A table holding just some of them returns False, which makes the
    ''' caller rethrow.
    ''' </summary>
    Private Function ColumnasVersion_1_1_Existen(ByVal cmd As OleDbCommand) As Boolean
        Dim dataComp As New DataTable
        cmd.CommandText = "SELECT * FROM Caballos WHERE 1=0"
        Dim adaptador As New OleDbDataAdapter(cmd)
        adaptador.Fill(dataComp)
        Return dataComp.Columns.Contains("Raza") AndAlso dataComp.Columns.Contains("SeñaCabeza") _
            AndAlso dataComp.Columns.Contains("SeñaCuerpo") AndAlso dataComp.Columns.Contains("SeñaPatas")
    End Function

    ''' <summary>
    ''' Rewrites every Caballos row: it splits the old Señas text into the new mark columns and then
    ''' runs fixed normalisations on Pelo, Raza and Generacion. All statements share one command and
    ''' one connection, which Finally closes; any failure throws before True is returned.
    ''' </summary>
    Private Function ActualizarDatosTablaCaballos() As Boolean
        Dim act_exitosa As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb2 As New System.Text.StringBuilder
            cmd.Connection = dbManager.GetCONEXION()

            sb2.Append("SELECT oidCaballo, Señas FROM Caballos")
            cmd.CommandText = sb2.ToString()
            Dim dataCaballos As New System.Data.DataTable
            Dim adapterCaballos As New OleDbDataAdapter(cmd)
            ' Fill loads all rows into memory before any UPDATE runs, so the updates that follow
            ' do not disturb the rows being iterated.
            adapterCaballos.Fill(dataCaballos)

            For Each row As DataRow In dataCaballos.Rows

                ' A DBNull Señas becomes an empty string here. That splits into one element, so
                ' all three marks are written as empty strings.
                Dim Señas As String = row.Item("Señas").ToString()
                Dim separadores(0) As Char
                separadores(0) = ","
                ' The split is on commas only, so text separated in any other way stays in one
                ' element and falls outside both cases below.
                Dim arrSeñas() As String = Señas.Split(separadores)
                Dim SeñaCabeza As String = ""
                Dim SeñaPatas As String = ""
                Dim SeñaCuerpo As String = ""

                'Por si las moscas...
                If arrSeñas.Length = 3 Then
                    ' Three parts map in order to head, legs and body. For example, "a, b, c"
                    ' gives "a", "b" and "c" after trimming.
                    SeñaCabeza = arrSeñas(0).Trim
                    SeñaPatas = arrSeñas(1).Trim
                    SeñaCuerpo = arrSeñas(2).Trim

                ElseIf arrSeñas.Length = 4 Then
                    ' Four parts join the first two for the head, so "a, b, c, d" gives head "a
                    ' b", legs "c" and body "d". Any other count leaves all three empty, and the
                    ' row is still overwritten with those empty values.
                    SeñaCabeza = arrSeñas(0).Trim() & " " & arrSeñas(1).Trim
                    SeñaPatas = arrSeñas(2).Trim
                    SeñaCuerpo = arrSeñas(3).Trim

                End If

                ' OleDb binds ? placeholders by position, not by name. The four AddWithValue calls
                ' must therefore stay in the same order as the placeholders; their names are only
                ' labels.
                Dim sqltexto As String = "UPDATE Caballos SET SeñaCabeza = ?, SeñaPatas = ?, SeñaCuerpo = ? WHERE oidCaballo = ? "
                cmd.CommandText = sqltexto
                ' The same command is reused for every row, so without this clear the parameter
                ' list would grow by four entries per row.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@SeñaCabeza", SeñaCabeza)
                cmd.Parameters.AddWithValue("@SeñaPatas", SeñaPatas)
                cmd.Parameters.AddWithValue("@SeñaCuerpo", SeñaCuerpo)
                ' The key is passed as read from the row, without conversion, so the WHERE clause
                ' compares it with its stored type.
                cmd.Parameters.AddWithValue("@oidCaballo", row.Item("oidCaballo"))
                cmd.ExecuteNonQuery()

            Next
            ' This clear ensures the literal UPDATE statements below run with no leftover
            ' parameters.
            cmd.Parameters.Clear()

            ' Only the exact placeholder text is replaced by an empty string; every other Pelo
            ' value is kept.
            Dim sql1 As String = "UPDATE Caballos SET Pelo = '' WHERE Pelo = '--> NO ASIGNADO <--'"
            cmd.CommandText = sql1
            cmd.ExecuteNonQuery()

            ' Raza is set to an empty string in every row, with no condition, so the new column
            ' holds no nulls after this step.
            Dim sql2 As String = "UPDATE Caballos SET Raza = ''"
            cmd.CommandText = sql2
            cmd.ExecuteNonQuery()

            ' Both 'Definitivo' and 'Criollo Definitivo' become 'DEF'. The statements below map
            ' 'Prep I', 'Prep II' and 'Prep III' to 'I', 'II' and 'III', and 'Base' to 'BASE'.
            ' Matches are exact, so 'Prep III' is changed only by its own statement, and labels
            ' outside this list stay as they are.
            Dim sql3 As String = "UPDATE Caballos SET Generacion = 'DEF' WHERE Generacion = 'Definitivo' OR Generacion = 'Criollo Definitivo'"
            cmd.CommandText = sql3
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE Caballos SET Generacion = 'I' WHERE Generacion = 'Prep I'"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE Caballos SET Generacion = 'II' WHERE Generacion = 'Prep II'"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE Caballos SET Generacion = 'III' WHERE Generacion = 'Prep III'"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE Caballos SET Generacion = 'BASE' WHERE Generacion = 'Base'"
            cmd.ExecuteNonQuery()

            act_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return act_exitosa

    End Function

#End Region

#Region "VERSION 2_0"
    ''' <summary>
    ''' Version 2.0 runs its steps in this order: Caballos columns, new tables, seed data for feed
    ''' categories, the Imagenes change, primary keys and then foreign keys. Each assignment
    ''' overwrites resultadoCreacionOK, so only ModificarTablaImagenes_2_0's result reaches the
    ''' final check. The other helpers either return True or throw, and a throw ends the step before
    ''' any version is written.
    ''' </summary>
    Private Function Actualizar_A_Version_2_0() As Boolean
        Dim resultadoCreacionOK As Boolean = True
        resultadoCreacionOK = ModificarTablaCaballos_2_0()
        ' The creators below issue plain CREATE TABLE with no existence check, so any of these
        ' tables already present makes its creator throw.
        resultadoCreacionOK = CrearTablaGrupos()
        resultadoCreacionOK = CrearTablaRubros()
        resultadoCreacionOK = CrearTablaAgrupaciones()
        resultadoCreacionOK = CrearTablaAsientos()
        resultadoCreacionOK = CrearTablaEstablos()
        resultadoCreacionOK = CrearTablaCaballerizas()
        resultadoCreacionOK = CrearTablaAlimentaciones()
        resultadoCreacionOK = CrearTablaCaballoAlimentaciones()
        resultadoCreacionOK = CrearTablaRazas()
        resultadoCreacionOK = CrearTablaTipoComidas()
        resultadoCreacionOK = CrearTablaTipoCompetencias()
        resultadoCreacionOK = CrearTablaCategoriasAlimentacion()

        ' CrearTablaCategoriasAlimentacion returns True or throws, so the seed rows go in as soon
        ' as the table exists.
        If resultadoCreacionOK Then
            CargarCategoriasAlimentacion()
        End If

        resultadoCreacionOK = CrearTablaPelos()
        resultadoCreacionOK = CrearTablaSeñas()
        ' Imagenes is changed after all table creation and before the key steps, which do not
        ' touch it.
        resultadoCreacionOK = ModificarTablaImagenes_2_0()

        ' Primary keys come first because a foreign key must reference a column with a primary key
        ' or unique index. CrearForeignKeys_2_0 catches its own errors, and neither return value
        ' is checked here.
        CrearPrimaryKeys_2_0()
        CrearForeignKeys_2_0()

        If resultadoCreacionOK Then
            'Cambiar la version en la base
            ManagerBD.GetInstance.SetDBVersion(2, 0)

            CargarPelos()

        End If

    End Function
    ''' <summary>
    ''' Adds two custom status groups to Caballos, each with a flag, a date and a 150-character
    ''' comment, plus a 30-character DNA registry column. There is no Catch, so if any of these
    ''' columns already exists the ALTER throws and the 2.0 step stops.
    ''' </summary>
    Private Function ModificarTablaCaballos_2_0() As Boolean
        Dim mod_exitosa As Boolean = False

        Dim cmd As New OleDbCommand
        Dim dataComp As New DataTable

        Try
            Dim sb As New StringBuilder
            Dim adapterCaballos As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("ALTER TABLE Caballos ")
            sb.Append("  ADD COLUMN  EstadoCustom1       YESNO,       ")
            sb.Append("              FechaEstadoCustom1  DATETIME,    ")
            sb.Append("              ComentEstadoCustom1 text(150),   ")
            sb.Append("              EstadoCustom2       YESNO,       ")
            sb.Append("              FechaEstadoCustom2  DATETIME,    ")
            sb.Append("              ComentEstadoCustom2 text(150),   ")
            sb.Append("              RegistroADN         text(30)    ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            mod_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Adds Nombre to Imagenes, and also adds Secuencia when it is missing. A zero-row SELECT
    ''' reveals the current columns. For example, a table that already has Secuencia gets only
    ''' Nombre, while one without it gets both.
    ''' </summary>
    Private Function ModificarTablaImagenes_2_0() As Boolean

        Dim mod_exitosa As Boolean = False

        Dim cmd As New OleDbCommand
        Dim dataComp As New DataTable

        Try
            Dim sb As New StringBuilder
            Dim adaptador1 As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            ' WHERE 1=0 returns no rows, so Fill only builds the column list that the Contains
            ' check reads.
            cmd.CommandText = "SELECT * FROM Imagenes WHERE 1=0"
            adaptador1.SelectCommand = cmd
            adaptador1.Fill(dataComp)

            If dataComp.Columns.Contains("Secuencia") Then
                sb.Append("ALTER TABLE Imagenes ")
                sb.Append("  ADD COLUMN  Nombre text")
            Else
                sb.Append("ALTER TABLE Imagenes ")
                sb.Append("  ADD COLUMN  Nombre TEXT, ")
                sb.Append("              Secuencia TEXT ")
            End If

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            mod_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Creates Senias with an autonumber id, a 100-character text and an integer Tipo. Its primary
    ''' key is added later by CrearPrimaryKeys_2_0.
    ''' </summary>
    Private Function CrearTablaSeñas() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Senias ")
            sb.Append("( ")
            sb.Append(" idSenia  COUNTER, ")
            sb.Append(" Senia    TEXT(100), ")
            sb.Append(" Tipo     INTEGER ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Razas holds an autonumber id, a name and a MostrarArriba flag; its key is added later by
    ''' CrearPrimaryKeys_2_0.
    ''' </summary>
    Private Function CrearTablaRazas() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Razas ")
            sb.Append("( ")
            sb.Append(" idRaza           COUNTER, ")
            sb.Append(" Nombre           TEXT(100), ")
            sb.Append(" MostrarArriba    YESNO ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Pelos rows carry an integer idRaza, but this step adds no foreign key from Pelos to Razas,
    ''' so the value is not checked by the database.
    ''' </summary>
    Private Function CrearTablaPelos() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Pelos ")
            sb.Append("( ")
            sb.Append(" idPelo       COUNTER, ")
            sb.Append(" Nombre       TEXT(100), ")
            sb.Append(" Abreviatura  TEXT(50), ")
            sb.Append(" idRaza       INTEGER ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' CaballoAlimentacion links a text oidCaballo to an Alimentaciones row. Both links get foreign
    ''' keys in CrearForeignKeys_2_0.
    ''' </summary>
    Private Function CrearTablaCaballoAlimentaciones() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE CaballoAlimentacion ")
            sb.Append("( ")
            sb.Append(" idCabAlimentacion    COUNTER, ")
            sb.Append(" oidCaballo           TEXT(50), ")
            sb.Append(" idAlimentacion       INTEGER ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' ComidasDiarias is MEMO, so it can hold text longer than the 255-character limit of a TEXT
    ''' column.
    ''' </summary>
    Private Function CrearTablaAlimentaciones() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Alimentaciones ")
            sb.Append("( ")
            sb.Append(" idAlimentacion       COUNTER, ")
            sb.Append(" Nombre               TEXT(50), ")
            sb.Append(" Descripcion          TEXT(50), ")
            sb.Append(" ComidasDiarias       MEMO ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Caballerizas records a horse's stay in a numbered row and box of a stable, with entry and
    ''' exit dates. Its primary key later spans idCaballeriza and idEstablo, and idEstablo gets a
    ''' cascading foreign key to Establos.
    ''' </summary>
    Private Function CrearTablaCaballerizas() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Caballerizas ")
            sb.Append("( ")
            sb.Append(" idCaballeriza        COUNTER, ")
            sb.Append(" idEstablo            INTEGER, ")
            sb.Append(" oidCaballo           TEXT(50), ")
            sb.Append(" FechaEntradaCaballo  DATETIME, ")
            sb.Append(" FechaSalidaCaballo   DATETIME, ")
            sb.Append(" Alimentacion         TEXT(50), ")
            sb.Append(" Responsable          TEXT(100), ")
            sb.Append(" NumeroHilera         INTEGER, ")
            sb.Append(" NumeroBox            INTEGER ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Establos stores a layout: a horizontal flag, a disposition code, a row count and up to four
    ''' per-row integers, Hilera1 through Hilera4.
    ''' </summary>
    Private Function CrearTablaEstablos() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Establos ")
            sb.Append("( ")
            sb.Append(" idEstablo            COUNTER, ")
            sb.Append(" Nombre               TEXT(50), ")
            sb.Append(" MostrarHorizontal    YESNO, ")
            sb.Append(" Disposicion          INTEGER, ")
            sb.Append(" CantidadDeHileras    INTEGER, ")
            sb.Append(" Hilera1              INTEGER, ")
            sb.Append(" Hilera2              INTEGER, ")
            sb.Append(" Hilera3              INTEGER, ")
            sb.Append(" Hilera4              INTEGER ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Grupos holds named groups that Agrupaciones links to Caballos rows; deleting a group
    ''' cascades to those links.
    ''' </summary>
    Private Function CrearTablaGrupos() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Grupos ")
            sb.Append("( ")
            sb.Append(" idGrupo COUNTER, ")
            sb.Append(" Nombre       TEXT(50), ")
            sb.Append(" Descripcion  TEXT(200) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Rubros holds accounting categories with Entrada and Activo flags. Asientos rows point at
    ''' them by idRubro, with a cascading delete.
    ''' </summary>
    Private Function CrearTablaRubros() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Rubros ")
            sb.Append("( ")
            sb.Append(" idRubro COUNTER, ")
            sb.Append(" Nombre       TEXT(50), ")
            sb.Append(" Descripcion  TEXT(200), ")
            sb.Append(" Entrada      YESNO, ")
            sb.Append(" Activo       YESNO ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada
    End Function
    ''' <summary>
    ''' Agrupaciones pairs a group with a horse. Its primary key covers both columns, so a horse
    ''' appears in a given group only once, and deleting either side cascades to the pairing.
    ''' </summary>
    Private Function CrearTablaAgrupaciones() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Agrupaciones ")
            sb.Append("( ")
            sb.Append(" idGrupo      COUNTER, ")
            sb.Append(" oidCaballo   TEXT(50) ")
            sb.Append(") ")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada
    End Function
    ''' <summary>
    ''' Asientos holds dated DOUBLE amounts per horse and Rubros category. The foreign keys to
    ''' Caballos and Rubros both cascade, so removing a horse or a category removes its entries.
    ''' </summary>
    Private Function CrearTablaAsientos() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Asientos ")
            sb.Append("( ")
            sb.Append(" idAsiento    COUNTER, ")
            sb.Append(" oidCaballo   TEXT(50), ")
            sb.Append(" idRubro      INTEGER, ")
            sb.Append(" fecha        DATETIME, ")
            sb.Append(" monto        DOUBLE, ")
            sb.Append(" descripcion  TEXT(100) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()


        End Try

        Return bd_creada
    End Function
    ''' <summary>
    ''' TipoComidas belongs to a feed category through idCategoriaAlimentacion. Deleting a category
    ''' cascades to its TipoComidas rows once CrearForeignKeys_2_0 has added the constraint.
    ''' </summary>
    Private Function CrearTablaTipoComidas() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE TipoComidas ")
            sb.Append("( ")
            sb.Append(" idTipoComida             COUNTER, ")
            sb.Append(" idCategoriaAlimentacion  INTEGER, ")
            sb.Append(" nombre                   TEXT(30) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada
    End Function
    ''' <summary>
    ''' TipoCompetencias holds an autonumber id and a 30-character name.
    ''' </summary>
    Private Function CrearTablaTipoCompetencias() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE TipoCompetencias ")
            sb.Append("( ")
            sb.Append(" idTipoCompetencia             COUNTER, ")
            sb.Append(" nombre                   TEXT(30) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada
    End Function
    ''' <summary>
    ''' CategoriasAlimentacion keeps one label per language (Spanish, Portuguese and English) for
    ''' each category; CargarCategoriasAlimentacion fills it right after creation.
    ''' </summary>
    Private Function CrearTablaCategoriasAlimentacion() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE CategoriasAlimentacion ")
            sb.Append("( ")
            sb.Append(" idCategoriaAlimentacion  COUNTER, ")
            sb.Append(" CategoriaEsp             TEXT(30), ")
            sb.Append(" CategoriaPtg             TEXT(30), ")
            sb.Append(" CategoriaEng             TEXT(30) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada
    End Function
    ''' <summary>
    ''' Inserts four categories through one command, changing only the parameter values between
    ''' executions. The three parameters created for the first insert therefore carry all four rows.
    ''' Values bind by position in the order they were added, which matches the column list.
    ''' </summary>
    Private Sub CargarCategoriasAlimentacion()
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = dbManager.GetCONEXION()
            cmd.CommandText = "INSERT INTO CategoriasAlimentacion (CategoriaEsp, CategoriaPtg ,CategoriaEng ) VALUES(@CategoriaEsp, @CategoriaPtg, @CategoriaEng)"
            cmd.Parameters.Add("@CategoriaEsp", "Granos")
            cmd.Parameters.Add("@CategoriaPtg", "Grão")
            cmd.Parameters.Add("@CategoriaEng", "Grain")
            cmd.ExecuteNonQuery()

            ' Only Value changes here, so the list keeps the same three entries in the same order.
            cmd.Parameters.Item("@CategoriaEsp").Value = "Forraje"
            cmd.Parameters.Item("@CategoriaPtg").Value = "Forragem"
            cmd.Parameters.Item("@CategoriaEng").Value = "Forage"
            cmd.ExecuteNonQuery()

            cmd.Parameters.Item("@CategoriaEsp").Value = "Suplementos"
            cmd.Parameters.Item("@CategoriaPtg").Value = "Suplementos"
            cmd.Parameters.Item("@CategoriaEng").Value = "Supplements"
            cmd.ExecuteNonQuery()

            cmd.Parameters.Item("@CategoriaEsp").Value = "Raciones"
            cmd.Parameters.Item("@CategoriaPtg").Value = "Rações"
            cmd.Parameters.Item("@CategoriaEng").Value = "Rations"
            cmd.ExecuteNonQuery()

        Finally
            cmd.Connection.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Adds the 2.0 primary keys one statement at a time on a single command. With no Catch, the
    ''' first failing ALTER throws and none of the keys after it are added.
    ''' </summary>
    Private Function CrearPrimaryKeys_2_0() As Boolean
        Dim bd_creada As Boolean = False
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = dbManager.GetCONEXION()

            Dim sb1 As New StringBuilder
            sb1.Append("ALTER TABLE Agrupaciones ")
            sb1.Append("  ADD CONSTRAINT PKAgrupaciones ")
            ' This key is composite, so the same (idGrupo, oidCaballo) pair cannot be stored
            ' twice.
            sb1.Append(" PRIMARY KEY(idGrupo, oidCaballo)")
            cmd.CommandText = sb1.ToString()
            cmd.ExecuteNonQuery()

            Dim sb2 As New StringBuilder
            sb2.Append("ALTER TABLE Alimentaciones ")
            sb2.Append("  ADD CONSTRAINT PKAlimentaciones ")
            sb2.Append(" PRIMARY KEY(idAlimentacion)")
            cmd.CommandText = sb2.ToString()
            cmd.ExecuteNonQuery()

            Dim sb5 As New StringBuilder
            sb5.Append("ALTER TABLE Asientos ")
            sb5.Append("  ADD CONSTRAINT PKAsientos ")
            sb5.Append(" PRIMARY KEY(idAsiento)")
            cmd.CommandText = sb5.ToString()
            cmd.ExecuteNonQuery()

            Dim sb9 As New StringBuilder
            sb9.Append("ALTER TABLE Caballerizas ")
            sb9.Append("  ADD CONSTRAINT PKCaballerizas ")
            ' This key is composite as well, so idCaballeriza values need only be unique together
            ' with idEstablo.
            sb9.Append(" PRIMARY KEY(idCaballeriza, idEstablo)")
            cmd.CommandText = sb9.ToString()
            cmd.ExecuteNonQuery()

            Dim sb10 As New StringBuilder
            sb10.Append("ALTER TABLE CaballoAlimentacion ")
            sb10.Append("  ADD CONSTRAINT PKCabAlimentacion ")
            sb10.Append(" PRIMARY KEY(idCabAlimentacion)")
            cmd.CommandText = sb10.ToString()
            cmd.ExecuteNonQuery()

            Dim sb12 As New StringBuilder
            sb12.Append("ALTER TABLE Establos ")
            sb12.Append("  ADD CONSTRAINT PKEstablos ")
            sb12.Append(" PRIMARY KEY(idEstablo)")
            cmd.CommandText = sb12.ToString()
            cmd.ExecuteNonQuery()

            Dim sb14 As New StringBuilder
            sb14.Append("ALTER TABLE Grupos ")
            sb14.Append("  ADD CONSTRAINT PKGrupos ")
            sb14.Append(" PRIMARY KEY(idGrupo)")
            cmd.CommandText = sb14.ToString()
            cmd.ExecuteNonQuery()

            Dim sb16 As New StringBuilder
            sb16.Append("ALTER TABLE Pelos ")
            sb16.Append("  ADD CONSTRAINT PKPelos ")
            sb16.Append(" PRIMARY KEY(idPelo)")
            cmd.CommandText = sb16.ToString()
            cmd.ExecuteNonQuery()

            Dim sb17 As New StringBuilder
            sb17.Append("ALTER TABLE Razas ")
            sb17.Append("  ADD CONSTRAINT PKRazas ")
            sb17.Append(" PRIMARY KEY(idRaza)")
            cmd.CommandText = sb17.ToString()
            cmd.ExecuteNonQuery()

            Dim sb19 As New StringBuilder
            sb19.Append("ALTER TABLE Rubros ")
            sb19.Append("  ADD CONSTRAINT PKRubros ")
            sb19.Append(" PRIMARY KEY(idRubro)")
            cmd.CommandText = sb19.ToString()
            cmd.ExecuteNonQuery()

            Dim sb21 As New StringBuilder
            sb21.Append("ALTER TABLE Senias ")
            sb21.Append("  ADD CONSTRAINT PKSenias ")
            sb21.Append(" PRIMARY KEY(idSenia)")
            cmd.CommandText = sb21.ToString()
            cmd.ExecuteNonQuery()

            Dim sb22 As New StringBuilder
            sb22.Append("ALTER TABLE TipoCompetencias ")
            sb22.Append("  ADD CONSTRAINT PKTipoCompetencia ")
            sb22.Append(" PRIMARY KEY(idTipoCompetencia)")
            cmd.CommandText = sb22.ToString()
            cmd.ExecuteNonQuery()

            Dim sb23 As New StringBuilder
            sb23.Append("ALTER TABLE CategoriasAlimentacion ")
            sb23.Append("  ADD CONSTRAINT PKCategoriaAlimentacion ")
            sb23.Append(" PRIMARY KEY(idCategoriaAlimentacion)")
            cmd.CommandText = sb23.ToString()
            cmd.ExecuteNonQuery()

            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada
    End Function
    ''' <summary>
    ''' Adds the 2.0 foreign keys. Most of them cascade deletes from Caballos, Grupos, Rubros,
    ''' Establos and CategoriasAlimentacion to the rows that reference them. The Catch writes the
    ''' message to the console and returns False, and every constraint after the failing one is
    ''' skipped.
    ''' </summary>
    Private Function CrearForeignKeys_2_0() As Boolean
        Dim bd_creada As Boolean = False
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = dbManager.GetCONEXION()

            Dim sb As New StringBuilder
            sb.Append("ALTER TABLE Agrupaciones ")
            sb.Append("  ADD CONSTRAINT FKAgrupaciones ")
            sb.Append(" FOREIGN KEY(oidCaballo) References Caballos(oidCaballo) ")
            sb.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            Dim sb2 As New StringBuilder
            sb2.Append("ALTER TABLE Agrupaciones ")
            sb2.Append("  ADD CONSTRAINT FKAgrupaciones1 ")
            sb2.Append(" FOREIGN KEY(idGrupo) References Grupos(idGrupo) ")
            sb2.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb2.ToString()
            cmd.ExecuteNonQuery()

            Dim sb3 As New StringBuilder
            sb3.Append("ALTER TABLE Asientos ")
            sb3.Append("  ADD CONSTRAINT FKAsientos ")
            sb3.Append(" FOREIGN KEY(oidCaballo) References Caballos(oidCaballo) ")
            sb3.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb3.ToString()
            cmd.ExecuteNonQuery()

            Dim sb11 As New StringBuilder
            sb11.Append("ALTER TABLE Asientos ")
            sb11.Append("  ADD CONSTRAINT FKAsientos1 ")
            sb11.Append(" FOREIGN KEY(idRubro) References Rubros(idRubro) ")
            sb11.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb11.ToString()
            cmd.ExecuteNonQuery()

            Dim sb4 As New StringBuilder
            sb4.Append("ALTER TABLE Caballerizas ")
            sb4.Append("  ADD CONSTRAINT FKCaballeriza1 ")
            sb4.Append(" FOREIGN KEY(idEstablo) References Establos(idEstablo) ")
            sb4.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb4.ToString()
            cmd.ExecuteNonQuery()

            ' FKAlimCaballo1 has no ON DELETE clause, so an Alimentaciones row still referenced
            ' from CaballoAlimentacion cannot be deleted.
            Dim sb5 As New StringBuilder
            sb5.Append("ALTER TABLE CaballoAlimentacion ")
            sb5.Append("  ADD CONSTRAINT FKAlimCaballo1 ")
            sb5.Append(" FOREIGN KEY(idAlimentacion) References Alimentaciones(idAlimentacion) ")
            cmd.CommandText = sb5.ToString()
            cmd.ExecuteNonQuery()

            Dim sb6 As New StringBuilder
            sb6.Append("ALTER TABLE CaballoAlimentacion ")
            sb6.Append("  ADD CONSTRAINT FKAlimCaballo2 ")
            sb6.Append(" FOREIGN KEY(oidCaballo) References Caballos(oidCaballo) ")
            sb4.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb6.ToString()
            cmd.ExecuteNonQuery()

            Dim sb7 As New StringBuilder
            sb7.Append("ALTER TABLE TipoComidas ")
            sb7.Append("  ADD CONSTRAINT FKCatAlim ")
            sb7.Append(" FOREIGN KEY(idCategoriaAlimentacion) References CategoriasAlimentacion(idCategoriaAlimentacion) ")
            sb7.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb7.ToString()
            cmd.ExecuteNonQuery()

            bd_creada = True

        Catch ex As Exception
            Console.WriteLine(ex.Message)

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada
    End Function
    Private Function CargarPelos() As Boolean
        Dim act_exitosa As Boolean = False


        Return act_exitosa
    End Function
    Private Function CargarSeñas() As Boolean
        Dim act_exitosa As Boolean = False


        Return act_exitosa
    End Function
    Private Function CargarRazas() As Boolean
        Dim act_exitosa As Boolean = False


        Return act_exitosa
    End Function

#End Region

#Region "VERSION 2_1"
    ''' <summary>
    ''' Version 2.1 adds an Asociacion column to Caballos and creates the Asociaciones table. Both
    ''' helpers throw on failure, and only CrearTablaAsociaciones's result reaches the check.
    ''' </summary>
    Private Function Actualizar_A_Version_2_1() As Boolean
        Dim resultadoCreacionOK As Boolean = True
        resultadoCreacionOK = ModificarTablaCaballos_2_1()
        resultadoCreacionOK = CrearTablaAsociaciones()

        If resultadoCreacionOK Then
            ManagerBD.GetInstance.SetDBVersion(2, 1)
        End If

    End Function
    ''' <summary>
    ''' Adds a 100-character Asociacion column to Caballos. There is no Catch, so an existing column
    ''' of that name makes this throw.
    ''' </summary>
    Private Function ModificarTablaCaballos_2_1() As Boolean
        Dim mod_exitosa As Boolean = False

        Dim cmd As New OleDbCommand
        Dim dataComp As New DataTable

        Try
            Dim sb As New StringBuilder
            Dim adapterCaballos As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("ALTER TABLE Caballos ")
            sb.Append("  ADD COLUMN  Asociacion       text(100)       ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            mod_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Asociaciones rows carry a name and an integer idRaza. This step adds neither a primary nor a
    ''' foreign key for the table.
    ''' </summary>
    Private Function CrearTablaAsociaciones() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Asociaciones ")
            sb.Append("( ")
            sb.Append(" idAsociacion       COUNTER, ")
            sb.Append(" Nombre       TEXT(100), ")
            sb.Append(" idRaza       INTEGER ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()

        End Try

        Return bd_creada

    End Function

#End Region
#Region "VERSION 3_0"
    ''' <summary>
    ''' Every create, for the tables carried over from v2 and for the new ones, is gated by
    ''' ExisteTablaEnBD, so existing tables are kept as they are. After that come primary keys,
    ''' column changes, seed data and foreign keys, in an order the constraints depend on. Each
    ''' assignment overwrites resultadoCreacionOK, so the value from ModificarTablaServicios_3_0,
    ''' the only helper here that can return False without throwing, decides whether 3.0 is
    ''' recorded.
    ''' </summary>
    Private Function Actualizar_A_Version_3_0() As Boolean
        Dim resultadoCreacionOK As Boolean = True
        'Actualizaciones de tablas existentes en v. 2
        If Not Me.ExisteTablaEnBD("Configuration") Then
            ' Configuration is checked before creation like the other tables; only a missing table
            ' is created.
            resultadoCreacionOK = Me.CrearTablaConfiguration()
        End If
        If Not Me.ExisteTablaEnBD("ControlesReproductivos") Then
            resultadoCreacionOK = Me.CrearTablaControlesReproductivos()
        End If
        If Not Me.ExisteTablaEnBD("DefinicionesEntrenamiento") Then
            resultadoCreacionOK = Me.CrearTablaDefinicionesEntrenamiento()
        End If
        If Not Me.ExisteTablaEnBD("Herrajes") Then
            resultadoCreacionOK = Me.CrearTablaHerrajes()
        End If
        If Not Me.ExisteTablaEnBD("ListaEspera") Then
            resultadoCreacionOK = Me.CrearTablaListaEspera()
        End If
        If Not Me.ExisteTablaEnBD("Medidas") Then
            resultadoCreacionOK = Me.CrearTablaMedidas()
        End If
        If Not Me.ExisteTablaEnBD("Pajillas") Then
            resultadoCreacionOK = Me.CrearTablaPajillas()
        End If
        If Not Me.ExisteTablaEnBD("Potreros") Then
            resultadoCreacionOK = Me.CrearTablaPotreros()
        End If
        If Not Me.ExisteTablaEnBD("SesionesCustom") Then
            resultadoCreacionOK = Me.CrearTablaSesionesCustom()
        End If
        If Not Me.ExisteTablaEnBD("TipoServicio") Then
            resultadoCreacionOK = Me.CrearTablaTipoServicio()
        End If
        'Tablas nuevas
        If Not Me.ExisteTablaEnBD("Adjuntos") Then
            resultadoCreacionOK = Me.CrearTablaAdjuntos()
        End If
        If Not Me.ExisteTablaEnBD("CaballoPotrero") Then
            resultadoCreacionOK = Me.CrearTablaCaballoPotrero()
        End If
        If Not Me.ExisteTablaEnBD("Categorias") Then
            resultadoCreacionOK = Me.CrearTablaCategorias()
        End If
        If Not Me.ExisteTablaEnBD("Colectas") Then
            resultadoCreacionOK = Me.CrearTablaColectas()
        End If
        If Not Me.ExisteTablaEnBD("TipoAntecedente") Then
            resultadoCreacionOK = Me.CrearTablaTipoAntecedente()
        End If

        ' Primary keys come before the foreign keys at the end, because TipoAntecedente, Potreros,
        ' Colectas and TipoServicio must be keyed before other tables reference them.
        Me.CrearPrimaryKeys_3_0()
        ' The column changes run after the table creation, so Entrenamientos.idDefinicion and
        ' AntSanitarios.idTipoAntecedente are added once their target tables exist.
        resultadoCreacionOK = Me.ModificarTablaCaballos_3_0()
        resultadoCreacionOK = Me.ModificarTablaAsientos_3_0()
        resultadoCreacionOK = Me.ModificarTablaCaballerizas_3_0()
        resultadoCreacionOK = Me.ModificarTablaCompetencias_3_0()
        resultadoCreacionOK = Me.ModificarTablaCriadores_3_0()
        resultadoCreacionOK = Me.ModificarTablaEntrenamientos_3_0()
        resultadoCreacionOK = Me.ModificarTablaAntSanitarios_3_0()
        resultadoCreacionOK = Me.ModificarTablaServicios_3_0()

        'carga de datos iniciales
        Me.CargarTipoAntecedentes()
        ' Seeding runs after the column changes. CargarTipoAntecedentes fills the new
        ' AntSanitarios.idTipoAntecedente column, and the TipoServicio ids 1 to 4 match the codes
        ' Servicios has just received.
        Me.CargarTipoServicio()

        'cretaeFKs
        Me.CrearForeignKeys_3_0()

        ' As in 2.0, the foreign-key step's result is ignored. That step catches its own
        ' errors and writes them to the console. The whole 3.0 step cannot run twice, so the
        ' version is recorded even when a constraint could not be added.
        If resultadoCreacionOK Then
            'Cambiar la version en la base
            ManagerBD.GetInstance.SetDBVersion(3, 0)
        End If

    End Function
    ''' <summary>
    ''' Adds active and sync flags, a category id and a microchip text to Caballos. idCategoria
    ''' refers to Categorias by value only; no constraint is added for it.
    ''' </summary>
    Private Function ModificarTablaCaballos_3_0() As Boolean
        Dim mod_exitosa As Boolean = False
        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder
            Dim adapterCaballos As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("ALTER TABLE Caballos ")
            sb.Append("  ADD COLUMN  Activo          YESNO, ")
            sb.Append("              Sincronizable   YESNO, ")
            sb.Append("              idCategoria     INTEGER, ")
            sb.Append("              Microchip       TEXT(50) ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            mod_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Adds a 255-character compartido text column to Asientos.
    ''' </summary>
    Private Function ModificarTablaAsientos_3_0() As Boolean
        Dim mod_exitosa As Boolean = False
        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder
            Dim adapterCaballos As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("ALTER TABLE Asientos ")
            sb.Append("  ADD COLUMN  compartido          TEXT(255) ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            mod_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Adds an OtraFuncion flag and a 50-character name for it to Caballerizas.
    ''' </summary>
    Private Function ModificarTablaCaballerizas_3_0() As Boolean
        Dim mod_exitosa As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder
            Dim adapterCaballos As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("ALTER TABLE Caballerizas ")
            sb.Append("  ADD COLUMN  OtraFuncion          YESNO, ")
            sb.Append("              NombreOtraFuncion   TEXT(50) ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            mod_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Adds a 50-character Jinete text column to Competencias; there is no Catch, so any failure
    ''' throws out of the 3.0 step.
    ''' </summary>
    Private Function ModificarTablaCompetencias_3_0() As Boolean
        Dim mod_exitosa As Boolean = False
        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder
            Dim adapterCaballos As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("ALTER TABLE Competencias ")
            sb.Append("  ADD COLUMN  Jinete    TEXT(50) ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            mod_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Adds a 255-character Observaciones column to Criadores.
    ''' </summary>
    Private Function ModificarTablaCriadores_3_0() As Boolean
        Dim mod_exitosa As Boolean = False
        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder
            Dim adapterCaballos As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("ALTER TABLE Criadores ")
            sb.Append("  ADD COLUMN  Observaciones    TEXT(255) ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            mod_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Drops eight fixed training columns and then adds idDefinicion, which points at
    ''' DefinicionesEntrenamiento by value. The drop and the add are separate statements, so if the
    ''' add fails, the columns are already dropped and their data is gone.
    ''' </summary>
    Private Function ModificarTablaEntrenamientos_3_0() As Boolean
        Dim mod_exitosa As Boolean = False
        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder
            Dim adapterCaballos As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("ALTER TABLE Entrenamientos ")
            sb.Append("  DROP COLUMN     Figura, ")
            sb.Append("                  Andares, ")
            sb.Append("                  Rayada, ")
            sb.Append("                  Paleteada, ")
            sb.Append("                  ApartePechada, ")
            sb.Append("                  Suplementos, ")
            sb.Append("                  Alimentacion, ")
            sb.Append("                  VueltaSobrePatas ")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            sb = New StringBuilder
            sb.Append("ALTER TABLE Entrenamientos ")
            sb.Append("  ADD COLUMN     idDefinicion INTEGER ")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()


            mod_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Adds idTipoAntecedente as LONG, which matches TipoAntecedente's INTEGER id because both are
    ''' 32-bit in Access SQL, along with product and quantity text. It must run before
    ''' CargarTipoAntecedentes fills the column and before the foreign key to TipoAntecedente is
    ''' added.
    ''' </summary>
    Private Function ModificarTablaAntSanitarios_3_0() As Boolean
        Dim mod_exitosa As Boolean = False
        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder
            Dim adapterCaballos As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("ALTER TABLE AntSanitarios ")
            ' The new column starts empty on existing rows until CargarTipoAntecedentes sets it.
            sb.Append("  ADD COLUMN  idTipoAntecedente       LONG, ")
            sb.Append("              Producto                TEXT(255), ")
            sb.Append("              CantidadProducto        TEXT(255) ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            mod_exitosa = True

        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Replaces Servicios.Fecha and the free-text Tipo with FechaInicial/FechaFinal and a numeric
    ''' TipoServicio. The steps must stay in order: add columns, copy, map, then drop. Unlike the
    ''' other helpers, its Catch shows the message and returns False instead of throwing, which
    ''' stops the caller from recording 3.0.
    ''' </summary>
    Private Function ModificarTablaServicios_3_0() As Boolean
        Dim mod_exitosa As Boolean = False
        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder
            Dim adapterCaballos As New OleDbDataAdapter

            cmd.Connection = dbManager.GetCONEXION()
            sb = New StringBuilder
            sb.Append("ALTER TABLE Servicios ")
            sb.Append("  ADD COLUMN  FechaFinal      DATETIME,   ")
            sb.Append("              FechaInicial    DATETIME,   ")
            sb.Append("              idAsiento       NUMBER,     ")
            sb.Append("              idProducto      TEXT(50),   ")
            sb.Append("              TipoServicio    NUMBER      ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            sb = New StringBuilder
            ' Copies the old date into FechaInicial for every row before Fecha is dropped;
            ' FechaFinal stays empty.
            sb.Append("UPDATE Servicios SET FechaInicial = Fecha")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            sb = New StringBuilder
            ' Text labels map to the ids seeded by CargarTipoServicio: 'A Campo' to 1, 'Dirigido'
            ' to 2, 'Inseminación artificial' to 3 and 'Transplante de embrión' to 4. A row whose
            ' Tipo matches none of these keeps an empty TipoServicio.
            sb.Append(" UPDATE Servicios SET TipoServicio = 1 WHERE Tipo = 'A Campo' ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            sb = New StringBuilder
            sb.Append(" UPDATE Servicios SET TipoServicio = 2 WHERE Tipo = 'Dirigido' ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            sb = New StringBuilder
            sb.Append(" UPDATE Servicios SET TipoServicio = 3 WHERE Tipo = 'Inseminación artificial' ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            sb = New StringBuilder
            sb.Append(" UPDATE Servicios SET TipoServicio = 4 WHERE Tipo = 'Transplante de embrión' ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            sb = New StringBuilder
            ' The drop comes after every UPDATE that reads Fecha or Tipo; done earlier, those
            ' statements would fail on the missing columns.
            sb.Append("ALTER TABLE Servicios ")
            sb.Append("  DROP COLUMN  Fecha ")
            sb.Append("               , Tipo")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            mod_exitosa = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Connection.Close()

        End Try

        Return mod_exitosa

    End Function
    ''' <summary>
    ''' Unlike the other creators, this one is Public. Configuration holds a MEMO config value
    ''' alongside a user id and name.
    ''' </summary>
    Public Function CrearTablaConfiguration() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Configuration ")
            sb.Append("( config       MEMO, ")
            sb.Append(" idUsuario       TEXT(255), ")
            sb.Append(" NomUsuario       TEXT(255) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Adjuntos stores file references per horse (oidC) with a date, name, location and extension.
    ''' A cascading foreign key to Caballos is added at the end of 3.0.
    ''' </summary>
    Private Function CrearTablaAdjuntos() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Adjuntos ")
            sb.Append("( ")
            sb.Append(" idAdjunto        COUNTER, ")
            sb.Append(" oidC             TEXT(100), ")
            sb.Append(" Fecha            DATETIME, ")
            sb.Append(" Nombre           TEXT(255), ")
            sb.Append(" Ubicacion        TEXT(255), ")
            sb.Append(" Extension        TEXT(50) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' CaballoPotrero has no autonumber. The pair (idPotrero, idC) becomes its primary key, so a
    ''' horse appears at most once per Potreros row, and rows cascade away with either the Potreros
    ''' row or the horse.
    ''' </summary>
    Private Function CrearTablaCaballoPotrero() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE CaballoPotrero ")
            sb.Append("( ")
            sb.Append(" idPotrero        INTEGER, ")
            sb.Append(" idC              TEXT(100), ")
            sb.Append(" FechaEntrada     DATETIME, ")
            sb.Append(" Observaciones    TEXT(255) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Categorias holds a name, an abbreviation and an image index; Caballos.idCategoria refers to
    ''' it by value.
    ''' </summary>
    Private Function CrearTablaCategorias() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Categorias ")
            sb.Append("( ")
            sb.Append(" idCategoria      COUNTER, ")
            sb.Append(" Nombre           TEXT(255), ")
            sb.Append(" Abreviatura      TEXT(255), ")
            sb.Append(" IndiceImagen     INTEGER ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Colectas holds rows per horse with a dose count. Pajillas rows point at them, and deleting a
    ''' Colectas row cascades to its Pajillas.
    ''' </summary>
    Private Function CrearTablaColectas() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Colectas ")
            sb.Append("( ")
            sb.Append(" idColecta        COUNTER, ")
            sb.Append(" oidC             TEXT(255), ")
            sb.Append(" Fecha            DATETIME, ")
            sb.Append(" CantidadDosis    INTEGER, ")
            sb.Append(" Diluyente        TEXT(255), ")
            sb.Append(" Responsable      TEXT(255), ")
            sb.Append(" Observaciones    MEMO ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' ControlesReproductivos holds a dated check per horse with text fields and six YESNO status
    ''' flags. The schema places no limit on how many flags are set together.
    ''' </summary>
    Private Function CrearTablaControlesReproductivos() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE ControlesReproductivos ")
            sb.Append("( ")
            sb.Append(" idControl        COUNTER, ")
            sb.Append(" oidC             TEXT(255), ")
            sb.Append(" Fecha            DATETIME, ")
            sb.Append(" OD               TEXT(255), ")
            sb.Append(" OI               TEXT(255), ")
            sb.Append(" Utero            TEXT(255), ")
            sb.Append(" Vagina           TEXT(255), ")
            sb.Append(" Veterinario      TEXT(50), ")
            sb.Append(" Observaciones    MEMO, ")
            sb.Append(" StatusAborto     YESNO, ")
            sb.Append(" StatusFoliculo   YESNO, ")
            sb.Append(" StatusReabsorcion    YESNO, ")
            sb.Append(" StatusVacia      YESNO, ")
            sb.Append(" StatusOvulo      YESNO, ")
            sb.Append(" StatusPreñada    YESNO ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' DefinicionesEntrenamiento stores a MEMO Esquema and an Activo flag;
    ''' Entrenamientos.idDefinicion refers to it by value.
    ''' </summary>
    Private Function CrearTablaDefinicionesEntrenamiento() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE DefinicionesEntrenamiento ")
            sb.Append("( ")
            sb.Append("  idDefinicion     COUNTER, ")
            sb.Append("  Nombre           TEXT(255), ")
            sb.Append("  Descripcion      TEXT(255), ")
            sb.Append("  Esquema          MEMO, ")
            sb.Append("  Activo           YESNO ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Herrajes holds a record per horse with a current and a next date, four YESNO kinds and a
    ''' free description. Its rows cascade away with the Caballos row.
    ''' </summary>
    Private Function CrearTablaHerrajes() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Herrajes ")
            sb.Append("( ")
            sb.Append("  idHerraje                   COUNTER, ")
            sb.Append("  oidC                        TEXT(255), ")
            sb.Append("  Fecha                       DATETIME, ")
            sb.Append("  ProximaFecha                DATETIME, ")
            sb.Append("  Herrador                    TEXT(100), ")
            sb.Append("  Observaciones               TEXT(255), ")
            sb.Append("  EsHerrajeAnterior           YESNO, ")
            sb.Append("  EsHerrajePosterior          YESNO, ")
            sb.Append("  EsHerrajeEspecial           YESNO, ")
            sb.Append("  EsCorreccionAplomos         YESNO, ")
            sb.Append("  DescripcionHerrajeEspecial  TEXT(255), ")
            sb.Append("  oidTareaAsociada            TEXT(255) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' ListaEspera holds entries per horse with an offered price and an integer TipoDeServicio.
    ''' That column gets a non-cascading foreign key to TipoServicio, so a TipoServicio row in use
    ''' cannot be deleted.
    ''' </summary>
    Private Function CrearTablaListaEspera() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE ListaEspera ")
            sb.Append("( ")
            sb.Append("  idEspera        COUNTER, ")
            sb.Append("  oidC            TEXT(255), ")
            sb.Append("  Fecha           DATETIME, ")
            sb.Append("  PrecioOfrecido  DOUBLE, ")
            sb.Append("  EnEspera        YESNO, ")
            sb.Append("  Cliente         TEXT(255), ")
            sb.Append("  TipoDeServicio  INTEGER ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Medidas holds DOUBLE measurements per horse and date. Its primary key spans idMedida and
    ''' oidC.
    ''' </summary>
    Private Function CrearTablaMedidas() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Medidas ")
            sb.Append("( ")
            sb.Append("  idMedida        COUNTER, ")
            sb.Append("  oidC            TEXT(255), ")
            sb.Append("  Fecha           DATETIME, ")
            sb.Append("  Altura          DOUBLE, ")
            sb.Append("  Torax           DOUBLE, ")
            sb.Append("  Caña            DOUBLE, ")
            sb.Append("  SeparacionManos  DOUBLE, ")
            sb.Append("  Peso            DOUBLE ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Pajillas holds numbered items of a Colectas row, with a price, recipient, send date and an
    ''' integer Estado.
    ''' </summary>
    Private Function CrearTablaPajillas() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Pajillas ")
            sb.Append("( ")
            sb.Append("  idPajilla       COUNTER, ")
            sb.Append("  idColecta       INTEGER, ")
            sb.Append("  Numero          INTEGER, ")
            sb.Append("  Precio          DOUBLE, ")
            sb.Append("  Destinatario    TEXT(255), ")
            sb.Append("  FechaEnvio      DATETIME, ")
            sb.Append("  Estado          INTEGER, ")
            sb.Append("  Observaciones   TEXT(255) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Potreros holds a name, three integer grades, a surface area, topography text, an animal
    ''' count and pasture text.
    ''' </summary>
    Private Function CrearTablaPotreros() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE Potreros ")
            sb.Append("( ")
            sb.Append("  idPotrero       COUNTER, ")
            sb.Append("  Nombre          TEXT(255), ")
            sb.Append("  GradoAgua       INTEGER, ")
            sb.Append("  GradoSombra     INTEGER, ")
            sb.Append("  GradoPasto      INTEGER, ")
            sb.Append("  Superficie      DOUBLE, ")
            sb.Append("  Topografia      TEXT(255), ")
            sb.Append("  OtrosAnimales   INTEGER, ")
            sb.Append("  Observaciones   TEXT(255), ")
            sb.Append("  Pastura   TEXT(255) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' SesionesCustom holds sessions tied to Entrenamientos by the oidEntrenamiento text, with MEMO
    ''' session data. Deleting the training row cascades to its sessions.
    ''' </summary>
    Private Function CrearTablaSesionesCustom() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE SesionesCustom ")
            sb.Append("( ")
            sb.Append("  idSesion            COUNTER, ")
            sb.Append("  oidEntrenamiento    TEXT(255), ")
            sb.Append("  Fecha               DATETIME, ")
            sb.Append("  DatosSesion         MEMO, ")
            sb.Append("  Entrenador          TEXT(255),  ")
            sb.Append("  ObservacionesGenerales  MEMO ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' TipoServicio uses a plain INTEGER id rather than COUNTER, so CargarTipoServicio can insert
    ''' the fixed ids 1 to 4 that the Servicios mapping relies on.
    ''' </summary>
    Private Function CrearTablaTipoServicio() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE TipoServicio ")
            sb.Append("( ")
            sb.Append("  idTipoServicio     INTEGER, ")
            sb.Append("  TipoServicioESP    TEXT(255), ")
            sb.Append("  TipoServicioENG    TEXT(255), ")
            sb.Append("  TipoServicioPTG    TEXT(255) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Like TipoServicio, this table uses a plain INTEGER id, so the ids 1 to 5 inserted by
    ''' CargarTipoAntecedentes stay fixed.
    ''' </summary>
    Private Function CrearTablaTipoAntecedente() As Boolean
        Dim bd_creada As Boolean = False

        Dim cmd As New OleDbCommand

        Try
            Dim sb As New StringBuilder

            cmd.Connection = dbManager.GetCONEXION()
            sb.Append("CREATE TABLE TipoAntecedente ")
            sb.Append("( ")
            sb.Append("  idTipoAntecedente     INTEGER, ")
            sb.Append("  TipoAntecedenteESP    TEXT(255), ")
            sb.Append("  TipoAntecedenteENG    TEXT(255), ")
            sb.Append("  TipoAntecedentePTG    TEXT(255) ")
            sb.Append(" )")

            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()
            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Inserts five types with fixed ids, then gives every existing AntSanitarios row a type.
    ''' Parameters bind by position in the order they were added, so each group must follow the
    ''' column list.
    ''' </summary>
    Private Sub CargarTipoAntecedentes()
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = dbManager.GetCONEXION()
            cmd.CommandText = "INSERT INTO TipoAntecedente (idTipoAntecedente, TipoAntecedenteESP, TipoAntecedenteENG, TipoAntecedentePTG ) VALUES(@idTipoAntecedente, @TipoAntecedenteESP, @TipoAntecedenteENG, @TipoAntecedentePTG)"
            cmd.Parameters.Add("@idTipoAntecedente", 1)
            cmd.Parameters.Add("@TipoAntecedenteESP", "Curación")
            cmd.Parameters.Add("@TipoAntecedenteENG", "Healing")
            cmd.Parameters.Add("@TipoAntecedentePTG", "Cura")
            cmd.ExecuteNonQuery()

            ' Clearing before each row keeps exactly four parameters in the list; otherwise the
            ' next Add calls would append a second set.
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@idTipoAntecedente", 2)
            cmd.Parameters.Add("@TipoAntecedenteESP", "Vacunación")
            cmd.Parameters.Add("@TipoAntecedenteENG", "Vaccination")
            cmd.Parameters.Add("@TipoAntecedentePTG", "Vacinação")
            cmd.ExecuteNonQuery()

            cmd.Parameters.Clear()
            cmd.Parameters.Add("@idTipoAntecedente", 3)
            cmd.Parameters.Add("@TipoAntecedenteESP", "Desparacitación")
            cmd.Parameters.Add("@TipoAntecedenteENG", "Deworming")
            cmd.Parameters.Add("@TipoAntecedentePTG", "Desparacitação")
            cmd.ExecuteNonQuery()

            cmd.Parameters.Clear()
            cmd.Parameters.Add("@idTipoAntecedente", 4)
            cmd.Parameters.Add("@TipoAntecedenteESP", "Otro")
            cmd.Parameters.Add("@TipoAntecedenteENG", "Other")
            cmd.Parameters.Add("@TipoAntecedentePTG", "Outro")
            cmd.ExecuteNonQuery()

            cmd.Parameters.Clear()
            cmd.Parameters.Add("@idTipoAntecedente", 5)
            cmd.Parameters.Add("@TipoAntecedenteESP", "Tratamiento")
            cmd.Parameters.Add("@TipoAntecedenteENG", "Treatment")
            cmd.Parameters.Add("@TipoAntecedentePTG", "Tratamiento")
            cmd.ExecuteNonQuery()

            cmd.Parameters.Clear()
            ' Every existing AntSanitarios row gets type 4 ('Otro'). Each row then refers to an
            ' inserted type before CrearForeignKeys_3_0 adds the constraint to TipoAntecedente.
            cmd.CommandText = "UPDATE AntSanitarios SET idTipoAntecedente = @idTipoAntecedente"
            cmd.Parameters.Add("@idTipoAntecedente", 4)
            cmd.ExecuteNonQuery()

        Finally
            cmd.Connection.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Inserts four service types with fixed ids 1 to 4. The labels line up with the codes that
    ''' ModificarTablaServicios_3_0 wrote into Servicios.TipoServicio.
    ''' </summary>
    Private Sub CargarTipoServicio()
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = dbManager.GetCONEXION()
            cmd.CommandText = "INSERT INTO TipoServicio (idTipoServicio, TipoServicioESP, TipoServicioENG, TipoServicioPTG ) VALUES(@idTipoServicio, @TipoServicioESP, @TipoServicioENG, @TipoServicioPTG )"
            cmd.Parameters.Add("@idTipoServicio", 1)
            cmd.Parameters.Add("@TipoServicioESP", "Monta natural")
            cmd.Parameters.Add("@TipoServicioENG", "Natural service")
            cmd.Parameters.Add("@TipoServicioPTG", "Monta natural")
            cmd.ExecuteNonQuery()

            cmd.Parameters.Clear()
            cmd.Parameters.Add("@idTipoServicio", 2)
            cmd.Parameters.Add("@TipoServicioESP", "Monta dirigida")
            cmd.Parameters.Add("@TipoServicioENG", "Directed service")
            cmd.Parameters.Add("@TipoServicioPTG", "Monta guiada")
            cmd.ExecuteNonQuery()

            cmd.Parameters.Clear()
            cmd.Parameters.Add("@idTipoServicio", 3)
            cmd.Parameters.Add("@TipoServicioESP", "Inseminación artificial")
            cmd.Parameters.Add("@TipoServicioENG", "Artificial insemination")
            cmd.Parameters.Add("@TipoServicioPTG", "Inseminação artificial")
            cmd.ExecuteNonQuery()

            cmd.Parameters.Clear()
            cmd.Parameters.Add("@idTipoServicio", 4)
            cmd.Parameters.Add("@TipoServicioESP", "Transplante de embrión")
            cmd.Parameters.Add("@TipoServicioENG", "Embryo transplant")
            cmd.Parameters.Add("@TipoServicioPTG", "Transplante de embrião")
            cmd.ExecuteNonQuery()

        Finally
            cmd.Connection.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Adds the 3.0 primary keys, TipoAntecedente first. There is no Catch, so the first failing
    ''' ALTER throws out of the 3.0 step and leaves the keys after it unadded.
    ''' </summary>
    Private Function CrearPrimaryKeys_3_0() As Boolean
        Dim bd_creada As Boolean = False
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = dbManager.GetCONEXION()

            Dim sb13 As New StringBuilder
            sb13.Append("ALTER TABLE TipoAntecedente ")
            sb13.Append("  ADD CONSTRAINT PKTipoAntecedente ")
            sb13.Append(" PRIMARY KEY(idTipoAntecedente)")
            cmd.CommandText = sb13.ToString()
            cmd.ExecuteNonQuery()

            Dim sb As New StringBuilder
            ' Access table names are not case-sensitive, so ADJUNTOS targets the Adjuntos table.
            sb.Append("ALTER TABLE ADJUNTOS ")
            sb.Append("  ADD CONSTRAINT PKAdjuntos ")
            sb.Append(" PRIMARY KEY(idAdjunto)")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            Dim sb1 As New StringBuilder
            sb1.Append("ALTER TABLE CaballoPotrero ")
            sb1.Append("  ADD CONSTRAINT PKCaballoPotrero ")
            ' The composite key lets one Potreros row hold many horses, but each horse only once.
            sb1.Append(" PRIMARY KEY(idPotrero, idC)")
            cmd.CommandText = sb1.ToString()
            cmd.ExecuteNonQuery()

            Dim sbP As New StringBuilder
            sbP.Append("ALTER TABLE Potreros ")
            sbP.Append("  ADD CONSTRAINT PKPotreros ")
            sbP.Append(" PRIMARY KEY(idPotrero)")
            cmd.CommandText = sbP.ToString()
            cmd.ExecuteNonQuery()

            Dim sb2 As New StringBuilder
            sb2.Append("ALTER TABLE Categorias ")
            sb2.Append("  ADD CONSTRAINT PKCategorias ")
            sb2.Append(" PRIMARY KEY(idCategoria)")
            cmd.CommandText = sb2.ToString()
            cmd.ExecuteNonQuery()

            Dim sb3 As New StringBuilder
            sb3.Append("ALTER TABLE Colectas ")
            sb3.Append("  ADD CONSTRAINT PKColectas ")
            sb3.Append(" PRIMARY KEY(idColecta)")
            cmd.CommandText = sb3.ToString()
            cmd.ExecuteNonQuery()

            Dim sb4 As New StringBuilder
            sb4.Append("ALTER TABLE ControlesReproductivos ")
            sb4.Append("  ADD CONSTRAINT PKControlesReproductivos ")
            sb4.Append(" PRIMARY KEY(idControl)")
            cmd.CommandText = sb4.ToString()
            cmd.ExecuteNonQuery()

            Dim sb5 As New StringBuilder
            sb5.Append("ALTER TABLE DefinicionesEntrenamiento ")
            sb5.Append("  ADD CONSTRAINT PKDefinicionesEntrenamiento ")
            sb5.Append(" PRIMARY KEY(idDefinicion)")
            cmd.CommandText = sb5.ToString()
            cmd.ExecuteNonQuery()

            Dim sb6 As New StringBuilder
            sb6.Append("ALTER TABLE Herrajes ")
            sb6.Append("  ADD CONSTRAINT PKHerrajes ")
            sb6.Append(" PRIMARY KEY(idHerraje)")
            cmd.CommandText = sb6.ToString()
            cmd.ExecuteNonQuery()

            Dim sb7 As New StringBuilder
            sb7.Append("ALTER TABLE ListaEspera ")
            sb7.Append("  ADD CONSTRAINT PKListaEspera ")
            sb7.Append(" PRIMARY KEY(idEspera)")
            cmd.CommandText = sb7.ToString()
            cmd.ExecuteNonQuery()

            Dim sb8 As New StringBuilder
            sb8.Append("ALTER TABLE Medidas ")
            sb8.Append("  ADD CONSTRAINT PKMedidas ")
            sb8.Append(" PRIMARY KEY(idMedida, oidC)")
            cmd.CommandText = sb8.ToString()
            cmd.ExecuteNonQuery()

            Dim sb9 As New StringBuilder
            sb9.Append("ALTER TABLE Pajillas ")
            sb9.Append("  ADD CONSTRAINT PKPajillas ")
            sb9.Append(" PRIMARY KEY(idPajilla)")
            cmd.CommandText = sb9.ToString()
            cmd.ExecuteNonQuery()

            Dim sb11 As New StringBuilder
            sb11.Append("ALTER TABLE SesionesCustom ")
            sb11.Append("  ADD CONSTRAINT PKSesionesCustom ")
            sb11.Append(" PRIMARY KEY(idSesion)")
            cmd.CommandText = sb11.ToString()
            cmd.ExecuteNonQuery()

            Dim sb12 As New StringBuilder
            sb12.Append("ALTER TABLE TipoServicio ")
            sb12.Append("  ADD CONSTRAINT PKTipoServicio ")
            sb12.Append(" PRIMARY KEY(idTipoServicio)")
            cmd.CommandText = sb12.ToString()
            cmd.ExecuteNonQuery()

            bd_creada = True

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada

    End Function
    ''' <summary>
    ''' Adds the 3.0 foreign keys. Only AntSanitarios gets a cleanup pass first, so in any other
    ''' table, rows whose ids have no match make that ALTER fail. Like the 2.0 version, the Catch
    ''' logs to the console, returns False and skips every later constraint.
    ''' </summary>
    Private Function CrearForeignKeys_3_0() As Boolean
        Dim bd_creada As Boolean = False
        Dim cmd As New OleDbCommand

        Try

            'EliminoAntSanitarios con codigo de caballo inexistente
            cmd.Connection = dbManager.GetCONEXION()
            Dim sb As New StringBuilder
            sb.Append(" DELETE FROM AntSanitarios ")
            ' A row with a null oidC evaluates NOT IN as unknown and is kept; a foreign key allows
            ' null values.
            sb.Append(" WHERE oidC NOT IN (SELECT oidCaballo FROM Caballos) ")
            cmd.CommandText = sb.ToString()
            cmd.ExecuteNonQuery()

            Dim sb1 As New StringBuilder
            sb1.Append("ALTER TABLE AntSanitarios ")
            sb1.Append("  ADD CONSTRAINT FKAntSanitarios ")
            sb1.Append(" FOREIGN KEY(oidC) References Caballos(oidCaballo) ")
            sb1.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb1.ToString()
            cmd.ExecuteNonQuery()

            ' There is no ON DELETE here, so a TipoAntecedente row still used by AntSanitarios
            ' cannot be deleted.
            Dim sb2 As New StringBuilder
            sb2.Append("ALTER TABLE AntSanitarios ")
            sb2.Append("  ADD CONSTRAINT FKAntSanitarios2 ")
            sb2.Append(" FOREIGN KEY(idTipoAntecedente) References TipoAntecedente(idTipoAntecedente) ")
            cmd.CommandText = sb2.ToString()
            cmd.ExecuteNonQuery()

            Dim sb4 As New StringBuilder
            sb4.Append("ALTER TABLE Herrajes ")
            sb4.Append("  ADD CONSTRAINT FKHerrajes ")
            sb4.Append(" FOREIGN KEY(oidC) References Caballos(oidCaballo) ")
            sb4.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb4.ToString()
            cmd.ExecuteNonQuery()

            Dim sb5 As New StringBuilder
            sb5.Append("ALTER TABLE Medidas ")
            sb5.Append("  ADD CONSTRAINT FKMedidas ")
            sb5.Append(" FOREIGN KEY(oidC) References Caballos(oidCaballo) ")
            sb5.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb5.ToString()
            cmd.ExecuteNonQuery()

            Dim sb6 As New StringBuilder
            sb6.Append("ALTER TABLE Adjuntos ")
            sb6.Append("  ADD CONSTRAINT FKAdjuntos ")
            sb6.Append(" FOREIGN KEY(oidC) References Caballos(oidCaballo) ")
            sb6.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb6.ToString()
            cmd.ExecuteNonQuery()

            Dim sb7 As New StringBuilder
            sb7.Append("ALTER TABLE CaballoPotrero ")
            sb7.Append("  ADD CONSTRAINT FKPotCaballo1 ")
            sb7.Append(" FOREIGN KEY(idPotrero) References Potreros(idPotrero) ")
            sb7.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb7.ToString()
            cmd.ExecuteNonQuery()

            Dim sb8 As New StringBuilder
            sb8.Append("ALTER TABLE CaballoPotrero ")
            sb8.Append("  ADD CONSTRAINT FKPotCaballo2 ")
            sb8.Append(" FOREIGN KEY(idC) References Caballos(oidCaballo) ")
            sb8.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb8.ToString()
            cmd.ExecuteNonQuery()

            Dim sb9 As New StringBuilder
            sb9.Append("ALTER TABLE Colectas ")
            sb9.Append("  ADD CONSTRAINT FKColectas ")
            sb9.Append(" FOREIGN KEY(oidC) References Caballos(oidCaballo) ")
            sb9.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb9.ToString()
            cmd.ExecuteNonQuery()

            Dim sb10 As New StringBuilder
            sb10.Append("ALTER TABLE ControlesReproductivos ")
            sb10.Append("  ADD CONSTRAINT FKControlesReproductivos ")
            sb10.Append(" FOREIGN KEY(oidC) References Caballos(oidCaballo) ")
            sb10.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb10.ToString()
            cmd.ExecuteNonQuery()

            Dim sb11 As New StringBuilder
            sb11.Append("ALTER TABLE ListaEspera ")
            sb11.Append("  ADD CONSTRAINT FKListaEspera ")
            sb11.Append(" FOREIGN KEY(oidC) References Caballos(oidCaballo) ")
            sb11.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb11.ToString()
            cmd.ExecuteNonQuery()

            Dim sb12 As New StringBuilder
            sb12.Append("ALTER TABLE ListaEspera ")
            sb12.Append("  ADD CONSTRAINT FKListaEspera1 ")
            sb12.Append(" FOREIGN KEY(TipoDeServicio) References TipoServicio(idTipoServicio) ")
            cmd.CommandText = sb12.ToString()
            cmd.ExecuteNonQuery()

            Dim sb13 As New StringBuilder
            ' Entrenamientos.oidEntrenamiento must already have a primary key or unique index for
            ' this reference to be accepted.
            sb13.Append("ALTER TABLE SesionesCustom ")
            sb13.Append("  ADD CONSTRAINT FKSesionesCustom ")
            sb13.Append(" FOREIGN KEY(oidEntrenamiento) References Entrenamientos(oidEntrenamiento) ")
            sb13.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb13.ToString()
            cmd.ExecuteNonQuery()

            Dim sb14 As New StringBuilder
            sb14.Append("ALTER TABLE Pajillas ")
            sb14.Append("  ADD CONSTRAINT FKPajillas ")
            sb14.Append(" FOREIGN KEY(idColecta) References Colectas(idColecta) ")
            sb14.Append(" ON DELETE CASCADE ")
            cmd.CommandText = sb14.ToString()
            ' This runs last, after the Colectas key from CrearPrimaryKeys_3_0, because Pajillas
            ' references Colectas.
            cmd.ExecuteNonQuery()

            bd_creada = True

        Catch ex As Exception
            Console.WriteLine(ex.Message)

        Finally
            cmd.Connection.Close()
        End Try

        Return bd_creada
    End Function

#End Region

#Region "VERSION 3_1"
    Private Function Actualizar_A_Version_3_1() As Boolean

    End Function

#End Region

#Region "LIMPIAR BD"
    ''' <summary>
    ''' Empties CaballoAlimentacion and then Caballos. The child rows go first so their references
    ''' do not block the second delete. Tables with cascading keys to Caballos lose their rows along
    ''' with it. ManagerBD is fetched here, so this also works on an instance from the parameterless
    ''' constructor.
    ''' </summary>
    Public Sub LimpiarBaseDeDatosDEMO()

        Dim cmd As New OleDbCommand
        dbManager = ManagerBD.GetInstance()

        Try
            cmd.Connection = dbManager.GetCONEXION()
            ' Access SQL accepts the asterisk in DELETE * FROM; no WHERE clause, so every row
            ' goes.
            cmd.CommandText = "DELETE * FROM CaballoAlimentacion "
            cmd.ExecuteNonQuery()

            cmd.CommandText = "DELETE * FROM Caballos "
            cmd.ExecuteNonQuery()

        Finally
            cmd.Connection.Close()

        End Try

    End Sub
#End Region

#Region "UTIL"
    ''' <summary>
    ''' Asks the provider's schema for base tables named nomTabla, using restrictions in the order
    ''' catalog, schema, table name and table type. The "TABLE" filter leaves out views and system
    ''' tables. ManagerBD is fetched here, so the check works without the versioned constructor.
    ''' </summary>
    Public Function ExisteTablaEnBD(ByVal nomTabla As String) As Boolean
        Dim result As Boolean = False
        dbManager = ManagerBD.GetInstance()
        Dim conn As OleDbConnection

        Try
            conn = dbManager.GetCONEXION()
            Dim schemaTable As DataTable = _
            conn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, _
                    New Object() {Nothing, Nothing, nomTabla, "TABLE"})

            ' Only exactly one matching row counts as found. Zero rows, or an exception during the
            ' lookup, gives False.
            If schemaTable.Rows.Count = 1 Then
                result = True
            End If
        Catch ex As Exception
            result = False
        Finally
            conn.Close()
        End Try

        Return result
    End Function
#End Region

End Class
