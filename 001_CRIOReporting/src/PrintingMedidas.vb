' Prints a horse's measurement history as a table, one row per record, splitting it across as many
' pages as the rows need. The base printing class calls DoPrintEvent once per page, and it
' delegates to Medidas_ListaMedidas. On the first page it draws the report header and loads the
' horse's records into genCollection. Each page redraws the column band and draws rows until the
' usable height runs out. currentIterador and currentPageNumber persist between calls so the next
' page resumes at the first row that did not fit; both are reset once the last row is printed.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports GalriRel

''' <summary>
''' Report of one horse's measurements, identified by CaballoEncabezadoDeListado.
''' </summary>
Public Class PrintingMedidas
    Inherits PrintingBase

    ''' <summary>
    ''' Localized captions are looked up once, when the instance is created, not on every page.
    ''' </summary>
    Dim intlTituloMedidas As String = PrintTranslator.GetTextFor("_intl_PR_EvolucionMedidas_")

    Dim intlFecha As String = PrintTranslator.GetTextFor("_intl_Column_Fecha_")
    Dim intlAlzada As String = PrintTranslator.GetTextFor("_intl_Columnas_Alzada_")
    Dim intlTorax As String = PrintTranslator.GetTextFor("_intl_Columnas_Torax_")
    Dim intlCaña As String = PrintTranslator.GetTextFor("_intl_Columnas_Caña_")
    Dim intlPeso As String = PrintTranslator.GetTextFor("_intl_Columnas_Peso_")
    Dim intlSepEntreManos As String = PrintTranslator.GetTextFor("_intl_Columnas_Sep.Manos_")

    ''' <summary>
    ''' Page callback; when CaballoEncabezadoDeListado is Nothing, nothing is drawn for this page.
    ''' </summary>
    Public Overrides Sub DoPrintEvent(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        If Not CaballoEncabezadoDeListado Is Nothing Then
            Medidas_ListaMedidas(sender, ev)
        End If
    End Sub

    ''' <summary>
    ''' Draws one page and sets ev.HasMorePages to tell the print loop whether another call is
    ''' needed.
    ''' </summary>
    Public Sub Medidas_ListaMedidas(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' Defaults to the last page; set to True at the end only when a row did not fit.
        ev.HasMorePages = False
        ev.Graphics.SmoothingMode = SmoothingMode.AntiAlias

        Dim rowHeight As Integer
        Dim colWidth As Integer
        Dim fuenteTitulos As Font
        Dim fuenteSubTitulos As Font
        Dim fuenteFilas As Font
        ' Flag que indica la necesidad de imprimir mas de una pagina
        Dim morePages As Boolean = False
        Dim xLeftMargen As Single = ev.MarginBounds.Left
        Dim yPosition As Integer
        Dim xRightMargen As Single = ev.MarginBounds.Right
        Dim yTopMargen As Single = ev.MarginBounds.Top
        Dim xLeftColFecha As Single
        Dim xLeftCol1 As Single
        Dim xLeftCol2 As Single
        Dim xLeftCol3 As Single
        Dim xLeftCol4 As Single
        Dim xLeftCol5 As Single
        ' Rows must end above this line, leaving 20 units of the bottom margin free for the
        ' footer.
        Dim yMax As Single = ev.MarginBounds.Bottom - 20
        Dim currentMedida As Medida
        Dim strFecha As String

        fuenteTitulos = New Font(nombreFuente, 16, FontStyle.Bold)
        fuenteSubTitulos = New Font(nombreFuente, 11, FontStyle.Bold)
        fuenteFilas = New Font(nombreFuente, 10, FontStyle.Regular)
        '------------------------------------------
        ' Calculos necesarios
        '------------------------------------------

        colWidth = CInt((ev.MarginBounds.Right - xLeftMargen) / 6 - 10)
        ' Six equal columns, each a sixth of the margin width less 10. Example: width 650 gives
        ' CInt(108.33 - 10) = 98, so columns start at left + 0, 98, 196, 294 and 392, and the last
        ' at 490. The last column stretches to the right margin, 160 wide here.
        xLeftColFecha = xLeftMargen
        xLeftCol1 = xLeftColFecha + colWidth

        xLeftCol2 = xLeftCol1 + colWidth
        xLeftCol3 = xLeftCol2 + colWidth
        xLeftCol4 = xLeftCol3 + colWidth
        xLeftCol5 = xLeftCol4 + colWidth

        ' The tall row height is used only to size the first page's title block; it is set back to
        ' 30 below.
        rowHeight = 120
        '------------------------------------------

        ' La primera vez se dibuja el header
        If currentPageNumber = 1 Then
            ' The titles are set before DrawHeaderListado so the header shows them.
            Titulo1DelListado = intlTituloMedidas.ToUpper
            Titulo2DelListado = PrintDatosComprador.GetNombreCabaña()
            Titulo3DelListado = CaballoEncabezadoDeListado.Nombre.ToUpper
            DrawHeaderListado(ev.MarginBounds.Width, rowHeight, CInt(xLeftMargen), CInt(xRightMargen), CInt(yTopMargen), ev.Graphics)

            ' The table starts 10 units below the 120-high title block.
            yPosition = CInt(yTopMargen + rowHeight + 10)

            ' The records are queried only on page 1. Later pages reuse the same genCollection, so
            ' the row index stays valid across pages.
            Dim f As New GalriRel.MGFiltro
            f.agregarCondicion("oidC", GalriRel.MGFiltro.Operador.igual, CaballoEncabezadoDeListado.oidCaballo)
            genCollection = GalriRel.Medida.GetMedidas(f)

        Else
            ' Continuation pages have no title block and start at a fixed 50, not at the top
            ' margin.
            yPosition = 50
        End If

        rowHeight = 30
        ' The column caption band is repeated on every page so continued rows keep their headings.
        DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, xLeftMargen, yPosition, ev.MarginBounds.Width, rowHeight, 15, Color.White, Color.LightSteelBlue, LinearGradientMode.Vertical, TipoDeRectangulo.Arriba)
        ev.Graphics.DrawString(intlFecha, fuenteSubTitulos, Brushes.Black, New RectangleF(xLeftColFecha + 2, yPosition, xLeftCol1 - xLeftColFecha - 5, rowHeight), formatoCentrado)
        ev.Graphics.DrawString(intlAlzada, fuenteSubTitulos, Brushes.Black, New RectangleF(xLeftCol1 + 2, yPosition, colWidth - 5, rowHeight), formatoDerecho)
        ev.Graphics.DrawString(intlTorax, fuenteSubTitulos, Brushes.Black, New RectangleF(xLeftCol2 + 2, yPosition, colWidth - 5, rowHeight), formatoDerecho)
        ev.Graphics.DrawString(intlCaña, fuenteSubTitulos, Brushes.Black, New RectangleF(xLeftCol3 + 2, yPosition, colWidth - 5, rowHeight), formatoDerecho)
        ev.Graphics.DrawString(intlPeso, fuenteSubTitulos, Brushes.Black, New RectangleF(xLeftCol4 + 2, yPosition, colWidth - 5, rowHeight), formatoDerecho)
        ' The last caption box runs to the right margin, matching the wider last column.
        ev.Graphics.DrawString(intlSepEntreManos, fuenteSubTitulos, Brushes.Black, New RectangleF(xLeftCol5 + 2, yPosition, xRightMargen - xLeftCol5 - 5, rowHeight), formatoDerecho)


        ' Data rows start directly under the caption band.
        yPosition += rowHeight

        ' Ciclo para cada medida (row por rowHeight)
        While currentIterador <= genCollection.Count

            ' The index runs from 1 through Count and is not reset between pages, so each page
            ' continues where the previous one stopped.
            currentMedida = CType(genCollection(currentIterador), Medida)
            rowHeight = 30
            ' datos a imprimir
            If yPosition + rowHeight < yMax Then
                ' Pintado de background de la fila
                If (currentIterador Mod 2 = 0 And UsarInterlineadoEnListados) Then
                    ' Rows with an even index get a shaded background when alternate shading is
                    ' enabled.
                    ev.Graphics.FillRectangle(Brushes.Gainsboro, xLeftMargen, yPosition, ev.MarginBounds.Width, rowHeight)
                End If
                ' Only the date part is printed, in the configured format.
                strFecha = currentMedida.Fecha.Date.ToString(PrintFormatoFecha)
                ev.Graphics.DrawString(strFecha, fuenteFilas, Brushes.Black, New RectangleF(xLeftColFecha, yPosition, xLeftCol1 - xLeftColFecha, rowHeight), formatoCentrado)

                ' impresión de las medidas
                If currentMedida.Altura = 0 Then
                    ' A zero value counts as not measured and prints as a dash. Its box is 10
                    ' units narrower, so the right-aligned dash sits left of where the digits end.
                    ev.Graphics.DrawString("-", fuenteFilas, Brushes.Black, New RectangleF(xLeftCol1, yPosition, colWidth - 20, rowHeight), formatoDerecho)
                Else
                    ' Values print with one decimal, e.g. 152.5.
                    ev.Graphics.DrawString(currentMedida.Altura.ToString("N1"), fuenteFilas, Brushes.Black, New RectangleF(xLeftCol1, yPosition, colWidth - 10, rowHeight), formatoDerecho)
                End If

                If currentMedida.Torax = 0 Then
                    ev.Graphics.DrawString("-", fuenteFilas, Brushes.Black, New RectangleF(xLeftCol2, yPosition, colWidth - 20, rowHeight), formatoDerecho)
                Else
                    ev.Graphics.DrawString(currentMedida.Torax.ToString("N1"), fuenteFilas, Brushes.Black, New RectangleF(xLeftCol2, yPosition, colWidth - 10, rowHeight), formatoDerecho)
                End If
                If currentMedida.Caña = 0 Then
                    ev.Graphics.DrawString("-", fuenteFilas, Brushes.Black, New RectangleF(xLeftCol3, yPosition, colWidth - 20, rowHeight), formatoDerecho)
                Else
                    ev.Graphics.DrawString(currentMedida.Caña.ToString("N1"), fuenteFilas, Brushes.Black, New RectangleF(xLeftCol3, yPosition, colWidth - 10, rowHeight), formatoDerecho)
                End If

                If currentMedida.Peso = 0 Then
                    ev.Graphics.DrawString("-", fuenteFilas, Brushes.Black, New RectangleF(xLeftCol4, yPosition, colWidth - 20, rowHeight), formatoDerecho)
                Else
                    ev.Graphics.DrawString(currentMedida.Peso.ToString("N1"), fuenteFilas, Brushes.Black, New RectangleF(xLeftCol4, yPosition, colWidth - 10, rowHeight), formatoDerecho)
                End If

                If currentMedida.SeparacionManos = 0 Then
                    ev.Graphics.DrawString("-", fuenteFilas, Brushes.Black, New RectangleF(xLeftCol5, yPosition, xRightMargen - xLeftCol5 - 40, rowHeight), formatoDerecho)
                Else
                    ev.Graphics.DrawString(currentMedida.SeparacionManos.ToString("N1"), fuenteFilas, Brushes.Black, New RectangleF(xLeftCol5, yPosition, xRightMargen - xLeftCol5 - 10, rowHeight), formatoDerecho)
                End If


                ' Moves down one row before the next record is checked against yMax.
                yPosition += rowHeight
                '----------------------------------------------
                ' Incremento el contador
                '----------------------------------------------
                currentIterador += 1

            Else
                '----------------------------------------------
                ' Si no hay mas espacio dibujando datos, salgo
                '----------------------------------------------
                morePages = True
                ' currentIterador is not advanced, so the row that did not fit is the first one on
                ' the next page.
                Exit While
            End If

        End While

        ' The fonts are disposed on every page because they are created again on each call; the
        ' footer and watermark below do not use them.
        fuenteTitulos.Dispose()
        fuenteSubTitulos.Dispose()
        fuenteFilas.Dispose()

        ' Dibujado de pie de la ultima pagina
        DibujarPieDePaginas(ev.Graphics, CInt(yMax), CInt(xLeftMargen), CInt(xRightMargen))

        ' The demo watermark is drawn on real printing only, not in the preview.
        If PrintDatosComprador.EsVersionDePrueba() And Not estoyEnElPreview Then DibujarWatermarkDemo(ev.Graphics, ev)

        ' Si terminó la pag, incremento el numero de pagina y llamo nuevamente 
        ' a la rutina de DoPrint para que me comience a imprimir la segunda pagina
        If morePages Then
            ' The page number advances before the print loop calls back for the next page.
            currentPageNumber += 1
            ev.HasMorePages = True
        Else
            ' Acumulo al número de página global para garantizar un buen numerado
            ' de páginas multigrupo
            globalPageNumber += currentPageNumber
            ' Si termino, seteo todas las variables para que la próxima vez 
            ' que comience a imprimir sea desde la primera pag
            currentPageNumber = 1
            ' Resetting the page number and row index lets the same instance print a new run from
            ' page 1 with a fresh query.
            currentIterador = 1
            ev.HasMorePages = False ' Luego se verificara si imprime otro grupo
            ' Clearing this flag means the next run is treated as real printing unless the caller
            ' sets it again.
            estoyEnElPreview = False ' Vuelvo a imprimir numero de pagina e impresion demo
        End If
    End Sub

End Class
