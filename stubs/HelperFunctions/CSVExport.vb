' Stand-in for HelperFunctions.CSVExport (part of the HelperFunctions library), written from its
' one caller: writes chosen columns of a DataTable to a CSV file.
Imports System.Data

Namespace HelperFunctions

    Public Class CSVExport

        Public Enum ExportFormat
            ''' <summary>Every listed column that the table has; indexes past its end are skipped.</summary>
            AllAvailableColumns
        End Enum

        Public Sub ExportDetails(ByVal table As DataTable, ByVal columns() As Integer, ByVal format As ExportFormat, ByVal fileName As String)
            Dim cols As New List(Of DataColumn)
            For Each i As Integer In columns
                If i >= 0 AndAlso i < table.Columns.Count Then cols.Add(table.Columns(i))
            Next
            Using w As New StreamWriter(fileName, False, Encoding.UTF8)
                Dim cells As New List(Of String)
                For Each c As DataColumn In cols
                    cells.Add(Field(c.ColumnName))
                Next
                w.WriteLine(String.Join(",", cells.ToArray()))
                For Each row As DataRow In table.Rows
                    cells.Clear()
                    For Each c As DataColumn In cols
                        cells.Add(Field(Convert.ToString(row(c))))
                    Next
                    w.WriteLine(String.Join(",", cells.ToArray()))
                Next
            End Using
        End Sub

        ' Quotes a value holding a comma, quote or line break, doubling its quotes.
        Private Shared Function Field(ByVal value As String) As String
            If value.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return value
            Return """" & value.Replace("""", """""") & """"
        End Function
    End Class

End Namespace
