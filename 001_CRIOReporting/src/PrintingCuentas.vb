' Prints two paginated account-entry listings through System.Drawing printing. One listing reads a
' collection of Asiento objects, and the other is a detail listing read from a DataTable. Each
' PrintPage call draws the report header and the filter title box only on page one, where it also
' loads the data. It then draws a column-header band and as many 25-unit rows as fit, and keeps
' the next row in a cursor that outlives the call so the following page resumes there. A running
' amount total is carried across pages, printed and cleared with the last row, and the page
' counter and cursor are reset then so the listing can be printed again. DoPrintEvent dispatches
' only to the summary listing.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Imports CrioDominio = GalriRel

Public Class PrintingCuentas
  Inherits CRIOReporting.PrintingBase

  ''' <summary>
  ''' These labels are translated once, when the instance is created, and are reused on every page.
  ''' </summary>
  Private intlTituloCuentas As String = PrintTranslator.GetTextFor("_intl_PR_EstadoDeCuenta_")
  Private intlTituloDetalleCuentas As String = PrintTranslator.GetTextFor("_intl_PR_DetalleCuentas_")
  Private intlFecha As String = PrintTranslator.GetTextFor("_intl_Column_Fecha_")
  Private intlRubro As String = PrintTranslator.GetTextFor("_intl_PR_Rubro_")
  Private intlMonto As String = PrintTranslator.GetTextFor("_intl_PR_Monto_")
  Private intlOBSERVACIONES As String = PrintTranslator.GetTextFor("_intl_PR_OBSERVACIONES_")
  Private intlNOMBRE As String = PrintTranslator.GetTextFor("_intl_PR_NOMBRE_")

  ''' <summary>
  ''' Detail rows for Cuentas_ListadoDetalleAsientos, loaded on its first page and read by index on
  ''' every later page.
  ''' </summary>
  Private ListaDetallesAsientoAImprimir As DataTable

  ''' <summary>
  ''' Zero-based position of the next detail row to print; it persists between PrintPage calls and
  ''' is set back to 0 after the last page.
  ''' </summary>
  Private currentRowAsiento As Integer = 0
  ''' <summary>
  ''' Sum of Monto over the rows printed so far in the current listing, carried across pages,
  ''' printed as TOTAL on the last page and then cleared; both listing methods add into it.
  ''' </summary>
  Private currentAmount As Double

  ''' <summary>
  ''' Set by the caller before printing; shown after the rubro label in the page-one title box,
  ''' empty by default.
  ''' </summary>
  Public labelRubro As String = ""

  ''' <summary>
  ''' Only the summary listing is driven from here, and only when a heading horse is set; otherwise
  ''' nothing is drawn for the page.
  ''' </summary>
  Public Overrides Sub DoPrintEvent(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
    If CaballoEncabezadoDeListado Is Nothing = False Then
      Me.Cuentas_ListadoAsientos(sender, ev)
    End If

  End Sub

  ''' <summary>
  ''' Draws one page and is called once per page until it sets HasMorePages to False. Layout and
  ''' fonts are rebuilt on every call, while genCollection, currentIterador, currentPageNumber and
  ''' currentAmount carry the state between calls, so they must not be reset in the middle of a
  ''' document.
  ''' </summary>
  Public Sub Cuentas_ListadoAsientos(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
    ev.Graphics.SmoothingMode = SmoothingMode.AntiAlias
    Dim alturaHeader As Integer = 100

    Dim alcanzoElLimiteDeRenglones As Boolean = False

    'coord en X
    Dim margenIzquierdo As Single
    Dim top As Single
    Dim margenDerecho As Single

    ' In preview the margin box is used as is; for real printing the origin is fixed at 20,20 and
    ' only the margin width is kept, so the right edge becomes 20 + Width - 10.
    If estoyEnElPreview Then
      ' Set the top margin.
      margenIzquierdo = ev.MarginBounds.Left + 10
      top = ev.MarginBounds.Top
      margenDerecho = ev.MarginBounds.Right
    Else
      margenIzquierdo = 20
      top = 20
      margenDerecho = margenIzquierdo + ev.MarginBounds.Width - 10
    End If

    Dim xFecha, xRubro, xDescripcion As Single
    Dim xRubro2 As Single

    ' Each name is the left edge of a column, but by the header band below xFecha..xRubro holds
    ' the row number, xRubro..xDescripcion the date, xDescripcion..xRubro2 the rubro,
    ' xRubro2..xMonto the description and xMonto..margenDerecho the amount. For example, a preview
    ' with MarginBounds Left 100 and Right 750 gives 120, 150, 220, 340 and 630.
    xFecha = margenIzquierdo + 10
    xRubro = xFecha + 30
    xDescripcion = xRubro + 70
    xRubro2 = xDescripcion + 120
    Dim xMonto As Single = margenDerecho - 120
    Dim coordYPie As Single = ev.MarginBounds.Bottom - 20

    Dim BoldFont As New Font(nombreFuente, 11, FontStyle.Bold)
    Dim CABOBoldFont As New Font(nombreFuente, 8, FontStyle.Bold)
    Dim regularFont As New Font(nombreFuente, 10, FontStyle.Regular)

    Dim altoRow As Integer = 25

    '**************************************
    'variables para controlar el paginado
    '**************************************

    'Start with the first Record Set and calculate how many rows can be shown per page
    Dim cantidadDeRenglonesMostrados As Integer = -1
    Dim cantidadDeRenglonesPermitidas As Integer
    Dim oAsiento As CrioDominio.Asiento
    Dim oRubro As CrioDominio.Rubro
    Dim genYpos As Integer

    ' Page one carries the report header, the filter title box and the data load; later pages
    ' start the table directly at y = 50.
    If currentPageNumber = 1 Then

      Me.Titulo1DelListado = Me.intlTituloCuentas.ToUpper
      Me.Titulo2DelListado = PrintDatosComprador.GetNombreCabaña
      Me.DrawHeaderListado(ev.MarginBounds.Width, alturaHeader, margenIzquierdo, margenDerecho, top, ev.Graphics)

      Dim posicionActual As Integer

      posicionActual = CInt(top + alturaHeader + 10)

      DrawRoundRect(ev.Graphics, Pens.Black, xFecha + 15, posicionActual, ev.MarginBounds.Width - 50, 30, 7.0)

      Dim strTitle As String
      strTitle = Me.intlRubro & ": " & Me.labelRubro & "   " & Me.intlFecha & ": " & FechaInicio.ToString(PrintFormatoFecha) & " - " & FechaFin.ToString(PrintFormatoFecha)

      ev.Graphics.DrawString(strTitle, CABOBoldFont, Brushes.Black, New RectangleF(xFecha + 15 + 10, posicionActual, ev.MarginBounds.Width - 70, 30), formatoDerecho)

      ' The right-aligned filter text is measured so that the centred subtitle can be fitted into
      ' the remaining width (box width minus 90 minus this width), which keeps the two from
      ' overlapping.
      Dim sizef As SizeF = ev.Graphics.MeasureString(strTitle, CABOBoldFont)
      Dim subTitulo As String
      Dim bestFSubT As Font

      ' When no heading horse is set, the general-summary text is used as the subtitle instead.
      If Not CaballoEncabezadoDeListado Is Nothing Then
        subTitulo = CaballoEncabezadoDeListado.Nombre.ToUpper
      Else
        subTitulo = PrintTranslator.GetTextFor("_intl_PR_ResumenGeneral_").ToUpper
      End If


      bestFSubT = GetBestFitFont(subTitulo, BoldFont, CInt(ev.MarginBounds.Width - 90 - sizef.Width), ev.Graphics)
      ev.Graphics.DrawString(subTitulo, bestFSubT, Brushes.Black, New RectangleF(xFecha + 15 + 10, posicionActual, ev.MarginBounds.Width - 90 - sizef.Width, 30), formatoCentrado)

      genYpos = posicionActual + 40

      ' The entries are fetched only once per listing, on page one, and every later page reads the
      ' same collection.
      genCollection = CrioDominio.Asiento.GetAsientos(FiltroUtilizado)

    Else
      genYpos = 50

    End If

    ' Counts the rows that fit below the header band, leaving 30 units at the bottom and
    ' subtracting one row. With a Height of 900, a later page gives (900 - 50 - 30) / 25 - 1 =
    ' 31.8, which CInt rounds to 32; page one with genYpos 250 gives 23.8, rounded to 24.
    cantidadDeRenglonesPermitidas = CInt(((ev.MarginBounds.Height - genYpos - 30) / altoRow) - 1)

    cantidadDeRenglonesMostrados = 0

    PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, xFecha, genYpos, ev.MarginBounds.Width - 10, altoRow, 15.0, Color.White, Color.LightSteelBlue, LinearGradientMode.Vertical, TipoDeRectangulo.Arriba)
    ev.Graphics.DrawString("#", BoldFont, Brushes.Black, New RectangleF(xFecha, genYpos, xRubro - xFecha, altoRow), formatoCentrado)
    ev.Graphics.DrawString(Me.intlFecha, BoldFont, Brushes.Black, New RectangleF(xRubro, genYpos, xDescripcion - xRubro, altoRow), formatoCentrado)
    ev.Graphics.DrawString(Me.intlRubro, BoldFont, Brushes.Black, New RectangleF(xDescripcion, genYpos, xRubro2 - xDescripcion, altoRow), formatoCentrado)
    ev.Graphics.DrawString(Me.intlOBSERVACIONES, BoldFont, Brushes.Black, New RectangleF(xRubro2, genYpos, xMonto - xRubro2, altoRow), formatoCentrado)
    ev.Graphics.DrawString(Me.intlMonto, BoldFont, Brushes.Black, New RectangleF(xMonto, genYpos, margenDerecho - xMonto, altoRow), formatoCentrado)

    genYpos = genYpos + altoRow

    ' currentIterador is a one-based index into genCollection. The end of the collection is
    ' checked before the row limit, so rows that end exactly at the page limit finish the listing
    ' on this page instead of requesting an empty one.
    While currentIterador <= genCollection.Count
      If cantidadDeRenglonesMostrados < cantidadDeRenglonesPermitidas Then
        oAsiento = CType(genCollection.Item(currentIterador), CrioDominio.Asiento)
        ' With interlining on, even-numbered entries get a grey background, so the first row stays
        ' white.
        If currentIterador Mod 2 = 0 And UsarInterlineadoEnListados = True Then
          ev.Graphics.FillRectangle(Brushes.Gainsboro, xFecha, genYpos, ev.MarginBounds.Width - 10, altoRow)
        End If
        ev.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(xFecha), genYpos, ev.MarginBounds.Width - 10, altoRow))

        ev.Graphics.DrawString(currentIterador, regularFont, Brushes.Black, New RectangleF(xFecha, genYpos, xRubro - xFecha, altoRow), formatoDerecho)

        Dim oGoodFontForFecha As Font = GetBestFitFont(oAsiento.Fecha.ToString(PrintFormatoFecha), regularFont, CInt(xDescripcion - xRubro - 2), ev.Graphics)
        ev.Graphics.DrawString(oAsiento.Fecha.ToString(PrintFormatoFecha), oGoodFontForFecha, Brushes.Black, New RectangleF(xRubro, genYpos, xDescripcion - xRubro, altoRow), formatoCentrado)

        ' The font is fitted against the entry's own rubro name, while the text drawn comes from
        ' re-reading the Rubro record by its oid, which means one read per row.
        Dim oGoodFontForRubro As Font = GetBestFitFont(oAsiento.RubroAsiento.Nombre, regularFont, CInt(xRubro2 - xDescripcion - 2), ev.Graphics)
        oRubro = New CrioDominio.Rubro(oAsiento.RubroAsiento.oidRubro)
        oRubro.LeerRegistro()
        ev.Graphics.DrawString(oRubro.Nombre, oGoodFontForRubro, Brushes.Black, New RectangleF(xDescripcion, genYpos, xRubro2 - xDescripcion, altoRow), formatoIzquierdo)

        Dim oGoodFontForDescripcion As Font = GetBestFitFont(oAsiento.Descripcion, regularFont, CInt(xMonto - xRubro2), ev.Graphics)
        ev.Graphics.DrawString(oAsiento.Descripcion, oGoodFontForDescripcion, Brushes.Black, New RectangleF(xRubro2, genYpos, xMonto - xRubro2, altoRow), formatoIzquierdo)

        Dim oGoodFontForMonto As Font = GetBestFitFont(oAsiento.Monto, regularFont, CInt(ev.MarginBounds.Right - xMonto - 2), ev.Graphics)

        ' Positive amounts are right-aligned and zero or negative ones left-aligned, so the sign
        ' can also be seen from the position.
        If oAsiento.Monto > 0 Then
          ev.Graphics.DrawString(CStr(oAsiento.Monto), oGoodFontForMonto, Brushes.Black, New RectangleF(xMonto, genYpos, margenDerecho - xMonto, altoRow), formatoDerecho)
        Else
          ev.Graphics.DrawString(CStr(oAsiento.Monto), oGoodFontForMonto, Brushes.Black, New RectangleF(xMonto, genYpos, margenDerecho - xMonto, altoRow), formatoIzquierdo)
        End If
        Me.currentAmount += oAsiento.Monto
        genYpos = genYpos + altoRow
        cantidadDeRenglonesMostrados += 1
        currentIterador += 1

      Else  'If shouldn't print more rows
        ' This flag is only reached while at least one entry remains, and it is what requests
        ' another page below.
        alcanzoElLimiteDeRenglones = True
        Exit While
      End If
    End While

    ' Vertical separators start at the top of the header band, which is top + alturaHeader + 50 on
    ' page one and 50 on later pages, and they end at the bottom of the last row drawn.
    If currentPageNumber = 1 Then
      ev.Graphics.DrawLine(Pens.Black, xRubro2, top + alturaHeader + 50, xRubro2, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xRubro, top + alturaHeader + 50, xRubro, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xMonto, top + alturaHeader + 50, xMonto, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xDescripcion, top + alturaHeader + 50, xDescripcion, genYpos)
    Else
      ev.Graphics.DrawLine(Pens.Black, xRubro2, 50, xRubro2, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xRubro, 50, xRubro, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xMonto, 50, xMonto, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xDescripcion, 50, xDescripcion, genYpos)
    End If

    DibujarPieDePaginas(ev.Graphics, CInt(coordYPie), CInt(margenIzquierdo), CInt(margenDerecho))

    ' The demo watermark goes only on real printouts of a trial version, never on the preview.
    If PrintDatosComprador.EsVersionDePrueba And Not estoyEnElPreview Then
      DibujarWatermarkDemo(ev.Graphics, ev)
    End If

    ' If entries remain, the page counter advances and another page is requested, keeping the
    ' cursor and the total. Otherwise the listing's pages are added to globalPageNumber, the page,
    ' cursor and preview flag are reset for the next run, and the total box is drawn just below
    ' the last row.
    If alcanzoElLimiteDeRenglones = True Then
      currentPageNumber += 1
      ev.HasMorePages = True

    Else
      globalPageNumber = globalPageNumber + currentPageNumber
      currentPageNumber = 1
      currentIterador = 1
      ev.HasMorePages = False
      estoyEnElPreview = False

      DrawRoundRect(ev.Graphics, Pens.Black, margenDerecho - 350, genYpos + 5, 350, 30, 7.0)
      ev.Graphics.DrawString("TOTAL: " & CStr(Me.currentAmount), BoldFont, Brushes.Black, New RectangleF(margenDerecho - 350, genYpos + 5, 330, 30), formatoDerecho)
      Me.currentAmount = 0
    End If
    ' Fonts are created for each page, so they are released at the end of every call.
    BoldFont.Dispose()
    CABOBoldFont.Dispose()
    regularFont.Dispose()
  End Sub

  ''' <summary>
  ''' Runs the same page loop as Cuentas_ListadoAsientos, but over DataTable rows with a zero-based
  ''' cursor and an extra name column. It is not dispatched by DoPrintEvent, and it shares
  ''' currentPageNumber, globalPageNumber, estoyEnElPreview and currentAmount with the summary
  ''' listing, so the two must not run interleaved.
  ''' </summary>
  Public Sub Cuentas_ListadoDetalleAsientos(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
    ev.Graphics.SmoothingMode = SmoothingMode.AntiAlias
    Dim alturaHeader As Integer = 100

    Dim alcanzoElLimiteDeRenglones As Boolean = False

    'coord en X
    Dim margenIzquierdo As Single
    Dim top As Single
    Dim margenDerecho As Single

    If estoyEnElPreview Then
      ' Set the top margin.
      margenIzquierdo = ev.MarginBounds.Left + 10
      top = ev.MarginBounds.Top
      margenDerecho = ev.MarginBounds.Right
    Else
      margenIzquierdo = 20
      top = 20
      margenDerecho = margenIzquierdo + ev.MarginBounds.Width - 10
    End If

    Dim xFecha, xRubro, xCaballo, xDescripcion As Single
    Dim xRubro2 As Single

    ' There are six columns: number, date, rubro, name, description and amount. xMonto sits 150
    ' units left of MarginBounds.Right in both preview and print, and the amount cells reach
    ' MarginBounds.Right rather than margenDerecho.
    xFecha = margenIzquierdo + 10
    xRubro = xFecha + 30
    xCaballo = xRubro + 70
    xDescripcion = xCaballo + 200
    xRubro2 = xDescripcion + 230
    Dim xMonto As Single = ev.MarginBounds.Right - 150
    Dim coordYPie As Single = ev.MarginBounds.Bottom - 30

    Dim BoldFont As New Font(nombreFuente, 11, FontStyle.Bold)
    Dim CABOBoldFont As New Font(nombreFuente, 8, FontStyle.Bold)
    Dim regularFont As New Font(nombreFuente, 10, FontStyle.Regular)

    Dim altoRow As Integer = 25

    '**************************************
    'variables para controlar el paginado
    '**************************************

    'Start with the first Record Set and calculate how many rows can be shown per page
    Dim cantidadDeRenglonesMostrados As Integer = -1
    Dim cantidadDeRenglonesPermitidas As Integer
    Dim fila As DataRow
    Dim genYpos As Integer

    If currentPageNumber = 1 Then

      Me.Titulo1DelListado = Me.intlTituloDetalleCuentas.ToUpper
      Me.Titulo2DelListado = PrintDatosComprador.GetNombreCabaña
      Me.DrawHeaderListado(ev.MarginBounds.Width, alturaHeader, margenIzquierdo, margenDerecho, top, ev.Graphics)

      Dim posicionActual As Integer

      posicionActual = CInt(top + alturaHeader + 10)

      DrawRoundRect(ev.Graphics, Pens.Black, xFecha + 15, posicionActual, ev.MarginBounds.Width - 50, 30, 7.0)

      Dim strTitle As String
      strTitle = Me.intlRubro & ": " & Me.labelRubro & "   " & Me.intlFecha & ": " & FechaInicio.ToString(PrintFormatoFecha) & " - " & FechaFin.ToString(PrintFormatoFecha)

      ev.Graphics.DrawString(strTitle, CABOBoldFont, Brushes.Black, New RectangleF(xFecha + 15 + 10, posicionActual, ev.MarginBounds.Width - 70, 30), formatoDerecho)

      Dim sizef As SizeF = ev.Graphics.MeasureString(strTitle, CABOBoldFont)

      Dim subtitulo As Font = GetBestFitFont(PrintTranslator.GetTextFor("_intl_PR_DetalleAsientos_"), BoldFont, CInt(ev.MarginBounds.Width - 90 - sizef.Width), ev.Graphics)
      ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_PR_DetalleAsientos_"), subtitulo, Brushes.Black, New RectangleF(xFecha + 15 + 10, posicionActual, ev.MarginBounds.Width - 90 - sizef.Width, 30), formatoCentrado)


      genYpos = posicionActual + 40

      ' The detail table is loaded once, on page one, and later pages index into it with
      ' currentRowAsiento.
      Me.ListaDetallesAsientoAImprimir = CrioDominio.Asiento.GetDetallesAsientos(Me.FiltroUtilizado)


    Else
      genYpos = 50

    End If

    ' The same rows-per-page formula as the summary listing, using the page's starting genYpos.
    cantidadDeRenglonesPermitidas = CInt(((ev.MarginBounds.Height - genYpos - 30) / altoRow) - 1)

    cantidadDeRenglonesMostrados = 0

    PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, xFecha, genYpos, ev.MarginBounds.Width - 20, altoRow, 15.0, Color.White, Color.LightSteelBlue, LinearGradientMode.Vertical, TipoDeRectangulo.Arriba)
    ev.Graphics.DrawString("#", BoldFont, Brushes.Black, New RectangleF(xFecha, genYpos, xRubro - xFecha, altoRow), formatoCentrado)
    ev.Graphics.DrawString(Me.intlFecha, BoldFont, Brushes.Black, New RectangleF(xRubro, genYpos, xCaballo - xRubro, altoRow), formatoCentrado)
    ' The rubro header sits over xCaballo..xDescripcion and the name header over
    ' xDescripcion..xRubro2, matching where the row values are drawn.
    ev.Graphics.DrawString(Me.intlRubro, BoldFont, Brushes.Black, New RectangleF(xCaballo, genYpos, xDescripcion - xCaballo, altoRow), formatoCentrado)
    ev.Graphics.DrawString(Me.intlNOMBRE, BoldFont, Brushes.Black, New RectangleF(xDescripcion, genYpos, xRubro2 - xDescripcion, altoRow), formatoCentrado)
    ev.Graphics.DrawString(Me.intlOBSERVACIONES, BoldFont, Brushes.Black, New RectangleF(xRubro2, genYpos, xMonto - xRubro2, altoRow), formatoCentrado)
    ev.Graphics.DrawString(Me.intlMonto, BoldFont, Brushes.Black, New RectangleF(xMonto, genYpos, margenDerecho - xMonto, altoRow), formatoCentrado)

    genYpos = genYpos + altoRow

    While currentRowAsiento < Me.ListaDetallesAsientoAImprimir.Rows.Count
      If cantidadDeRenglonesMostrados < cantidadDeRenglonesPermitidas Then
        fila = Me.ListaDetallesAsientoAImprimir.Rows(Me.currentRowAsiento)
        ' The cursor is zero-based here, so with interlining on, the first row is the shaded one.
        If currentRowAsiento Mod 2 = 0 And UsarInterlineadoEnListados = True Then
          ev.Graphics.FillRectangle(Brushes.Gainsboro, xFecha, genYpos, ev.MarginBounds.Width - 20, altoRow)
        End If
        ev.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(xFecha), genYpos, ev.MarginBounds.Width - 20, altoRow))

        ' The displayed row number is one-based, which is why it is the cursor plus one.
        ev.Graphics.DrawString(currentRowAsiento + 1, regularFont, Brushes.Black, New RectangleF(xFecha, genYpos, xRubro - xFecha, altoRow), formatoDerecho)

        Dim fechaa As Date = CDate(fila.Item("Fecha"))
        Dim oGoodFontForFecha As Font = GetBestFitFont(fechaa.ToString(PrintFormatoFecha), regularFont, CInt(xCaballo - xRubro - 2), ev.Graphics)
        ev.Graphics.DrawString(CDate(fila.Item("Fecha")).ToString(PrintFormatoFecha), oGoodFontForFecha, Brushes.Black, New RectangleF(xRubro, genYpos, xCaballo - xRubro, altoRow), formatoCentrado)

        Dim oGoodFontForRubro As Font = GetBestFitFont(CStr(fila.Item("NombreRubro")), regularFont, CInt(xDescripcion - xCaballo - 2), ev.Graphics)
        ev.Graphics.DrawString(CStr(fila.Item("NombreRubro")), oGoodFontForRubro, Brushes.Black, New RectangleF(xCaballo, genYpos, xDescripcion - xCaballo, altoRow), formatoIzquierdo)

        ' Rows without a horse carry DBNull in NombreCaballo; that cell is left empty instead of
        ' being converted.
        If Not fila.Item("NombreCaballo") Is System.DBNull.Value Then
          Dim oGoodFontForCaballo As Font = GetBestFitFont(CStr(fila.Item("NombreCaballo")), regularFont, CInt(xRubro2 - xDescripcion - 2), ev.Graphics)
          ev.Graphics.DrawString(CStr(fila.Item("NombreCaballo")), oGoodFontForCaballo, Brushes.Black, New RectangleF(xDescripcion, genYpos, xRubro2 - xDescripcion, altoRow), formatoIzquierdo)
        End If
        Dim oGoodFontForDescripcion As Font = GetBestFitFont(CStr(fila.Item("Descripcion")), regularFont, CInt(xMonto - xRubro2), ev.Graphics)
        ev.Graphics.DrawString(CStr(fila.Item("Descripcion")), oGoodFontForDescripcion, Brushes.Black, New RectangleF(xRubro2, genYpos, xMonto - xRubro2, altoRow), formatoIzquierdo)

        Dim oGoodFontForMonto As Font = GetBestFitFont(CStr(fila.Item("Monto")), regularFont, CInt(ev.MarginBounds.Right - xMonto - 2), ev.Graphics)

        ' Monto is compared and summed late-bound on the row's object value. Positive amounts are
        ' right-aligned and the others left-aligned.
        If fila.Item("Monto") > 0 Then
          ev.Graphics.DrawString(CStr(fila.Item("Monto")), oGoodFontForMonto, Brushes.Black, New RectangleF(xMonto, genYpos, ev.MarginBounds.Right - xMonto, altoRow), formatoDerecho)
        Else
          ev.Graphics.DrawString(CStr(fila.Item("Monto")), oGoodFontForMonto, Brushes.Black, New RectangleF(xMonto, genYpos, ev.MarginBounds.Right - xMonto, altoRow), formatoIzquierdo)

        End If
        Me.currentAmount += fila.Item("Monto")
        genYpos = genYpos + altoRow
        cantidadDeRenglonesMostrados += 1
        currentRowAsiento += 1

      Else  'If shouldn't print more rows
        alcanzoElLimiteDeRenglones = True
        Exit While
      End If
    End While

    If currentPageNumber = 1 Then
      ev.Graphics.DrawLine(Pens.Black, xRubro2, top + alturaHeader + 50, xRubro2, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xRubro, top + alturaHeader + 50, xRubro, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xMonto, top + alturaHeader + 50, xMonto, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xCaballo, top + alturaHeader + 50, xCaballo, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xDescripcion, top + alturaHeader + 50, xDescripcion, genYpos)
    Else
      ev.Graphics.DrawLine(Pens.Black, xRubro2, 50, xRubro2, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xRubro, 50, xRubro, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xMonto, 50, xMonto, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xCaballo, 50, xCaballo, genYpos)
      ev.Graphics.DrawLine(Pens.Black, xDescripcion, 50, xDescripcion, genYpos)
    End If

    DibujarPieDePaginas(ev.Graphics, CInt(coordYPie), CInt(margenIzquierdo), CInt(margenDerecho))

    If PrintDatosComprador.EsVersionDePrueba And Not estoyEnElPreview Then
      DibujarWatermarkDemo(ev.Graphics, ev)
    End If

    ' Mirrors the ending of the summary listing, except that the cursor goes back to 0 and the
    ' total box is placed against MarginBounds.Right.
    If alcanzoElLimiteDeRenglones = True Then
      currentPageNumber += 1
      ev.HasMorePages = True

    Else
      globalPageNumber = globalPageNumber + currentPageNumber
      currentPageNumber = 1
      currentRowAsiento = 0
      ev.HasMorePages = False
      estoyEnElPreview = False

      DrawRoundRect(ev.Graphics, Pens.Black, ev.MarginBounds.Right - 350, genYpos + 5, 350, 30, 7.0)
      ev.Graphics.DrawString("TOTAL: " & CStr(Me.currentAmount), BoldFont, Brushes.Black, New RectangleF(ev.MarginBounds.Right - 350, genYpos + 5, 330, 30), formatoDerecho)
      Me.currentAmount = 0
    End If
    BoldFont.Dispose()
    CABOBoldFont.Dispose()
    regularFont.Dispose()
  End Sub
End Class
