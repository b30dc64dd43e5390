' Keeps a single shared ManagerBD that owns the program's Jet database connections and reads and
' writes a few housekeeping tables. GetCONEXION opens the main connection on first use and reopens
' it if closed, and the brokers and the methods here run their commands on that one connection.
' Other methods hand out sequential ids from the oid table and read or upsert the version and
' configuration rows. The readers fall back to zero or empty values when reading fails.
Imports System.Data.OleDb

Public Class ManagerBD

#Region "Constructor y Singleton"

    ' Declaracion de campos - EN ESTE CASO NO USO PROPIEDAD
    Private conexion As OleDbConnection
    Private conexionPlugin As OleDbConnection
    Private sigOID As Integer
    Private oidEnLaBD As Integer

    ''' <summary>
    ''' Created lazily by GetInstance; the Protected constructor keeps code outside this class and
    ''' its subclasses from calling New directly.
    ''' </summary>
    Private Shared instancia As ManagerBD = Nothing

    ' Constructor
    Protected Sub New()
        ' No hace nada...
    End Sub

    Public Shared Function GetInstance() As ManagerBD
        If instancia Is Nothing Then
            instancia = New ManagerBD()
        End If
        Return instancia
    End Function

#End Region

    Public Function GetCONEXION() As OleDbConnection
        Dim strRunDir As String

        If Me.conexion Is Nothing Then

            ' The database file lives in a subfolder of the machine-wide common application data
            ' folder, not next to the executable.
            strRunDir = IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData), "BRAVETRO Equine Software\")

            conexion = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & strRunDir & "dorriNorBD.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Locale Identifier = 1033")

            conexion.Open()
        Else
            If conexion.State = ConnectionState.Closed Then
                conexion.Open()
            End If
        End If

        Return Me.conexion
    End Function

    ''' <summary>
    ''' Same lazy open-and-reopen pattern as GetCONEXION, for a second database file in the same
    ''' folder.
    ''' </summary>
    Public Function GetPluginDBConnection() As OleDbConnection
        Dim strRunDir As String

        If Me.conexionPlugin Is Nothing Then

            strRunDir = IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData), "BRAVETRO Equine Software\")

            conexionPlugin = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & strRunDir & "BRAVETROPluginBD.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

            conexionPlugin.Open()

        Else
            If conexionPlugin.State = ConnectionState.Closed Then
                conexionPlugin.Open()
            End If
        End If

        Return Me.conexionPlugin
    End Function

    ''' <summary>
    ''' Returns the current counter and stores the next one: with id 41 in the oid table, the call
    ''' returns 41 and leaves 42 behind. With no row, ExecuteScalar gives Nothing, which becomes 0
    ''' in the Integer.
    ''' </summary>
    Public Function GetOID() As Integer

        Dim res As Integer

        Try
            Dim selectComm As New OleDbCommand()
            selectComm.Connection = GetInstance().GetCONEXION()

            selectComm.CommandText = "SELECT id FROM oid"

            res = selectComm.ExecuteScalar()
            Dim newOID As Integer = res + 1
            selectComm.CommandText = "UPDATE oid SET id = " & newOID.ToString

            selectComm.ExecuteNonQuery()

            Return res

        Catch ex As Exception
            Throw New Exception("Problemas al guardar OID: " + ex.Message, ex)
        End Try


    End Function

    Public Function GetVersion() As ArrayList

        Dim lRes As New ArrayList

        Try
            Dim selectComm As New OleDbCommand()
            selectComm.Connection = GetInstance().GetCONEXION()

            selectComm.CommandText = "SELECT NroVersion, NroSubVersion FROM Version"

            Dim sdr As OleDbDataReader
            ' SingleRow limits the reader to the first row. The result holds NroVersion then
            ' NroSubVersion; it stays empty when the table has no row, and any exception yields 0
            ' and 0.
            sdr = selectComm.ExecuteReader(CommandBehavior.SingleRow)

            If sdr.Read Then
                lRes.Add(sdr.Item("NroVersion"))
                lRes.Add(sdr.Item("NroSubVersion"))
            Else
            End If

            sdr.Close()

        Catch ex As Exception
            lRes.Clear()
            lRes.Add(0)
            lRes.Add(0)
        End Try

        Return lRes
    End Function

    ''' <summary>
    ''' Runs the UPDATE first and the INSERT only when no row was changed, so a version row is
    ''' created only when none exists. The parameters are added once and serve both statements
    ''' because each lists them in the same order.
    ''' </summary>
    Public Function SetDBVersion(ByVal nroVersion As Integer, ByVal nroSubVersion As Integer) As Boolean
        Dim cms As New OleDbCommand

        cms.Connection = ManagerBD.GetInstance.GetCONEXION
        cms.Parameters.Add("@NroVersion", nroVersion)
        cms.Parameters.Add("@NroSubVersion", nroSubVersion)

        cms.CommandText = "UPDATE Version SET NroVersion = @NroVersion, NroSubVersion = @NroSubVersion"

        If cms.ExecuteNonQuery() = 0 Then
            cms.CommandText = "INSERT INTO Version ( NroVersion, NroSubVersion ) " & _
                               " VALUES ( @NroVersion , @NroSubVersion )"

            cms.ExecuteNonQuery()
        End If

    End Function

    ''' <summary>
    ''' Reads config from the first Configuration row; no row and any error both return an empty
    ''' string.
    ''' </summary>
    Public Function GetConfig() As String
        Try
            Dim selectComm As New OleDbCommand()
            selectComm.Connection = GetInstance().GetCONEXION()

            selectComm.CommandText = "SELECT config FROM Configuration"

            Dim sdr As OleDbDataReader
            sdr = selectComm.ExecuteReader(CommandBehavior.SingleRow)

            Dim Config As String
            If sdr.Read Then
                Config = sdr.Item("config")
            Else
                Config = String.Empty
            End If

            sdr.Close()
            Return Config
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as GetConfig, for the idUsuario column.
    ''' </summary>
    Public Function GetIdUsuarioWebEd() As String
        Try
            Dim selectComm As New OleDbCommand()
            selectComm.Connection = GetInstance().GetCONEXION()

            selectComm.CommandText = "SELECT idUsuario FROM Configuration"

            Dim sdr As OleDbDataReader
            sdr = selectComm.ExecuteReader(CommandBehavior.SingleRow)

            Dim idUsuarioWebEd As String
            If sdr.Read Then
                idUsuarioWebEd = sdr.Item("idUsuario")
            Else
                idUsuarioWebEd = String.Empty
            End If

            sdr.Close()
            Return idUsuarioWebEd
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Upsert like SetDBVersion: the INSERT runs only when the UPDATE touched no row.
    ''' </summary>
    Public Function SetConfig(ByVal strConfig As String) As Boolean

        Dim cms As New OleDbCommand

        cms.Connection = ManagerBD.GetInstance.GetCONEXION
        cms.Parameters.Add("@StrConfig", strConfig)

        cms.CommandText = "UPDATE Configuration SET config = @StrConfig"

        If cms.ExecuteNonQuery() = 0 Then
            cms.CommandText = "INSERT INTO Configuration ( config ) " & _
                               " VALUES ( @StrConfig )"

            cms.ExecuteNonQuery()
        End If

    End Function

    Public Function SetConfigUser(ByVal strIdUser As String, ByVal strNomUser As String) As Boolean

        Dim cms As New OleDbCommand

        cms.Connection = ManagerBD.GetInstance.GetCONEXION
        cms.Parameters.Add("@strIdUser", strIdUser)
        cms.Parameters.Add("@strNomUser", strNomUser)

        cms.CommandText = "UPDATE Configuration SET idUsuario = @strIdUser , NomUsuario = @strNomUser"

        ' There is no insert fallback here, so the user id and name are stored only if a
        ' Configuration row already exists, for example one created by SetConfig.
        cms.ExecuteNonQuery()

    End Function

End Class
