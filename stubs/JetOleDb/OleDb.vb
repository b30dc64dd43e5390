' Stands in for the Jet OLE DB provider behind System.Data.OleDb: the OleDb classes and members the
' program calls, run on SQLite through Mono.Data.Sqlite. A public module in the global namespace,
' so callers' names (OleDbCommand, OleDb.OleDbCommand) bind here before their Imports. The SQL is
' given as Jet reads it; Translate makes the few Jet forms the code writes into SQLite's.
Imports System.Collections.Generic
Imports System.Text
Imports Mono.Data.Sqlite

Public Module OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        ''' <summary>Only "data source" is read (backslashes as separators); password and locale are
        ''' ignored.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim builder As New SqliteConnectionStringBuilder()
            For Each part As String In connectionString.Split(";"c)
                Dim i As Integer = part.IndexOf("="c)
                If i > 0 AndAlso part.Substring(0, i).Trim().ToLowerInvariant() = "data source" Then
                    builder.DataSource = part.Substring(i + 1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            ' Jet opens an existing file only.
            builder.FailIfMissing = True
            Sqlite = New SqliteConnection(builder.ToString())
        End Sub

        Public Sub Open()
            Sqlite.Open()
            Using pragma As New SqliteCommand("PRAGMA foreign_keys = ON", Sqlite)
                pragma.ExecuteNonQuery()
            End Using
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Sub Close()
            Sqlite.Close()
        End Sub

        ''' <summary>Tables only: one row per user table whose name matches restrictions(2), ignoring
        ''' case as Jet does.</summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Dim result As New DataTable("Tables")
            Using cmd As New SqliteCommand("SELECT name AS TABLE_NAME, 'TABLE' AS TABLE_TYPE FROM sqlite_master " &
                                           "WHERE type = 'table' AND name = @name COLLATE NOCASE", Sqlite)
                cmd.Parameters.Add(New SqliteParameter("@name", restrictions(2)))
                Using adapter As New SqliteDataAdapter(cmd)
                    adapter.Fill(result)
                End Using
            End Using
            Return result
        End Function
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Friend Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    ''' <summary>Jet binds by position: the n-th placeholder takes the n-th parameter, whatever its
    ''' name; parameters beyond the placeholders are ignored.</summary>
    Public Class OleDbParameterCollection
        Private ReadOnly items As New List(Of OleDbParameter)

        Public Function Add(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(name, value)
            items.Add(p)
            Return p
        End Function

        ''' <summary>The type is not kept: a Boolean value is stored as Jet's -1/0 whatever the
        ''' declared type.</summary>
        Public Function Add(ByVal name As String, ByVal type As System.Data.OleDb.OleDbType) As OleDbParameter
            Return Add(name, CObj(Nothing))
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Return Add(name, value)
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return items(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As OleDbParameter
            Get
                Return items.Find(Function(p As OleDbParameter) p.ParameterName = name)
            End Get
        End Property

        Public Sub Clear()
            items.Clear()
        End Sub

        Friend ReadOnly Property Count() As Integer
            Get
                Return items.Count
            End Get
        End Property
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim cmd As SqliteCommand = ToSqlite()
            Return New OleDbDataReader(cmd, cmd.ExecuteReader(behavior))
        End Function

        Public Sub Dispose()
        End Sub

        ''' <summary>The statement in SQLite's words, with the parameters bound by position.</summary>
        Friend Function ToSqlite() As SqliteCommand
            Dim values As New List(Of Object)
            Dim sql As String = Translate(CommandText, values)
            Dim cmd As New SqliteCommand(sql, Connection.Sqlite)
            Dim n As Integer = 0
            For i As Integer = 0 To values.Count - 1
                Dim value As Object = values(i)
                If value Is Placeholder Then
                    If n >= Parameters.Count Then
                        Throw New InvalidOperationException("No value given for one or more required parameters.")
                    End If
                    value = Parameters(n).Value
                    n += 1
                End If
                If TypeOf value Is Boolean Then value = If(CBool(value), -1, 0)
                ' OLE DB passes dates as OLE Automation dates, where Date.MinValue is day 0.
                If TypeOf value Is DateTime AndAlso CDate(value) = DateTime.MinValue Then value = DateTime.FromOADate(0)
                If value Is Nothing Then value = DBNull.Value
                cmd.Parameters.Add(New SqliteParameter("@p" & i, value))
            Next
            Return cmd
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly cmd As SqliteCommand
        Private ReadOnly reader As SqliteDataReader

        Friend Sub New(ByVal cmd As SqliteCommand, ByVal reader As SqliteDataReader)
            Me.cmd = cmd
            Me.reader = reader
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return reader(name)
            End Get
        End Property

        Public Sub Close()
            reader.Close()
            cmd.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Function Fill(ByVal table As DataTable) As Integer
            Using cmd As SqliteCommand = SelectCommand.ToSqlite(), adapter As New SqliteDataAdapter(cmd)
                Fill = adapter.Fill(table)
                ComoJet(table)
            End Using
        End Function

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Using cmd As SqliteCommand = SelectCommand.ToSqlite(), adapter As New SqliteDataAdapter(cmd)
                Fill = adapter.Fill(dataSet)
                For Each table As DataTable In dataSet.Tables
                    ComoJet(table)
                Next
            End Using
        End Function

        ''' <summary>
        ''' Jet gives its whole numbers (LONG, COUNTER) as Int32, where SQLite's INTEGER reads as Int64:
        ''' the Int64 columns a fill made become Int32, so a value compared or bound to an Integer
        ''' matches as it did under Jet.
        ''' </summary>
        Private Shared Sub ComoJet(ByVal table As DataTable)
            For Each columna As DataColumn In New ArrayList(table.Columns)
                If columna.DataType IsNot GetType(Long) Then Continue For
                Dim jet As New DataColumn(columna.ColumnName & "_jet", GetType(Integer))
                table.Columns.Add(jet)
                For Each fila As DataRow In table.Rows
                    fila(jet) = fila(columna)
                Next
                Dim orden As Integer = columna.Ordinal
                table.Columns.Remove(columna)
                jet.ColumnName = columna.ColumnName
                jet.SetOrdinal(orden)
            Next
            table.AcceptChanges()
        End Sub

        Public Sub Dispose()
        End Sub
    End Class

    ' Marks, in Translate's value list, a slot filled from the command's parameters.
    Private ReadOnly Placeholder As New Object()

    ''' <summary>
    ''' Rewrites Jet SQL for SQLite. Outside quoted text and [names]: each @name or ? placeholder
    ''' becomes @pN and adds Placeholder to values; a #date# literal becomes @pN bound to midnight of
    ''' that day (M/D/YYYY, or D/M/YYYY when the first number is over 12), so it takes the provider's
    ''' date form; true/false become -1/0; @@identity becomes last_insert_rowid(); DELETE * FROM
    ''' loses its star.
    ''' </summary>
    Friend Function Translate(ByVal sql As String, ByVal values As List(Of Object)) As String
        Dim out As New StringBuilder()
        Dim i As Integer = 0
        While i < sql.Length
            Dim c As Char = sql(i)
            Dim j As Integer = i + 1
            If c = "'"c OrElse c = """"c OrElse c = "["c Then
                Dim close As Char = If(c = "["c, "]"c, c)
                j = sql.IndexOf(close, i + 1) + 1
                If j = 0 Then j = sql.Length
                out.Append(sql, i, j - i)
            ElseIf c = "@"c AndAlso String.Compare(sql, i, "@@identity", 0, 10, StringComparison.OrdinalIgnoreCase) = 0 Then
                j = i + 10
                out.Append("last_insert_rowid()")
            ElseIf c = "@"c OrElse c = "?"c Then
                If c = "@"c Then
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                End If
                out.Append("@p" & values.Count)
                values.Add(Placeholder)
            ElseIf c = "#"c Then
                j = sql.IndexOf("#"c, i + 1) + 1
                Dim parts() As String = sql.Substring(i + 1, j - i - 2).Split("/"c)
                Dim first As Integer = CInt(parts(0)), second As Integer = CInt(parts(1))
                If first > 12 Then
                    values.Add(New DateTime(CInt(parts(2)), second, first))
                Else
                    values.Add(New DateTime(CInt(parts(2)), first, second))
                End If
                out.Append("@p" & (values.Count - 1))
            ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                    j += 1
                End While
                Dim word As String = sql.Substring(i, j - i)
                If String.Equals(word, "true", StringComparison.OrdinalIgnoreCase) Then
                    out.Append("-1")
                ElseIf String.Equals(word, "false", StringComparison.OrdinalIgnoreCase) Then
                    out.Append("0")
                ElseIf String.Equals(word, "DELETE", StringComparison.OrdinalIgnoreCase) AndAlso
                       System.Text.RegularExpressions.Regex.IsMatch(sql.Substring(j), "^\s*\*\s*FROM\b", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
                    out.Append(word)
                    j = sql.IndexOf("*"c, j) + 1
                Else
                    out.Append(word)
                End If
            Else
                out.Append(c)
            End If
            i = j
        End While
        Return out.ToString()
    End Function

End Module
