' Prints a paginated table of one horse's shoeing records, with columns for date, front, hind,
' hoof-balance correction, next date, farrier and remarks. DoPrintEvent runs once per printed page
' and hands off to Herrajes_ListaHerrajes. On page 1 that method draws the report header and loads
' the horse's records into genCollection. Every later page reads the same collection, resuming
' from currentIterador. The page counters and the iterator live on the instance across page events
' and are reset only after the last row has been printed.
Imports GalriRel
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D

Public Class PrintingHerrajes
    Inherits PrintingBase

    ''' <summary>
    ''' Labels are translated once, when the instance is created, so every page of every run reuses
    ''' the same text.
    ''' </summary>
    Private intlTituloHerrajes As String = PrintTranslator.GetTextFor("_intl_PR_Herrajes_") 'Listado de Herrajes
    Private intlFecha As String = PrintTranslator.GetTextFor("_intl_Column_Fecha_") 'Fecha
    Private intlAnt As String = PrintTranslator.GetTextFor("_intl_Column_HAnt._") 'H. Ant.
    Private intlPost As String = PrintTranslator.GetTextFor("_intl_Column_HPost._") 'H. Post.
    Private intlAplomo As String = PrintTranslator.GetTextFor("_intl_Column_Aplomos_") 'Aplomos
    Private intlProxFecha As String = PrintTranslator.GetTextFor("_intl_Column_HProxima_") 'Proxima Herraje
    Private intlHerrador As String = PrintTranslator.GetTextFor("_intl_Column_Herrero_") 'Herrero
    Private intlObs As String = PrintTranslator.GetTextFor("_intl_Column_Observaciones_") 'Observaciones
    Private intlSI As String = PrintTranslator.GetTextFor("_intl_Si_") 'SI
    Private intlNO As String = PrintTranslator.GetTextFor("_intl_No_") 'No

    'FUNCION GENERAL PRINT
    'PRE:  Nada
    'POST: Llama a la funcion por pagina que dibuja el Listado
    Public Overrides Sub DoPrintEvent(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' Without a horse set for the header there is nothing to filter by, so the page is left
        ' blank and HasMorePages keeps its value from the event.
        If CaballoEncabezadoDeListado IsNot Nothing Then
            Herrajes_ListaHerrajes(sender, ev)
        End If
    End Sub

    'FUNCION PARA DIBUJAR LISTADO PAGINA X PAGINA
    'POST: La funcion dibujara la pagina del listado
    Public Sub Herrajes_ListaHerrajes(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' Starts as False so that any exit path ends the job unless the loop below finds rows that
        ' did not fit.
        ev.HasMorePages = False
        ev.Graphics.SmoothingMode = SmoothingMode.AntiAlias

        Dim altura, alturaEncabezado, alturaFila, startY As Integer
        Dim fuenteLista, fuenteSubtitulo, fuenteHorse, fuenteTexto As Font
        Dim currentHerrajeReal As Herraje
        Dim hayMasPaginas As Boolean = False

        Dim startX As Single = ev.MarginBounds.Left
        Dim endX As Single = ev.MarginBounds.Right
        Dim startY2 As Single = ev.MarginBounds.Top
        ' Rows must end 20 units above the bottom margin, which leaves room for the footer drawn
        ' by DibujarPieDePaginas at this same Y.
        Dim filaTope As Single = ev.MarginBounds.Bottom - 20
        Dim mediciones As Single() = {0, 0, 0, 0, 0, 0, 0}

        'creamos los fonts que vamos a usar
        fuenteHorse = New Font(nombreFuente, 16, FontStyle.Bold)
        fuenteSubtitulo = New Font(nombreFuente, 11, FontStyle.Bold)
        fuenteLista = New Font(nombreFuente, 10, FontStyle.Bold)
        fuenteTexto = New Font(nombreFuente, 10, FontStyle.Regular)

        'calculando margenes
        mediciones(0) = startX
        ' Left edges of the seven columns; the remarks column takes whatever is left up to endX.
        ' For example, with startX = 100 the edges are 100, 180, 230, 280, 350, 430 and 555.
        mediciones(1) = mediciones(0) + 80
        mediciones(2) = mediciones(1) + 50
        mediciones(3) = mediciones(2) + 50
        mediciones(4) = mediciones(3) + 70
        mediciones(5) = mediciones(4) + 80
        mediciones(6) = mediciones(5) + 125



        ' The report header block is 120 high, and the column header starts 10 below it.
        altura = 120 'esta debe ser un multiplo de CONSTALTURA_CABEZAL
        ' Only page 1 draws the titled header and queries the data. Later pages reuse
        ' genCollection as loaded here, so a new print run must start with currentPageNumber = 1.
        If Me.currentPageNumber = 1 Then
            Titulo1DelListado = intlTituloHerrajes.ToUpper
            Titulo2DelListado = PrintDatosComprador.GetNombreCabaña
            Titulo3DelListado = CaballoEncabezadoDeListado.Nombre.ToUpper
            DrawHeaderListado(ev.MarginBounds.Width, altura, startX, endX, startY2, ev.Graphics)

            startY = startY2 + altura + 10

            'acá cargamos la colección de datos.
            Dim filtro As New MGFiltro
            ' Keeps only the records whose oidC equals the header horse's oidCaballo.
            filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, CaballoEncabezadoDeListado.oidCaballo)
            Me.genCollection = Herraje.GetHerrajes(filtro)
        Else
            ' Later pages have no report header, so the column header starts at the fixed Y of 50,
            ' which the vertical lines below also use.
            startY = 50
        End If

        ' The column header band is redrawn on every page, above the rows.
        alturaEncabezado = 30 'esta debe ser un multiplo de CONSTALTURA_CABEZAL
        'Dibujando Encabezado
        DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, startX, startY, ev.MarginBounds.Width, alturaEncabezado, 15, Color.White, Color.LightSteelBlue, LinearGradientMode.Vertical, TipoDeRectangulo.Arriba)

        ' Dibujo de los Encabezados de las Columnas
        ev.Graphics.DrawString(Me.intlFecha, fuenteSubtitulo, Brushes.Black, New RectangleF(mediciones(0) + 2, startY, mediciones(1) - mediciones(0) - 5, alturaEncabezado), formatoCentrado)
        ' Header cells start 2 in from the column's left edge and are 5 narrower than the column,
        ' which keeps the text off the separator lines.
        ev.Graphics.DrawString(Me.intlAnt, fuenteSubtitulo, Brushes.Black, New RectangleF(mediciones(1) + 2, startY, mediciones(2) - mediciones(1) - 5, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(Me.intlPost, fuenteSubtitulo, Brushes.Black, New RectangleF(mediciones(2) + 2, startY, mediciones(3) - mediciones(2) - 5, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(Me.intlAplomo, fuenteSubtitulo, Brushes.Black, New RectangleF(mediciones(3) + 2, startY, mediciones(4) - mediciones(3) - 5, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(Me.intlProxFecha, fuenteSubtitulo, Brushes.Black, New RectangleF(mediciones(4) + 2, startY, mediciones(5) - mediciones(4) - 5, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(Me.intlHerrador, fuenteSubtitulo, Brushes.Black, New RectangleF(mediciones(5) + 2, startY, mediciones(6) - mediciones(5) - 5, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(Me.intlObs, fuenteSubtitulo, Brushes.Black, New RectangleF(mediciones(6) + 2, startY, endX - mediciones(6) - 5, alturaEncabezado), formatoCentrado)
        ' From here startY is the top of the next data row.
        startY = startY + alturaEncabezado

        'Dibujo de los renglones
        While Me.currentIterador <= genCollection.Count
            ' The collection is read 1-based, from 1 to Count, starting where the previous page
            ' stopped.
            currentHerrajeReal = DirectCast(genCollection.Item(currentIterador), Herraje)

            alturaFila = 35

            ' A row is drawn only if its bottom stays strictly above filaTope. For example, with
            ' margins 100 to 1000 on page 1, rows start at 260, the limit is 980, and 20 rows of
            ' 35 fit (the last spans 925 to 960).
            If startY + alturaFila < filaTope Then 'hay lugar suficiente para imprimir
                'rayamos la fila (si corresponde) y el cuadrado siempre
                If (currentIterador Mod 2 = 0) And UsarInterlineadoEnListados Then
                    ' Shading is applied only to even-indexed rows, and only when
                    ' UsarInterlineadoEnListados is on; the border rectangle is drawn for every
                    ' row.
                    ev.Graphics.FillRectangle(Brushes.Gainsboro, startX, startY, ev.MarginBounds.Width, alturaFila)
                End If
                ev.Graphics.DrawRectangle(Pens.Black, New Rectangle(startX, startY, ev.MarginBounds.Width, alturaFila))

                'Dibujando Fecha con tamaño apropiado
                Dim text As String = currentHerrajeReal.Fecha.Date.ToString(PrintFormatoFecha)
                ' The date is fitted to the full column width so that long date formats shrink
                ' rather than wrap.
                Dim drawFont As Font = GetBestFitFont(text, fuenteTexto, mediciones(1) - mediciones(0), ev.Graphics)
                ev.Graphics.DrawString(text, drawFont, Brushes.Black, New RectangleF(mediciones(0), startY, mediciones(1) - mediciones(0), alturaFila), formatoCentrado)

                ' These three flag columns show the translated yes or no text, never blank.
                If currentHerrajeReal.EsHerrajeAnterior Then
                    ev.Graphics.DrawString(Me.intlSI, fuenteTexto, Brushes.Black, New RectangleF(mediciones(1) + 2, startY, mediciones(2) - mediciones(1) - 4, alturaFila), formatoCentrado)
                Else
                    ev.Graphics.DrawString(Me.intlNO, fuenteTexto, Brushes.Black, New RectangleF(mediciones(1) + 2, startY, mediciones(2) - mediciones(1) - 4, alturaFila), formatoCentrado)
                End If

                If currentHerrajeReal.EsHerrajePosterior Then
                    ev.Graphics.DrawString(Me.intlSI, fuenteTexto, Brushes.Black, New RectangleF(mediciones(2) + 2, startY, mediciones(3) - mediciones(2) - 4, alturaFila), formatoCentrado)
                Else
                    ev.Graphics.DrawString(Me.intlNO, fuenteTexto, Brushes.Black, New RectangleF(mediciones(2) + 2, startY, mediciones(3) - mediciones(2) - 4, alturaFila), formatoCentrado)
                End If

                If currentHerrajeReal.EsCorreccionAplomos Then
                    ev.Graphics.DrawString(Me.intlSI, fuenteTexto, Brushes.Black, New RectangleF(mediciones(3) + 2, startY, mediciones(4) - mediciones(3) - 4, alturaFila), formatoCentrado)
                Else
                    ev.Graphics.DrawString(Me.intlNO, fuenteTexto, Brushes.Black, New RectangleF(mediciones(3) + 2, startY, mediciones(4) - mediciones(3) - 4, alturaFila), formatoCentrado)
                End If

                'Dibujamos la próxima fecha con tamaño adecuado
                Dim descripcion As String = ""
                ' For special shoeings, the special description followed by "- " is put in front
                ' of the remarks in the last column.
                If currentHerrajeReal.EsHerrajeEspecial Then
                    descripcion = currentHerrajeReal.DescripcionHerrajeEspecial & "- "
                End If

                ' If ProximaFecha holds the default Date value, the next-date cell is left empty.
                If currentHerrajeReal.ProximaFecha <> Nothing Then
                    Dim textProx As String = currentHerrajeReal.ProximaFecha.Date.ToString(PrintFormatoFecha)
                    Dim drawFontProx As Font = GetBestFitFont(textProx, fuenteTexto, mediciones(5) - mediciones(4), ev.Graphics)
                    ev.Graphics.DrawString(textProx, drawFontProx, Brushes.Black, New RectangleF(mediciones(4), startY, mediciones(5) - mediciones(4), alturaFila), formatoCentrado)
                End If
                ev.Graphics.DrawString(currentHerrajeReal.Herrador, fuenteTexto, Brushes.Black, New RectangleF(mediciones(5) + 2, startY, mediciones(6) - mediciones(5) - 4, alturaFila), formatoIzquierdo)

                ' The remarks are appended even when empty, so a special shoeing with no remarks
                ' shows its description followed by "- ".
                descripcion = descripcion & currentHerrajeReal.Observaciones

                ev.Graphics.DrawString(descripcion, fuenteTexto, Brushes.Black, New RectangleF(mediciones(6) + 2, startY, endX - mediciones(6) - 4, alturaFila), formatoCentrado)

                startY = startY + alturaFila 'incrementamos en alto la posicion.
                ' The iterator is advanced only after a row is fully drawn, so the row that did
                ' not fit is the first one printed on the next page.
                currentIterador += 1 'avanzamos a la siguiente métrica
            Else 'No Hay lugar suficiente para imprimir nuevo elemento, mensaje a cargar
                ' Stops at the first row that does not fit, and asks for another page.
                hayMasPaginas = True
                Exit While
            End If
        End While

        ' The vertical separators run from the top of the column header down to the bottom of the
        ' last row drawn. On page 1 that top is startY2 + altura + 10.
        If currentPageNumber = 1 Then
            ev.Graphics.DrawLine(Pens.Black, mediciones(1), startY2 + altura + 10, mediciones(1), startY)
            ev.Graphics.DrawLine(Pens.Black, mediciones(2), startY2 + altura + 10, mediciones(2), startY)
            ev.Graphics.DrawLine(Pens.Black, mediciones(3), startY2 + altura + 10, mediciones(3), startY)
            ev.Graphics.DrawLine(Pens.Black, mediciones(4), startY2 + altura + 10, mediciones(4), startY)
            ev.Graphics.DrawLine(Pens.Black, mediciones(5), startY2 + altura + 10, mediciones(5), startY)
            ev.Graphics.DrawLine(Pens.Black, mediciones(6), startY2 + altura + 10, mediciones(6), startY)

        Else
            ' On later pages the separators start at 50, matching the startY used there.
            ev.Graphics.DrawLine(Pens.Black, mediciones(1), 50, mediciones(1), startY)
            ev.Graphics.DrawLine(Pens.Black, mediciones(2), 50, mediciones(2), startY)
            ev.Graphics.DrawLine(Pens.Black, mediciones(3), 50, mediciones(3), startY)
            ev.Graphics.DrawLine(Pens.Black, mediciones(4), 50, mediciones(4), startY)

            ev.Graphics.DrawLine(Pens.Black, mediciones(5), 50, mediciones(5), startY)
            ev.Graphics.DrawLine(Pens.Black, mediciones(6), 50, mediciones(6), startY)
        End If

        'Dibujando Marca de Agua en caso de ser version demo
        DibujarPieDePaginas(ev.Graphics, filaTope, startX, endX)
        ' Only the four base fonts created above are disposed here.
        fuenteHorse.Dispose()
        fuenteSubtitulo.Dispose()
        fuenteLista.Dispose()
        fuenteTexto.Dispose()

        ' The demo watermark is drawn only for trial versions, and not while estoyEnElPreview is
        ' set.
        If PrintDatosComprador.EsVersionDePrueba And (Not estoyEnElPreview) Then
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        ' currentIterador is left where the loop stopped, so the next page event picks up from
        ' that row.
        If hayMasPaginas Then
            Me.currentPageNumber += 1
            ev.HasMorePages = True
        Else
            ' After the last page, the pages of this run are added to globalPageNumber. The page
            ' counter, the iterator and the preview flag are then reset so that the next print or
            ' preview starts again from page 1 and row 1.
            Me.globalPageNumber += Me.currentPageNumber
            Me.currentPageNumber = 1
            Me.currentIterador = 1
            ev.HasMorePages = False
            estoyEnElPreview = False
        End If
    End Sub
End Class
