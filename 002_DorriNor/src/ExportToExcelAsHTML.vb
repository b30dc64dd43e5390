Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' Writes account tables as an HTML page into the file the user picked (.xls), which a spreadsheet
''' opens as a sheet: a title, the report's parameters, then one table per DataTable with the
''' column captions as headers.
''' </summary>
Public Class ExportToExcelAsHTML

    ''' <summary>
    ''' The type chooses the title and whether the horse's name, BU and RP lines are written.
    ''' </summary>
    Public Enum TipoExportacion
        CuentaCaballo
        CuentaEstablecimiento
        CuentaCaballosYEstablecimiento
        TotalesPorCaballo
    End Enum

    Private datos As DataSet
    Private archivo As String
    Private parametros As Hashtable
    Private tipo As TipoExportacion

    Public Sub New(ByVal pDatos As DataSet, ByVal pArchivo As String, ByVal pParametros As Hashtable, ByVal pTipo As TipoExportacion)
        datos = pDatos
        archivo = pArchivo
        parametros = pParametros
        tipo = pTipo
    End Sub

    Public Sub DoExcel()
        Dim html As New StringBuilder
        html.Append("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""></head><body>")

        ' The horse-account title is the default, so CuentaCaballo, and any value not tested
        ' below, keeps it.
        Dim titulo As String = "_intl_CTA_TituloCuentaDelCaballo_"
        If tipo = TipoExportacion.CuentaEstablecimiento Then titulo = "_intl_CTA_TituloCuentaDelEstablecimiento_"
        If tipo = TipoExportacion.CuentaCaballosYEstablecimiento Then titulo = "_intl_CTA_TituloDetalleMovimientos_"
        If tipo = TipoExportacion.TotalesPorCaballo Then titulo = "_intl_CTA_TituloEntradaYSalida_"
        html.Append("<h3>" & Texto(Traductor.GetTextFor(titulo)) & "</h3>")

        ' Only the horse account writes the name, BU and RP lines. A key missing from the
        ' Hashtable reads as Nothing, and Texto turns Nothing into an empty string.
        If tipo = TipoExportacion.CuentaCaballo Then
            html.Append(Texto(Traductor.GetTextFor("_intl_L_Nombre_")) & " " & Texto(parametros("NombreCaballo")) & "<br>")
            html.Append(Texto(Traductor.GetTextFor("_intl_L_BU_")) & " " & Texto(parametros("BUCaballo")) & "<br>")
            html.Append(Texto(Traductor.GetTextFor("_intl_L_RP_")) & " " & Texto(parametros("RPCaballo")) & "<br>")
        End If
        html.Append(Texto(Traductor.GetTextFor("_intl_CTA_Desde:_")) & " " & Texto(parametros("FechaDesde")) & " " & _
                    Texto(Traductor.GetTextFor("_intl_CTA_a_")) & " " & Texto(parametros("FechaHasta")) & "<br><br>")

        ' Each DataTable becomes one HTML table, in the set's order. The headers come from
        ' Caption, which defaults to the column name when no caption was set.
        For Each tabla As DataTable In datos.Tables
            html.Append("<table border=""1""><tr>")
            For Each columna As DataColumn In tabla.Columns
                html.Append("<th>" & Texto(columna.Caption) & "</th>")
            Next
            html.Append("</tr>")
            For Each fila As DataRow In tabla.Rows
                html.Append("<tr>")
                For Each valor As Object In fila.ItemArray
                    ' Dates are written in the user's date format. All other values use their own
                    ' ToString inside Texto.
                    If TypeOf valor Is DateTime Then valor = CDate(valor).ToString(userConfigSettings.FormatoFecha)
                    html.Append("<td>" & Texto(valor) & "</td>")
                Next
                html.Append("</tr>")
            Next
            html.Append("</table>")
        Next

        html.Append("</body></html>")
        ' WriteAllText replaces any existing file. The UTF-8 encoding matches the charset declared
        ' in the meta tag.
        File.WriteAllText(archivo, html.ToString, Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty cell. Every other value is HTML-encoded so markup
    ''' characters in the data stay text; for example, "A&amp;B" is written as "A&amp;amp;B".
    ''' </summary>
    Private Function Texto(ByVal pValor As Object) As String
        If pValor Is Nothing OrElse pValor Is DBNull.Value Then Return ""
        Return WebUtility.HtmlEncode(pValor.ToString)
    End Function

End Class
