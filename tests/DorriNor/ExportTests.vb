Imports System.IO
Imports System.Text.RegularExpressions
Imports DorriNor

''' <summary>
''' The account export: ExportToExcelAsHTML writes the DataSet as an HTML table into the .xls file
''' the user picked.
''' </summary>
Public Class ExportTests

	<Fact>
	Public Sub DoExcel_WritesEveryRowOfTheDataSet()
		Dim carpeta As String = Path.Combine(Path.GetTempPath(), "export_" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(carpeta)
		' userConfigSettings is shared by every test; it is created only when still empty, so a
		' value left by another test is kept.
		If MetodosShared.userConfigSettings Is Nothing Then MetodosShared.userConfigSettings = New dorriNorSettings()
		PrepararTraductor()

		Dim cuenta As New DataTable
		' Each caption differs from its column name; the header row checked below must show the
		' captions.
		cuenta.Columns.Add("Fecha", GetType(Date)).Caption = "Dia"
		cuenta.Columns.Add("Descripcion").Caption = "Detalle"
		cuenta.Columns.Add("Monto", GetType(Double)).Caption = "Importe"
		' "<anual>" must come out escaped as &lt;anual&gt;, and -150 must be written with its
		' sign.
		cuenta.Rows.Add(New Date(2009, 3, 5), "Vacuna <anual>", -150)
		cuenta.Rows.Add(New Date(2009, 4, 1), "Premio", 300)
		Dim datos As New DataSet
		datos.Tables.Add(cuenta)
		Dim parametros As New Hashtable
		parametros.Add("NombreCaballo", "Tordillo")
		parametros.Add("RPCaballo", "RP1")
		parametros.Add("BUCaballo", "BU1")
		parametros.Add("FechaDesde", "01/03/2009")
		parametros.Add("FechaHasta", "30/04/2009")
		Dim archivo As String = Path.Combine(carpeta, "cuenta.xls")

		Dim exportacion As New ExportToExcelAsHTML(datos, archivo, parametros, ExportToExcelAsHTML.TipoExportacion.CuentaCaballo)
		exportacion.DoExcel()

		Dim html As String = File.ReadAllText(archivo)
		Assert.Contains("Tordillo", html)
		Assert.Contains("<th>Dia</th><th>Detalle</th><th>Importe</th>", html)
		' Dates are written day first: 5 March 2009 becomes 05/03/2009.
		Assert.Contains("<td>05/03/2009</td><td>Vacuna &lt;anual&gt;</td><td>-150</td>", html)
		Assert.Contains("<td>01/04/2009</td><td>Premio</td><td>300</td>", html)
		' Three rows in all: the header plus the two data rows, with none added.
		Assert.Equal(3, Regex.Matches(html, "<tr>").Count)
	End Sub

End Class
