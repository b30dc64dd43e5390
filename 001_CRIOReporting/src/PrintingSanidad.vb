''' <summary>
''' Draws the sanitary-history table for the horse in CaballoEncabezadoDeListado as a PrintPage
''' handler, one page per call, with paging state shared through PrintingBase. DoPrintEvent picks
''' the filter from the multi-print settings and hands off to Sanidad_ListadoSanidad. On the first
''' page that method draws the report header and loads the records, then it fills rows until one
''' does not fit. currentPageNumber and currentIterador carry the position between calls. A page
''' with a leftover row ends with HasMorePages True; on the last page the counters reset, so the
''' next run starts at page 1 and reloads the data.
''' </summary>
Public Class PrintingSanidad
    Inherits PrintingBase

    ''' <summary>
    ''' The header texts are resolved once, when the instance is built, so a later language change
    ''' is not reflected in these titles.
    ''' </summary>
    Private intlTituloSanidad As String = PrintTranslator.GetTextFor("_intl_PR_Sanidad_")
    Private intlFecha As String = PrintTranslator.GetTextFor("_intl_Column_Fecha_")
    Private intlTipo As String = PrintTranslator.GetTextFor("_intl_Columnas_Tipo_")
    Private intlProducto As String = PrintTranslator.GetTextFor("_intl_columnas_Producto_")
    Private intlVeterinario As String = PrintTranslator.GetTextFor("_intl_Column_Veterinario_")
    Private intlDescripcion As String = PrintTranslator.GetTextFor("_intl_Column_Descripcion_")

    Public Overrides Sub DoPrintEvent(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        ' Without a horse nothing is drawn, and HasMorePages is left as the event arrived.
        If Not (CaballoEncabezadoDeListado Is Nothing) Then
            '- Inicializo los filtros que correspondan
            FiltroUtilizado = Me.configuracionImpMultiple.FiltroSanidad
            Sanidad_ListadoSanidad(sender, ev)
        End If
    End Sub

    Public Sub Sanidad_ListadoSanidad(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim anItem As GalriRel.CAntSanitario
        Dim myAntFont, myAntFontBold, elFontParaLaFecha, elFontParaVeterinario As Font
        Dim heightParaUnRegistro, heightDeLaCabecera As Integer
        Dim procesoCompletado As Boolean = False
        Dim sizeF1 As SizeF
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim rightMargin As Single = ev.MarginBounds.Right
        Dim intMargen As Integer
        Dim posInicialTitulos As Integer
        Dim posPrimerRegistro As Integer

        ' The page is treated as the last one until the loop meets a row that does not fit.
        ev.HasMorePages = False
        ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' Set up fonts used for printing.
        Dim maxWidth As Integer
        '-----------------------------------------------------------------------------------------
        'Establezco las posiciones de la X en las que voy a poner las cosas

        Dim intl17 As Single = leftMargin + 10
        ' Column edges, e.g. with margins 100 and 750: Fecha ends at 180, Tipo at 280, Producto at
        ' 430, Descripcion at 570, and Veterinario fills 570 to 750. Descripcion gets
        ' MarginBounds.Width minus 510.
        Dim intl19 As Single = leftMargin
        Dim intl18 As Single = leftMargin + 80
        Dim intl20 As Single = intl18 + 100
        Dim intl21 As Single = intl20 + 150
        Dim intl22 As Single = rightMargin - 180
        '-----------------------------------------------------------------------------------------
        Dim maxHeight As Single = ev.MarginBounds.Bottom - 20
        '-----------------------------------------------------------------------------------------
        'Establezco el ancho de las columnas
        myAntFontBold = New Font(Me.nombreFuente, 10, FontStyle.Bold)
        myAntFont = New Font(Me.nombreFuente, 10, FontStyle.Regular)

        '-----------------------------------------------------------------------------------------
        heightDeLaCabecera = 120

        ' The header and the record load happen only on page 1. Later pages reuse genCollection
        ' and start the table at a fixed y of 50.
        If currentPageNumber = 1 Then

            Titulo1DelListado = intlTituloSanidad.ToUpper
            Titulo2DelListado = PrintDatosComprador.GetNombreCabaña()
            Titulo3DelListado = CaballoEncabezadoDeListado.Nombre.ToUpper

            DrawHeaderListado(ev.MarginBounds.Width, heightDeLaCabecera, leftMargin, rightMargin, topMargin, ev.Graphics)
            posInicialTitulos = topMargin + heightDeLaCabecera + 10
            genCollection = GalriRel.CAntSanitario.GetAntecedentes(Me.FiltroUtilizado)
        Else
            posInicialTitulos = 50
        End If

        heightParaUnRegistro = 30
        '-----------------------------------------------------------------------------------------
        'Aca Dibujamos el Rectangulo de los titulos
        PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, leftMargin, posInicialTitulos, ev.MarginBounds.Width, heightParaUnRegistro, 15, Color.White, Color.LightSteelBlue, System.Drawing.Drawing2D.LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)

        '-----------------------------------------------------------------------------------------
        'Dibujamos las Divisiones del titulo

        ev.Graphics.DrawString(intlFecha, myAntFontBold, Brushes.Black, New RectangleF(leftMargin, posInicialTitulos, intl18 - leftMargin - 10, heightParaUnRegistro), formatoCentrado)
        ev.Graphics.DrawString(intlTipo, myAntFontBold, Brushes.Black, New RectangleF(intl18 + 5, posInicialTitulos, intl20 - intl18 - 10, heightParaUnRegistro), formatoCentrado)
        ev.Graphics.DrawString(intlProducto, myAntFontBold, Brushes.Black, New RectangleF(intl20 + 5, posInicialTitulos, intl21 - intl20 - 10, heightParaUnRegistro), formatoCentrado)
        ev.Graphics.DrawString(intlVeterinario, myAntFontBold, Brushes.Black, New RectangleF(intl22 + 5, posInicialTitulos, rightMargin - intl22 - 10, heightParaUnRegistro), formatoCentrado)
        ev.Graphics.DrawString(intlDescripcion, myAntFontBold, Brushes.Black, New RectangleF(intl21 + 5, posInicialTitulos, intl22 - intl21 - 10, heightParaUnRegistro), formatoCentrado)

        '--------------------------------------------------------------------------------------------------------------------------

        posInicialTitulos = posInicialTitulos + heightParaUnRegistro
        ' Marks where the first data row of this page sits, so an oversized row can be recognised
        ' below.
        posPrimerRegistro = posInicialTitulos
        maxWidth = intl22 - intl21


        ' currentIterador is 1-based and survives between pages, so each page resumes at the row
        ' the previous page could not fit.
        Do While currentIterador <= genCollection.Count

            anItem = CType(genCollection.Item(currentIterador), GalriRel.CAntSanitario)
            heightParaUnRegistro = 30

            ' Permitir que la medicion del texto tome multiples líneas si lo necesita
            sizeF1 = New SizeF(maxWidth, 1000)
            ' Descripcion is measured wrapped at the column width, e.g. a measured height of 48
            ' raises the row from 30 to 48.
            sizeF1 = ev.Graphics.MeasureString(anItem.Descripcion, myAntFontBold, sizeF1)

            ' Copiar el tamaño del texto al tamaño del rectangulo
            If sizeF1.Height > heightParaUnRegistro Then
                heightParaUnRegistro = CInt(sizeF1.Height)
            End If

            ' Un registro mas alto que una pagina entera se recorta para que entre en esta pagina
            If currentPageNumber > 1 AndAlso posInicialTitulos = posPrimerRegistro AndAlso posInicialTitulos + heightParaUnRegistro >= maxHeight Then
                heightParaUnRegistro = CInt(maxHeight - posInicialTitulos) - 1
            End If

            '-------------------------------------------------------------------------------------------

            If posInicialTitulos + heightParaUnRegistro < maxHeight Then

                ' Shading follows even positions in the whole collection, so the stripe pattern
                ' carries on across page breaks.
                If (currentIterador Mod 2 = 0 And Me.UsarInterlineadoEnListados) Then
                    ev.Graphics.FillRectangle(Brushes.Gainsboro, leftMargin, posInicialTitulos, ev.MarginBounds.Width, heightParaUnRegistro)
                End If

                ev.Graphics.DrawRectangle(Pens.Black, New Rectangle(leftMargin, posInicialTitulos, ev.MarginBounds.Width, heightParaUnRegistro))

                '-------------------------------------------------------------------------------------------

                elFontParaLaFecha = GetBestFitFont(anItem.Fecha.Date.ToString(PrintFormatoFecha), myAntFont, CInt(intl18 - intl17), ev.Graphics)

                ev.Graphics.DrawString(anItem.Fecha.Date.ToString(PrintFormatoFecha), elFontParaLaFecha, Brushes.Black, New RectangleF(leftMargin, posInicialTitulos, intl18 - leftMargin, heightParaUnRegistro), formatoCentrado)
                ' GetBestFitFont may hand back myAntFont itself. Only a different font is
                ' disposed, which keeps myAntFont usable for the rows that follow.
                If elFontParaLaFecha IsNot myAntFont Then elFontParaLaFecha.Dispose()
                ' The type label is a translation key built from the id, e.g. IdTipoAntecedente 3
                ' gives _intl_EHR_TipoAntecedente3_.
                ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_EHR_TipoAntecedente" & anItem.IdTipoAntecedente.ToString() & "_"), myAntFont, Brushes.Black, New RectangleF(intl18, posInicialTitulos, intl20 - intl18, heightParaUnRegistro), formatoCentrado)
                ev.Graphics.DrawString(CStr(anItem.Producto) & " - " & CStr(anItem.CantidadProducto), myAntFont, Brushes.Black, New RectangleF(intl20, posInicialTitulos, intl21 - intl20, heightParaUnRegistro), formatoCentrado)
                ev.Graphics.DrawString(anItem.Descripcion.Trim, myAntFont, Brushes.Black, New RectangleF(intl21 + 5, posInicialTitulos, intl22 - intl21, heightParaUnRegistro), formatoIzquierdo)

                elFontParaVeterinario = GetBestFitFont(anItem.Veterinario.Trim, myAntFont, CInt(rightMargin - intl22), ev.Graphics)
                ev.Graphics.DrawString(anItem.Veterinario, elFontParaVeterinario, Brushes.Black, New RectangleF(intl22 + 5, posInicialTitulos, rightMargin - intl22, heightParaUnRegistro), formatoIzquierdo)
                If elFontParaVeterinario IsNot myAntFont Then elFontParaVeterinario.Dispose()

                posInicialTitulos = posInicialTitulos + heightParaUnRegistro

                ' The index moves only after a row is drawn, so a row that does not fit is printed
                ' first on the next page.
                currentIterador = currentIterador + 1

            Else
                ' Here procesoCompletado means the page is full, not that the listing is finished.
                procesoCompletado = True
                Exit Do
            End If

        Loop

        myAntFont.Dispose()
        myAntFontBold.Dispose()

        ' Dividers run from the top of the title row on this page down to the bottom of the last
        ' row drawn, matching the two start positions set above.
        If currentPageNumber = 1 Then
            ev.Graphics.DrawLine(Pens.Black, intl21, topMargin + heightDeLaCabecera + 10, intl21, posInicialTitulos)
            ev.Graphics.DrawLine(Pens.Black, intl22, topMargin + heightDeLaCabecera + 10, intl22, posInicialTitulos)
            ev.Graphics.DrawLine(Pens.Black, intl20, topMargin + heightDeLaCabecera + 10, intl20, posInicialTitulos)
            ev.Graphics.DrawLine(Pens.Black, intl18, topMargin + heightDeLaCabecera + 10, intl18, posInicialTitulos)
        Else
            ev.Graphics.DrawLine(Pens.Black, intl21, 50, intl21, posInicialTitulos)
            ev.Graphics.DrawLine(Pens.Black, intl22, 50, intl22, posInicialTitulos)
            ev.Graphics.DrawLine(Pens.Black, intl20, 50, intl20, posInicialTitulos)
            ev.Graphics.DrawLine(Pens.Black, intl18, 50, intl18, posInicialTitulos)
        End If
        DibujarPieDePaginas(ev.Graphics, maxHeight, leftMargin, rightMargin)


        ' The trial watermark goes on printed pages but not on the preview.
        If PrintDatosComprador.EsVersionDePrueba And Not estoyEnElPreview Then
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        If procesoCompletado Then
            currentPageNumber += 1
            ev.HasMorePages = True
        Else
            ' Last page: this listing's page count is added to globalPageNumber and the counters
            ' reset, so a later run starts on page 1, redraws the header and reloads
            ' genCollection.
            globalPageNumber += currentPageNumber
            currentPageNumber = 1
            currentIterador = 1
            ev.HasMorePages = False
            estoyEnElPreview = False


        End If

    End Sub

End Class
