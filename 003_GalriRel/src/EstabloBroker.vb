' Persists Establo objects in the Establos table through OleDb commands on the shared connection
' from ManagerBD, keyed by idEstablo, which the object holds as its string oid. ExisteEnBD checks
' that names are unique, the overrides load, delete, insert and update one row, and Leer builds a
' Collection of Establo objects through RowToObjeto. The remaining public functions return raw
' DataTables: id and name pairs for a list, the empty boxes joined from Caballerizas, and the
' stable and box where a given horse stands. An insert stores the generated identity back on the
' object as a string oid.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.text


Public Class EstabloBroker

    Inherits Broker

    ''' <summary>
    ''' Reloads the passed Establo from the row whose idEstablo equals its oid; anything other than
    ''' exactly one row throws.
    ''' </summary>
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)

        Dim pEstablo As Establo
        Dim sqlQ As OleDbCommand
        Dim sb As System.text.StringBuilder
        Dim myData As OleDbDataAdapter
        Dim tabla As DataTable

        pEstablo = obj

        sqlQ = New OleDbCommand
        sb = New StringBuilder
        sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION

        sb.Append("SELECT * FROM Establos WHERE idEstablo = @idEstablo ")
        sqlQ.CommandText = sb.ToString
        sqlQ.Parameters.Add("@idEstablo", pEstablo.oid)
        tabla = New DataTable

        myData = New OleDbDataAdapter(sqlQ)
        myData.Fill(tabla)

        If tabla.Rows.Count = 1 Then
            Me.RowToObjeto(tabla.Rows(0), pEstablo)
        Else
            Throw New Exception("No se encuentra el Establo")
        End If

    End Sub

    ''' <summary>
    ''' Reports whether a stable already uses this Nombre, returning True when the count is 1 or
    ''' more.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim pEstablo As Establo
        Dim resultado As Boolean
        Dim sentencia As OleDbCommand
        Dim cantidad As Integer

        pEstablo = obj

        resultado = False

        sentencia = New OleDbCommand
        sentencia.Connection = ManagerBD.GetInstance.GetCONEXION
        ' Both parameters are added before the query text is chosen; @Nombre comes first to match
        ' the first placeholder in either query, and positional binding makes that order matter.
        sentencia.Parameters.Add("@Nombre", pEstablo.Nombre)
        sentencia.Parameters.Add("@idEstablo", pEstablo.oid)


        ' An oid of "Indefinido" marks an Establo not yet saved, so every row with the name
        ' counts; a saved one excludes its own row, so keeping its current name is not a clash.
        ' Example: stable 5 named Norte, checked with oid 5, finds no other Norte and returns
        ' False.
        If pEstablo.oid = "Indefinido" Then
            sentencia.CommandText = "SELECT COUNT(*) FROM Establos WHERE Nombre = @Nombre"
        Else
            sentencia.CommandText = "SELECT COUNT(*) FROM Establos WHERE Nombre = @Nombre and idEstablo <> @idEstablo "
        End If

        ' ExecuteScalar returns an Object; Option Strict Off lets the COUNT result convert to
        ' Integer implicitly.
        cantidad = sentencia.ExecuteScalar

        If cantidad >= 1 Then
            resultado = True
        End If

        Return resultado

    End Function

    '-----------------------------------------------------------
    'OPERACIONES PRIVADAS QUE IMPLEMENTAN EL FUNCIONAMIENTO DE LAS
    'CLASES "ROOT"
    'CADA CLASE PERSISTENTE DERIVADA DE LA CLASE "ROOT" DEBE IMPLEMENTAR
    'ESTAS OPERACIONES PARA EL FUNCIONAMIENTO
    'DE LA PERSISTENCIA DE OBJETOS

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean

        Dim sqlQ As OleDbCommand

        sqlQ = New OleDbCommand
        sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION

        sqlQ.CommandText = "DELETE FROM Establos WHERE idEstablo = @idEstablo "
        ' Uses obj.oid from the base type without a cast; True means at least one row was deleted.
        sqlQ.Parameters.Add("@idEstablo", obj.oid)

        If sqlQ.ExecuteNonQuery = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim pEstablo As Establo
        Dim sb As StringBuilder
        Dim sqlQ As OleDbCommand

        pEstablo = obj

        sqlQ = New OleDbCommand
        sb = New StringBuilder

        sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION

        sb.Append("INSERT INTO Establos ")
        sb.Append("          ( Nombre , Disposicion , MostrarHorizontal, CantidadDeHileras, Hilera1, Hilera2, Hilera3, Hilera4 ) ")
        sb.Append("VALUES    ( @Nombre, @Disposicion, @MostrarHorizontal, @CantidadDeHileras, @Hilera1, @Hilera2, @Hilera3, @Hilera4 ) ")

        sqlQ.CommandText = sb.ToString

        Try

            With pEstablo
                ' Added in the column order of the INSERT because OleDb matches parameters by
                ' position.
                sqlQ.Parameters.Add("@Nombre", .Nombre)
                sqlQ.Parameters.Add("@Disposicion", .Disposicion)
                sqlQ.Parameters.Add("@MostrarHorizontal", .TienePosicionHorizontal)
                sqlQ.Parameters.Add("@CantidadDeHileras", .CantidadHileras)
                sqlQ.Parameters.Add("@Hilera1", .BoxesHilera1)
                sqlQ.Parameters.Add("@Hilera2", .BoxesHilera2)
                sqlQ.Parameters.Add("@Hilera3", .BoxesHilera3)
                sqlQ.Parameters.Add("@Hilera4", .BoxesHilera4)
            End With

            ' The row count is not checked; the identity is read right after on the same
            ' connection, so @@identity gives the autonumber of this insert.
            sqlQ.ExecuteNonQuery()

            sqlQ.CommandText = "SELECT @@identity;"
            Dim result As Object = sqlQ.ExecuteScalar()
            ' The Integer identity is stored as a string, so 12 becomes "12", the value ExisteEnBD
            ' later uses to exclude this row.
            pEstablo.oid = CType(result, Integer).ToString()

        Catch ex As Exception

            Throw New Exception("Problemas al guardar el Establo: " & ex.Message, ex)

        End Try

    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim pEstablo As Establo
        Dim sb As StringBuilder
        Dim sqlQ As OleDbCommand

        pEstablo = obj

        sqlQ = New OleDbCommand
        sb = New StringBuilder

        sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION

        sb.Append("UPDATE [Establos] ")
        sb.Append("SET    [Nombre] = @Nombre, [Disposicion] = @Disposicion, ")
        sb.Append("       [MostrarHorizontal] = @MostrarHorizontal, ")
        sb.Append("       [CantidadDeHileras] = @CantidadDeHileras, ")
        sb.Append("       [Hilera1] = @Hilera1, [Hilera2] = @Hilera2, ")
        sb.Append("       [Hilera3] = @Hilera3, [Hilera4] = @Hilera4 ")
        sb.Append("WHERE [idEstablo] = @idEstablo ")

        sqlQ.CommandText = sb.ToString
        sqlQ.CommandType = CommandType.Text

        Try

            With pEstablo
                sqlQ.Parameters.Add("@Nombre", .Nombre)
                sqlQ.Parameters.Add("@Disposicion", .Disposicion)
                sqlQ.Parameters.Add("@MostrarHorizontal", .TienePosicionHorizontal)
                sqlQ.Parameters.Add("@CantidadDeHileras", .CantidadHileras)
                sqlQ.Parameters.Add("@Hilera1", .BoxesHilera1)
                sqlQ.Parameters.Add("@Hilera2", .BoxesHilera2)
                sqlQ.Parameters.Add("@Hilera3", .BoxesHilera3)
                sqlQ.Parameters.Add("@Hilera4", .BoxesHilera4)
                ' Added last to match the WHERE placeholder, which follows the eight SET
                ' placeholders.
                sqlQ.Parameters.Add("@idEstablo", .oid)
            End With

            ' If no row has this oid the table stays unchanged and no error is raised, since the
            ' count is not checked.
            sqlQ.ExecuteNonQuery()

        Catch ex As Exception

            Throw New Exception("Problemas al modificar Establo: " & ex.Message, ex)

        End Try

    End Sub

    '-----------------------------------------------------------
    'OPERACIONES PRIVADAS ESPECíFICAS DE ESTA CLASE

    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pEstablo As Establo)

        With pEstablo
            ' The numeric idEstablo converts implicitly into the string oid; column
            ' MostrarHorizontal fills TienePosicionHorizontal and CantidadDeHileras fills
            ' CantidadHileras.
            .oid = pRow("idEstablo")
            .Nombre = pRow("Nombre")
            .TienePosicionHorizontal = pRow("MostrarHorizontal")
            .CantidadHileras = pRow("CantidadDeHileras")
            .BoxesHilera1 = pRow("Hilera1")
            .BoxesHilera2 = pRow("Hilera2")
            .BoxesHilera3 = pRow("Hilera3")
            .BoxesHilera4 = pRow("Hilera4")
            .Disposicion = pRow("Disposicion")
        End With

    End Sub

    '-----------------------------------------------------------
    'OPERACIONES PÚBLICAS QUE ACCEDEN A DOMINIO
    'PARA OBTENER LOS DATOS PERSISTENTES DE LAS CLASES DE DOMINIO

    Public Function Leer(ByVal filtro As MGFiltro) As Collection
        Dim rta As New Collection
        Dim unEst As Establo
        Dim sqlQ As OleDbCommand
        Dim sqlDA As OleDbDataAdapter
        Dim rowTabla As DataRow
        Dim tabla As New DataTable

        sqlQ = New OleDbCommand
        sqlDA = New OleDbDataAdapter
        sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION

        If filtro Is Nothing Then
            sqlQ.CommandText = "SELECT * FROM Establos"
        Else
            sqlQ.CommandText = "SELECT * FROM Establos " & filtro.GetSentenciaWHERE
        End If

        sqlDA.SelectCommand = sqlQ
        sqlDA.Fill(tabla)

        For Each rowTabla In tabla.Rows
            unEst = New Establo
            Me.RowToObjeto(rowTabla, unEst)
            ' Keyed by oid, so a stable can be looked up in the returned Collection by its id
            ' string; a repeated key would make Add throw.
            rta.Add(unEst, unEst.oid)
        Next

        Return rta

    End Function

    Public Function LeerEstablosCombo(ByVal filtro As MGFiltro) As DataTable

        Dim sqlQ As New OleDbCommand
        Dim sqlDA As New OleDbDataAdapter
        Dim tabla As New DataTable

        sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION

        ' Without a filter the list is sorted by Nombre; with one, the filter builds the clause
        ' and is passed the column name Nombre.
        If filtro Is Nothing Then
            sqlQ.CommandText = "SELECT idEstablo, Nombre FROM Establos ORDER BY Nombre"
        Else
            sqlQ.CommandText = "SELECT idEstablo, Nombre FROM Establos " & filtro.GetSentenciaWHERE("Nombre")
        End If

        sqlDA.SelectCommand = sqlQ
        sqlDA.Fill(tabla)

        Return tabla
    End Function

    Public Function GetBoxesVacios() As DataTable
        Dim sqlQ As New OleDbCommand
        Dim sqlDA As New OleDbDataAdapter
        Dim tabla As New DataTable
        Dim sb As StringBuilder

        sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION

        sb = New StringBuilder
        ' A box counts as empty when its Caballerizas row has no oidCaballo; the join in the WHERE
        ' clause keeps only boxes that belong to a stable, sorted by stable name, then row, then
        ' box number.
        sb.Append("SELECT E.idEstablo, E.nombre, C.idCaballeriza, C.NumeroHilera, C.NumeroBox     ")
        sb.Append("FROM Establos E, Caballerizas C                                                ")
        sb.Append("WHERE E.idEstablo = C.idEstablo AND C.oidCaballo IS NULL                       ")
        sb.Append("ORDER BY E.nombre, C.NumeroHilera, C.NumeroBox ASC                             ")

        sqlQ.CommandText = sb.ToString

        sqlDA.SelectCommand = sqlQ
        sqlDA.Fill(tabla)

        Return tabla
    End Function

    Public Function GetInfoCaballoEstablo(ByVal oidCaballo As String) As DataTable
        Dim sqlQ As New OleDbCommand
        Dim sqlDA As New OleDbDataAdapter
        Dim tabla As New DataTable
        Dim sb As StringBuilder

        sqlQ.Connection = ManagerBD.GetInstance.GetCONEXION

        sb = New StringBuilder
        ' The aliases give the returned columns the fixed names NombreEstablo, NumeroBox and
        ' FechaEntrada; one row comes back for each Caballerizas row holding the horse, and none
        ' if it has no box.
        sb.Append("SELECT  e.nombre as NombreEstablo, c.numeroBox as NumeroBox, c.FechaEntradaCaballo as FechaEntrada")
        sb.Append(" FROM Establos e, Caballerizas c ")
        sb.Append(" WHERE e.idEstablo = c.idEstablo ")
        sb.Append(" AND c.oidCaballo = @oidCaballo")

        sqlQ.CommandText = sb.ToString
        sqlQ.Parameters.Add("@oidCaballo", oidCaballo)

        sqlDA.SelectCommand = sqlQ
        sqlDA.Fill(tabla)

        Return tabla

    End Function


End Class
