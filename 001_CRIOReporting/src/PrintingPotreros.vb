' Prints paddock reports through PrintPageEventArgs handlers. Potrero_ImprimirResumen tiles every
' paddock as a card, drawn by PotreroDibujarNodo, below header totals. Potrero_ImprimirDetalle
' prints the paddock held in PotreroActual, with its ratings, counts and a table of its horses.
' The print framework calls a handler once per page. Between calls, currentPotreroID and
' currentListHorse hold the 1-based position where the next page resumes, and currentPageNumber
' decides whether the tall logo header of page one is drawn. After the last page each handler
' resets its counters and estoyEnElPreview, so the same document can be previewed and then printed
' from the start.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Resources
Imports System.Windows.Forms
Imports GalriRel

''' <summary>
''' Members used here but not declared here, such as formatoCentrado, currentPageNumber,
''' globalPageNumber, estoyEnElPreview and DibujarPieDePaginas, are reached through Me or
''' unqualified, so they come from PrintingBase.
''' </summary>
Public Class PrintingPotreros
    Inherits PrintingBase

    ''' <summary>
    ''' 1-based index into the paddock collection of the summary. It is advanced once per card
    ''' drawn, so the next page starts at the first card not yet printed. It is reset to 1 after the
    ''' last page of either report.
    ''' </summary>
    Private currentPotreroID As Integer = 1
    ''' <summary>
    ''' Paddock printed by Potrero_ImprimirDetalle. It must be set through PotreroActual before
    ''' printing starts, because that handler reads Nombre, the ratings and idPotrero from it
    ''' without a Nothing check.
    ''' </summary>
    Private currentPotrero As Potrero
    ''' <summary>
    ''' 1-based row counter into the horse table of the detail report. It is turned into the 0-based
    ''' row index pos - 1 when read, and it keeps its value between pages so a page break resumes at
    ''' the next row.
    ''' </summary>
    Private currentListHorse As Integer = 1

    ''' <summary>
    ''' Translated labels are resolved once, when the object is built. The feminine forms (Mala,
    ''' Buena, Media) are used for the water and shade ratings and the masculine forms (Malo, Bueno,
    ''' Medio) for pasture.
    ''' </summary>
    Private intlMala As String = PrintTranslator.GetTextFor("_intl_PR_Mala_")
    Private intlMalo As String = PrintTranslator.GetTextFor("_intl_PR_Malo_")
    Private intlBueno As String = PrintTranslator.GetTextFor("_intl_PR_Bueno_")
    Private intlBuena As String = PrintTranslator.GetTextFor("_intl_PR_Buena_")
    Private intlMedio As String = PrintTranslator.GetTextFor("_intl_PR_Medio_")
    Private intlMedia As String = PrintTranslator.GetTextFor("_intl_PR_Media_")
    Private intlEntrada As String = PrintTranslator.GetTextFor("_intl_PR_Entrada_")
    ''' <summary>
    ''' Short labels printed in the sex column of the detail table, chosen by the Sexo field of each
    ''' row.
    ''' </summary>
    Private intlMachoAbr As String = PrintTranslator.GetTextFor("_intl_PR_MachoAbr_")
    Private intlHembraAbr As String = PrintTranslator.GetTextFor("_intl_PR_HembraAbr_")
    Private intlNOMBRE As String = PrintTranslator.GetTextFor("_intl_PR_NOMBRE_")
    Private intlOBSERVACIONES As String = PrintTranslator.GetTextFor("_intl_PR_OBSERVACIONES_")

    Property PotreroActual() As Potrero
        Get
            Return Me.currentPotrero
        End Get
        Set(ByVal Value As Potrero)
            Me.currentPotrero = Value
        End Set
    End Property
    ''' <summary>
    ''' This override draws nothing on either path. Page output for this class comes from
    ''' Potrero_ImprimirResumen and Potrero_ImprimirDetalle.
    ''' </summary>
    Overrides Sub DoPrintEvent(ByVal sender As Object, ByVal ev As Drawing.Printing.PrintPageEventArgs)
        If Me.CaballoEncabezadoDeListado Is Nothing Then Return
    End Sub

    ''' <summary>
    ''' Draws one page of the summary: a header with the logo on page one, a strip of overall
    ''' totals, then as many paddock cards as fit, three per row, starting at currentPotreroID. It
    ''' sets ev.HasMorePages while cards remain.
    ''' </summary>
    Sub Potrero_ImprimirResumen(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Portrait is forced on every page, so all the widths below are taken from a portrait
        ' MarginBounds.
        ev.PageSettings.Landscape = False
        Dim wuPixel As Integer
        Dim margenIzq, margenDer, margenSup As Single
        ' In preview the margins come from MarginBounds. When printing, fixed 20-unit offsets
        ' are used, and the right edge is where the rows end, as in preview.
        If Me.estoyEnElPreview Then
            margenIzq = ev.MarginBounds.Left + 10
            margenSup = ev.MarginBounds.Top
            margenDer = ev.MarginBounds.Right
        Else
            ' Example for printing with a margin width of 650: left and top are 20, and the right
            ' edge is 20 + 650 - 10 = 660.
            margenIzq = 20
            margenSup = 20
            margenDer = margenIzq + ev.MarginBounds.Width - 10
        End If
        Dim fontTitulo As New Font(nombreFuente, 26, FontStyle.Bold)
        Dim fontSubTitulo As New Font(nombreFuente, 12, FontStyle.Bold)
        Dim fontStdText As New Font(nombreFuente, 10, FontStyle.Regular)


        Dim inicioZonaDatosX As Integer = margenIzq + 10
        ' The shared formats are set back to NoWrap on every page, because PotreroDibujarNodo
        ' replaces the flags of formatoCentrado with NoClip while drawing the cards.
        Me.formatoCentrado.FormatFlags = StringFormatFlags.NoWrap
        Me.formatoDerecho.FormatFlags = StringFormatFlags.NoWrap
        Me.formatoIzquierdo.FormatFlags = StringFormatFlags.NoWrap
        ' Alpha 120 of 255 keeps the card gradients light enough for the white and dark green text
        ' drawn over them.
        Dim _ColorInicial As Color = Color.FromArgb(120, Color.YellowGreen)
        Dim _ColorFinal As Color = Color.FromArgb(120, Color.OliveDrab)

        'Iconos para representar niveles de agua, sombra y pasto en un potrero.
        Dim _iconoAgua As Image = GetEmbeddedImage("water.png", 20, 23)
        ' Each icon is loaded at the same size at which PotreroDibujarNodo draws it, and all three
        ' are disposed at the end of this page.
        Dim _iconoArbol As Image = GetEmbeddedImage("tree-icon.png", 24, 24)
        Dim _iconoPasto As Image = GetEmbeddedImage("grass2.png", 26, 20)
        Dim anchoLogo As Integer = 80
        Dim altoLogo As Integer = 140

        ' Page one draws the logo in a 280 by 134 box and keeps the 140-unit header band. Later
        ' pages skip the logo, so wuPixel stays 0, the title zones span the full width and the
        ' band shrinks to 95.
        If Me.currentPageNumber > 1 Then
            altoLogo = 95
        Else
            wuPixel = DibujarLogoCabaña(ev.Graphics, margenIzq + 5, margenSup + 1, altoLogo * 2, altoLogo - 6, PrintDatosComprador.GetImagenCabañaHorizontal, True)
        End If

        ' Each header zone starts wuPixel + 10 to the right of the left margin and is
        ' right-aligned, so the text never runs over the logo drawn at the left.
        Dim zonaNombreCabaña As New RectangleF(margenIzq + wuPixel + 10, margenSup + 20, ev.MarginBounds.Width - wuPixel - 20, 20)
        ev.Graphics.DrawString(PrintDatosComprador.GetNombreCabaña(), fontSubTitulo, Brushes.DimGray, zonaNombreCabaña, formatoDerecho)

        Dim zonaTitulo As New RectangleF(margenIzq + wuPixel + 10, margenSup + 20 + 25, ev.MarginBounds.Width - wuPixel - 20, 50)
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_IMP_DetalleDePotreros_"), fontTitulo, Brushes.DimGray, zonaTitulo, formatoDerecho)
        ' The date is printed only on page one, on the last line of the taller header band.
        If Me.currentPageNumber = 1 Then
            Dim zonaFecha As New RectangleF(margenIzq + wuPixel + 10, margenSup + altoLogo - 25, ev.MarginBounds.Width - wuPixel - 20, 20)
            ev.Graphics.DrawString(DateTime.Today.ToShortDateString, fontSubTitulo, Brushes.DimGray, zonaFecha, formatoDerecho)
        End If

        ' Everything below the header is placed relative to posY, so the shorter band of later
        ' pages moves the whole body up by 45.
        Dim posY As Integer = margenSup + altoLogo
        'Imprimo un pequeño divisor.
        Dim rectMid As Rectangle = New Rectangle(margenIzq, posY, ev.MarginBounds.Width - 10, 4)
        Dim brush As New LinearGradientBrush(rectMid, Color.Transparent, Color.DarkGreen, LinearGradientMode.Horizontal)
        ' The totals come from GetPotreros(Nothing), while the cards come from GetPotreros(New
        ' MGFiltro) further down. The totals are recomputed and reprinted on every page.
        Dim cantPotreros As Integer = Potrero.GetPotreros(Nothing).Count
        ' Both sums start at 0 by default and add, for each paddock, its horse count and its
        ' CantidadOtrosAnimales.
        Dim cantCaballos, cantOtros As Integer


        For Each elPotrero As Potrero In Potrero.GetPotreros(Nothing)
            cantCaballos = cantCaballos + Potrero.GetCantidadCaballos(elPotrero.idPotrero)
            cantOtros = cantOtros + elPotrero.CantidadOtrosAnimales
        Next

        ' Calculo en cuantas columnas tendre que dividir el espacio disponible.
        'Tomo 6 espacios.
        Dim anchoItem As Integer = ev.MarginBounds.Width / 6
        ' The strip is split into six cells of width/6, for example 650 / 6 = 108. There are three
        ' label and value pairs, with each label right-aligned against its value and each value
        ' left-aligned.
        Dim zonaDatosGenerales As New RectangleF(margenIzq, posY + 4, anchoItem, 25)
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_P_POTREROS:_"), fontSubTitulo, Brushes.DarkGreen, zonaDatosGenerales, formatoDerecho)
        zonaDatosGenerales.Offset(anchoItem, 0)
        ev.Graphics.DrawString(cantPotreros.ToString, fontSubTitulo, Brushes.Firebrick, zonaDatosGenerales, formatoIzquierdo)
        zonaDatosGenerales.Offset(anchoItem, 0)
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_P_CABALLOS:_"), fontSubTitulo, Brushes.DarkGreen, zonaDatosGenerales, formatoDerecho)
        zonaDatosGenerales.Offset(anchoItem, 0)
        ev.Graphics.DrawString(cantCaballos.ToString, fontSubTitulo, Brushes.Firebrick, zonaDatosGenerales, formatoIzquierdo)
        zonaDatosGenerales.Offset(anchoItem, 0)
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_P_OTROS:_"), fontSubTitulo, Brushes.DarkGreen, zonaDatosGenerales, formatoDerecho)
        zonaDatosGenerales.Offset(anchoItem, 0)
        ev.Graphics.DrawString(cantOtros.ToString, fontSubTitulo, Brushes.Firebrick, zonaDatosGenerales, formatoIzquierdo)

        ' This is the second divider, 30 below the first. brush2 is built on the bounds of
        ' rectMid, but both rectangles share X and width, so the horizontal fades line up.
        Dim rectMid_gradiente As Rectangle = New Rectangle(margenIzq, posY + 30, ev.MarginBounds.Width - 10, 4)
        Dim brush2 As New LinearGradientBrush(rectMid, Color.Transparent, Color.DarkGreen, LinearGradientMode.Horizontal)
        ' Blend factors give the share of DarkGreen along the bar: 0.2 at both ends and full at
        ' the centre, so each divider fades towards the margins.
        Dim factors() As Single = {0.2F, 0.5F, 1.0F, 0.5F, 0.2F}
        Dim positions() As Single = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        Dim FadeBlend As New Drawing2D.Blend

        FadeBlend.Factors = factors
        FadeBlend.Positions = positions
        brush.Blend = FadeBlend
        brush2.Blend = FadeBlend


        ev.Graphics.FillRectangle(brush, rectMid)
        ev.Graphics.FillRectangle(brush2, rectMid_gradiente)

        ' Cards begin 45 below posY, clear of the second divider, which ends at posY + 34.
        Dim contY As Integer = posY + 45

        'Traigo todos los potreros y los recorro de 3 en 3.
        Dim listPotreros As Collection = Potrero.GetPotreros(New MGFiltro)
        Dim contX As Integer = margenIzq


        Dim margenVert As Integer = 10
        ' Card width leaves three 10-unit gaps. For example, with Right at 750 and a left margin
        ' of 110, (750 - 110 - 30) / 3 = 203.
        Dim anchoNodo As Integer = (ev.MarginBounds.Right - margenIzq - (3 * margenVert)) / 3
        Dim altoNodo As Integer = 190
        ' Cards and the footer both use MaxY, which keeps the bottom 30 units of the margin area
        ' for the footer.
        Dim MaxY As Integer = ev.MarginBounds.Bottom - 30
        Dim pos As Integer
        Dim laCantPotreros As Integer = listPotreros.Count()

        ' A VB Collection is 1-based, so pos runs over 1..Count. With no paddocks the loop does
        ' not run, and the page gets only the header and totals.
        For pos = currentPotreroID To laCantPotreros
            Dim potActual As Potrero = CType(listPotreros(pos), Potrero)

            'Obtengo las dimensiones del rectangulo en el que dibujaré.

            Dim unRec As New Rectangle(New Point(contX, contY), New Size(anchoNodo, altoNodo))
            PotreroDibujarNodo(potActual, unRec, ev.Graphics, _ColorInicial, _ColorFinal, _iconoAgua, _iconoArbol, _iconoPasto)
            contX = contX + anchoNodo + margenVert
            ' Advancing here, after the card is drawn, means the Exit For below leaves
            ' currentPotreroID pointing at the first card not yet printed.
            currentPotreroID = currentPotreroID + 1


            'Si ya no tendria espacio suficiente para 1 rectangulo mas, 

            If (contX + anchoNodo) > ev.MarginBounds.Right Then

                'Vuelvo a X original y bajo.
                contX = margenIzq
                ' On wrap, the next row is 200 lower (190 for the card plus a 10 gap). Example:
                ' with rows at 225, 425, 625 and 825 and MaxY at 1039, the wrap after the fourth
                ' row gives 1025, and 1025 + 190 > 1034 ends the page after four rows.
                contY = contY + altoNodo + margenVert
                ' The height check runs only when a row is full. A page therefore ends on a
                ' complete row, and any cards left in the collection move to the next page.
                If (contY + altoNodo) > MaxY - 5 Then
                    Exit For
                End If
            End If

        Next pos

        DibujarPieDePaginas(ev.Graphics, MaxY, margenIzq, margenDer)
        ' The trial watermark is drawn only on real printing, never in preview.
        If PrintDatosComprador.EsVersionDePrueba And Not Me.estoyEnElPreview Then
            DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        ' While unprinted cards remain, only the page counter advances. After the last page the
        ' pages used are added to globalPageNumber, and the counters and the preview flag are
        ' reset, so a new run, such as printing after preview, starts from the first paddock with
        ' printing margins.
        If currentPotreroID <= listPotreros.Count Then
            currentPageNumber = currentPageNumber + 1
            ev.HasMorePages = True
        Else
            globalPageNumber = globalPageNumber + currentPageNumber
            currentPageNumber = 1
            ev.HasMorePages = False
            currentPotreroID = 1
            estoyEnElPreview = False
        End If
        ' Fonts, icons and brushes are created anew on each page call, so they are released before
        ' the handler returns.
        fontTitulo.Dispose()
        fontSubTitulo.Dispose()
        fontStdText.Dispose()
        _iconoAgua.Dispose()
        _iconoArbol.Dispose()
        _iconoPasto.Dispose()
        brush.Dispose()
        brush2.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one card in unRec. It has a rounded gradient body, a header bar with the paddock name,
    ''' three icons with pasture, water and shade ratings, and a white panel with horse and
    ''' other-animal counts, their total, animals per hectare and the area. Every position is
    ''' derived from the card's X, Y and width.
    ''' </summary>
    Private Sub PotreroDibujarNodo(ByVal _potrero As Potrero, ByVal unRec As Rectangle, ByVal g As Graphics, ByVal _ColorInicial As Color, ByVal _ColorFinal As Color, ByVal _iconoAgua As Image, ByVal _iconoSombra As Image, ByVal _iconoPasto As Image)
        Dim r As Rectangle = unRec
        Dim alturaEncabezado As Single = 25.0F
        Dim brush As SolidBrush
        ' Base font for card text; fuenteNegrita is a bold copy used for numbers and the panel
        ' title.
        Dim fuenteNombreVaca As Font = New Font("Verdana", CType(8.25, Single), CType((System.Drawing.FontStyle.Bold), FontStyle), GraphicsUnit.Point, CType(0, Byte))
        Dim fuenteNegrita As New Font(fuenteNombreVaca, FontStyle.Bold)
        ' Width and height are reduced by 1 so the Sienna border stays inside the rectangle given
        ' by the caller.
        PrintingLogicCommon.DrawFilledHalfRoundedRect(g, Pens.Sienna, r.X, r.Y, r.Width - 1, r.Height - 1, 10, _ColorInicial, _ColorFinal, LinearGradientMode.ForwardDiagonal, PrintingLogicCommon.TipoDeRectangulo.Redondeado)
        'Debo ajustar la fuente del nombre de la vaca.
        formatoCentrado.FormatFlags = StringFormatFlags.NoClip
        ' The 25-unit header bar has only its top corners rounded. Just before it, formatoCentrado
        ' was switched to NoClip, and that flag stays on the shared format until the summary
        ' handler sets it back.
        PrintingLogicCommon.DrawFilledHalfRoundedRect(g, Pens.DarkGreen, r.X, r.Y, r.Width - 1, alturaEncabezado, 10, _ColorInicial, _ColorFinal, LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)
        ' The name is shrunk to fit the bar width minus 7, so long names stay on one line.
        Dim fuenteCalculada As Font = PrintingLogicCommon.GetBestFitFont(_potrero.Nombre, fuenteNombreVaca, r.Width - 7, g)
        g.DrawString(_potrero.Nombre, fuenteCalculada, Brushes.White, New RectangleF(r.X + 3, r.Y + 2, r.Width - 7, 20), formatoCentrado)

        ' The three cells fill 0.95 of the width: x_Pasto + cell + 2·x_Pasto + cell + 2·x_Pasto +
        ' cell. Example W = 203: cell ≈ 47.4 and x_Pasto ≈ 10.2, so the cell centres sit near 34,
        ' 101 and 169.
        Dim anchoCelda As Single = (r.Width / 3) - (r.Width / 10)   '2 de color, 1 de blanco
        Dim x_Pasto As Single = r.Width / 20
        Dim x_Agua As Single = r.Width / 20
        Dim rowIconoY As Integer = r.Y + 30
        'Coloco 3 iconos que indican Nivel de pasto, de agua y de sombra.
        g.DrawImage(_iconoPasto, New RectangleF(r.X + x_Pasto + (anchoCelda / 2) - 13, rowIconoY, 26, 20))
        ' Each icon is centred on its cell by subtracting half its own width: 13, 10 and 12.
        g.DrawImage(_iconoAgua, New RectangleF(r.X + (x_Pasto * 3) + anchoCelda + (anchoCelda / 2) - 10, rowIconoY, 20, 23))
        g.DrawImage(_iconoSombra, New RectangleF(r.X + (x_Pasto * 5) + (anchoCelda * 2) + (anchoCelda / 2) - 12, rowIconoY, 24, 24))

        ' Rating texts sit 30 below the icon row, on the same cells as the icons above them.
        Dim DatoY As Integer = rowIconoY + 30
        'Dibujo solamente los descripciones.
        Dim datosGral As New RectangleF(r.X + x_Pasto, DatoY, anchoCelda, 20)


        ' A Grado value other than Bajo, Bueno or Medio leaves the cell blank.
        If _potrero.NivelDePastura = Potrero.Grado.Bajo Then
            g.DrawString(intlMalo, fuenteNombreVaca, Brushes.DarkGreen, datosGral, formatoCentrado)
        ElseIf _potrero.NivelDePastura = Potrero.Grado.Bueno Then
            g.DrawString(intlBueno, fuenteNombreVaca, Brushes.DarkGreen, datosGral, formatoCentrado)
        ElseIf _potrero.NivelDePastura = Potrero.Grado.Medio Then
            g.DrawString(intlMedio, fuenteNombreVaca, Brushes.DarkGreen, datosGral, formatoCentrado)
        End If

        ' Moving by one cell plus 2·x_Pasto keeps each text under its icon, matching the icon
        ' offsets of x_Pasto·3 and x_Pasto·5.
        datosGral.Offset(anchoCelda + (x_Pasto * 2), 0)
        If _potrero.NivelDeAgua = Potrero.Grado.Bajo Then
            g.DrawString(intlMala, fuenteNombreVaca, Brushes.DarkGreen, datosGral, formatoCentrado)
        ElseIf _potrero.NivelDeAgua = Potrero.Grado.Bueno Then
            g.DrawString(intlBuena, fuenteNombreVaca, Brushes.DarkGreen, datosGral, formatoCentrado)
        ElseIf _potrero.NivelDeAgua = Potrero.Grado.Medio Then
            g.DrawString(intlMedia, fuenteNombreVaca, Brushes.DarkGreen, datosGral, formatoCentrado)
        End If

        datosGral.Offset(anchoCelda + (x_Pasto * 2), 0)
        If _potrero.NivelDeSombra = Potrero.Grado.Bajo Then
            g.DrawString(intlMala, fuenteNombreVaca, Brushes.DarkGreen, datosGral, formatoCentrado)
        ElseIf _potrero.NivelDeSombra = Potrero.Grado.Bueno Then
            g.DrawString(intlBuena, fuenteNombreVaca, Brushes.DarkGreen, datosGral, formatoCentrado)
        ElseIf _potrero.NivelDeSombra = Potrero.Grado.Medio Then
            g.DrawString(intlMedia, fuenteNombreVaca, Brushes.DarkGreen, datosGral, formatoCentrado)
        End If

        'Ahora el gradiente de divisor.

        Dim rectMid As Rectangle = New Rectangle(r.X + x_Pasto, DatoY + 22, r.Width - (x_Pasto * 2), 4)
        ' Thin divider under the ratings. Its factors fall to 0 at both ends, so it fades fully
        ' away at the card edges.
        Dim _brushGradiente2 As New LinearGradientBrush(rectMid, Color.Transparent, _ColorFinal, LinearGradientMode.Horizontal)

        Dim factors() As Single = {0.0F, 0.5F, 1.0F, 0.5F, 0.0F}
        Dim positions() As Single = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        Dim FadeBlend As New Drawing2D.Blend

        FadeBlend.Factors = factors
        FadeBlend.Positions = positions
        _brushGradiente2.Blend = FadeBlend
        g.FillRectangle(_brushGradiente2, rectMid)


        'Ahora dibujo un rectanculo vacio
        brush = New SolidBrush(Color.FromArgb(150, Color.White))

        ' The white panel starts x_Pasto + 2 below the divider line and keeps an x_Pasto margin on
        ' the left, right and bottom. Example: with Y = 0, height 190 and W = 203, it spans about
        ' Y 92 to 180.
        Dim RECTANGULO_SUSCRITO As Rectangle = New Rectangle(r.X + x_Pasto, DatoY + 20 + x_Pasto + 2, r.Width - (2 * x_Pasto), (r.Y + r.Height) - (DatoY + 20 + (x_Pasto * 2) + 2))

        'Tomo la superficie total y voy calculando.
        g.FillRectangle(brush, RECTANGULO_SUSCRITO)
        ' unRecConsumo is the running Y of the next text line inside the panel. Each line advances
        ' it by 15.
        Dim unRecConsumo As Single = RECTANGULO_SUSCRITO.Y
        Dim txt As String = PrintTranslator.GetTextFor("_intl_pot_Poblacion_")
        Dim fuente As Font = GetBestFitFont(txt, fuenteNegrita, RECTANGULO_SUSCRITO.Width, g)
        g.DrawString(txt, fuente, Brushes.DarkGreen, New RectangleF(RECTANGULO_SUSCRITO.X + (x_Pasto / 2), RECTANGULO_SUSCRITO.Y, RECTANGULO_SUSCRITO.Width - x_Pasto, 15), formatoIzquierdo)
        unRecConsumo += 15

        'Defino el ancho de la columna de valores.
        Dim anchoConsumo As Single = RECTANGULO_SUSCRITO.Width / 5

        txt = PrintTranslator.GetTextFor("_intl_pot_Caballos_")
        fuente = GetBestFitFont(txt, fuenteNombreVaca, RECTANGULO_SUSCRITO.Width, g)
        g.DrawString(txt, fuente, Brushes.DarkGreen, New RectangleF(RECTANGULO_SUSCRITO.X + (x_Pasto / 2), unRecConsumo, RECTANGULO_SUSCRITO.Width - x_Pasto - anchoConsumo, 15), formatoDerecho)
        ' totalCantidad adds the horse count and the other-animal count. It feeds both the Total
        ' line and the per-hectare figure.
        Dim totalCantidad As Integer = 0
        Dim currentValor As Integer
        currentValor = Potrero.GetCantidadCaballos(_potrero.idPotrero)
        fuente = GetBestFitFont(currentValor.ToString, fuenteNegrita, RECTANGULO_SUSCRITO.Width, g)
        ' The value rectangle begins x_Pasto / 2 inside the panel's right edge minus the value
        ' column, and is right-aligned within it.
        g.DrawString(currentValor.ToString, fuente, Brushes.Red, New RectangleF(RECTANGULO_SUSCRITO.X + RECTANGULO_SUSCRITO.Width - x_Pasto - anchoConsumo + (x_Pasto / 2), unRecConsumo, anchoConsumo, 15), formatoDerecho)
        totalCantidad = totalCantidad + currentValor
        unRecConsumo += 15


        txt = PrintTranslator.GetTextFor("_intl_pot_Otros_")
        fuente = GetBestFitFont(txt, fuenteNombreVaca, RECTANGULO_SUSCRITO.Width, g)
        g.DrawString(txt, fuente, Brushes.DarkGreen, New RectangleF(RECTANGULO_SUSCRITO.X + (x_Pasto / 2), unRecConsumo, RECTANGULO_SUSCRITO.Width - x_Pasto - anchoConsumo, 15), formatoDerecho)
        currentValor = _potrero.CantidadOtrosAnimales()
        fuente = GetBestFitFont(currentValor.ToString, fuenteNegrita, RECTANGULO_SUSCRITO.Width, g)
        g.DrawString(currentValor.ToString, fuente, Brushes.Red, New RectangleF(RECTANGULO_SUSCRITO.X + RECTANGULO_SUSCRITO.Width - x_Pasto - anchoConsumo + (x_Pasto / 2), unRecConsumo, anchoConsumo, 15), formatoDerecho)
        totalCantidad = totalCantidad + currentValor
        unRecConsumo += 15

        'Ahora dibujo el separador final, y el total.
        'Ahora el gradiente de divisor.
        Dim rectMid_2 As Rectangle = New Rectangle(CType(r.X + (r.Width / 2), Integer), _
        CType(unRecConsumo - 1, Integer), CType((r.Width / 2) - x_Pasto, Integer), 2)
        ' The closing divider covers only the right half, over the values. Its factors reach full
        ' colour at the middle and stay there, so it fades in from the left only.
        Dim _brushGradiente3 As New LinearGradientBrush(rectMid_2, Color.Transparent, _ColorFinal, LinearGradientMode.Horizontal)
        Dim factors3() As Single = {0.0F, 0.5F, 1.0F, 1.0F, 1.0F}
        Dim positions3() As Single = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        Dim FadeBlend3 As New Drawing2D.Blend

        FadeBlend3.Factors = factors3
        FadeBlend3.Positions = positions3
        _brushGradiente3.Blend = FadeBlend3

        g.FillRectangle(_brushGradiente3, rectMid_2)
        ' A 5-unit gap keeps the Total line clear of the divider drawn at unRecConsumo - 1.
        unRecConsumo += 5

        txt = PrintTranslator.GetTextFor("_intl_pot_Total_")
        fuente = GetBestFitFont(txt, fuenteNombreVaca, RECTANGULO_SUSCRITO.Width, g)
        g.DrawString(txt, fuente, Brushes.DarkGreen, New RectangleF(RECTANGULO_SUSCRITO.X + (x_Pasto / 2), unRecConsumo, RECTANGULO_SUSCRITO.Width - x_Pasto - anchoConsumo, 15), formatoDerecho)
        fuente = GetBestFitFont(totalCantidad.ToString, fuenteNegrita, RECTANGULO_SUSCRITO.Width, g)
        g.DrawString(totalCantidad.ToString, fuente, Brushes.Red, New RectangleF(RECTANGULO_SUSCRITO.X + RECTANGULO_SUSCRITO.Width - x_Pasto - anchoConsumo + (x_Pasto / 2), unRecConsumo, anchoConsumo, 15), formatoDerecho)

        Dim anchoCeldas As Integer = 15
        Dim numeroCeldaDiaria As Integer = 0
        ' The per-hectare line is drawn only for a positive area, which avoids dividing by zero.
        ' It takes the bottom 15-unit line of the panel, and the area line goes above it. With an
        ' area of 0 the area text drops to the bottom line. Example: 12 animals on 4 ha prints
        ' 3.00 / Há.
        If _potrero.Superficie > 0 Then
            numeroCeldaDiaria = anchoCeldas
            Dim dotacion As String
            Dim dotacionCaballo As Double
            dotacionCaballo = (totalCantidad) / _potrero.Superficie()
            dotacion = dotacionCaballo.ToString("F") & " / Há"
            fuente = GetBestFitFont(dotacion, fuenteNegrita, CType(RECTANGULO_SUSCRITO.Width / 2, Integer), g)
            g.DrawString(dotacion, fuente, Brushes.Brown, New RectangleF(RECTANGULO_SUSCRITO.X + (x_Pasto / 2), RECTANGULO_SUSCRITO.Y + RECTANGULO_SUSCRITO.Height - numeroCeldaDiaria, (RECTANGULO_SUSCRITO.Width / 2) - x_Pasto, anchoCeldas), formatoIzquierdo)
        End If
        numeroCeldaDiaria = numeroCeldaDiaria + anchoCeldas
        'Agrego Dotacion proyectada sobre superficie.
        Dim dotacionProyectada As String
        dotacionProyectada = _potrero.Superficie.ToString("F") & " Há."
        ' The area uses a 16-pixel bold font, shrunk to fit half the panel width, so it stands out
        ' above the smaller text.
        Dim fuenteSuperficie As New Font(fuenteNombreVaca.FontFamily, 16, FontStyle.Bold, GraphicsUnit.Pixel)
        fuente = GetBestFitFont(dotacionProyectada, fuenteSuperficie, CType(RECTANGULO_SUSCRITO.Width / 2, Integer), g)
        g.DrawString(dotacionProyectada, fuente, Brushes.DarkBlue, New RectangleF(RECTANGULO_SUSCRITO.X + (x_Pasto / 2), RECTANGULO_SUSCRITO.Y + RECTANGULO_SUSCRITO.Height - numeroCeldaDiaria, (RECTANGULO_SUSCRITO.Width / 2) - x_Pasto, anchoCeldas), formatoIzquierdo)
        ' Only the objects created inside this method are released. The icons and colours belong
        ' to the caller, which disposes the icons once the page is done.
        fuenteSuperficie.Dispose()
        fuenteNegrita.Dispose()
        fuenteNombreVaca.Dispose()
        brush.Dispose()
        _brushGradiente2.Dispose()
        _brushGradiente3.Dispose()


    End Sub
    ''' <summary>
    ''' Draws one page of the detail for currentPotrero. The header carries the paddock name in the
    ''' title, followed by a block of ratings, a block of counts, area and animals per hectare, and
    ''' a table of its horses that continues on new pages from currentListHorse.
    ''' </summary>
    Sub Potrero_ImprimirDetalle(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ev.PageSettings.Landscape = False
        Dim wuPixel As Integer
        Dim margenIzq, margenDer, margenSup As Single
        ' Margins follow the same preview and printing rule as the summary, so both reports line
        ' up with the same footer.
        If Me.estoyEnElPreview Then
            margenIzq = ev.MarginBounds.Left + 10
            margenSup = ev.MarginBounds.Top
            margenDer = ev.MarginBounds.Right
        Else
            margenIzq = 20
            margenSup = 20
            margenDer = margenIzq + ev.MarginBounds.Width - 10
        End If

        Dim fontTitulo As New Font(nombreFuente, 26, FontStyle.Bold)
        Dim fontSubTitulo As New Font(nombreFuente, 12, FontStyle.Bold)
        Dim fontDetalle As New Font(nombreFuente, 10, FontStyle.Regular)
        Dim fontListadoTituloCabecera As New Font(nombreFuente, 10, FontStyle.Bold)

        Dim dsInventario As DataSet


        Dim inicioZonaDatosX As Integer = margenIzq + 10
        Me.formatoCentrado.FormatFlags = StringFormatFlags.NoWrap
        Me.formatoDerecho.FormatFlags = StringFormatFlags.NoWrap
        Me.formatoIzquierdo.FormatFlags = StringFormatFlags.NoWrap


        Dim _ColorInicial As Color = Color.FromArgb(120, Color.YellowGreen)
        Dim _ColorFinal As Color = Color.FromArgb(120, Color.OliveDrab)

        'Iconos para representar niveles de agua, sombra y pasto en un potrero.
        Dim _iconoAgua As Image = GetEmbeddedImage("water.png", 20, 23)
        Dim _iconoArbol As Image = GetEmbeddedImage("tree-icon.png", 24, 24)
        Dim _iconoPasto As Image = GetEmbeddedImage("grass2.png", 26, 20)
        Dim anchoLogo As Integer = 80
        Dim altoLogo As Integer = 140
        If Me.currentPageNumber > 1 Then
            altoLogo = 95
        Else
            wuPixel = DibujarLogoCabaña(ev.Graphics, margenIzq + 5, margenSup + 1, altoLogo * 2, altoLogo - 6, PrintDatosComprador.GetImagenCabañaHorizontal, True)
        End If

        Dim zonaNombreCabaña As New RectangleF(margenIzq + wuPixel + 10, margenSup + 20, ev.MarginBounds.Width - wuPixel - 20, 20)
        ev.Graphics.DrawString(PrintDatosComprador.GetNombreCabaña(), fontSubTitulo, Brushes.DimGray, zonaNombreCabaña, formatoDerecho)

        Dim zonaTitulo As New RectangleF(margenIzq + wuPixel + 10, margenSup + 20 + 25, ev.MarginBounds.Width - wuPixel - 20, 50)

        Dim tituloText As String = PrintTranslator.GetTextFor("_intl_IMP_Potrero_") & " " & Me.currentPotrero.Nombre
        ' The title joins a translated prefix with the paddock name and is shrunk to the width
        ' beside the logo, so long names do not overflow.
        Dim FuenteBestFitTitulo As System.Drawing.Font = PrintingLogicCommon.GetBestFitFont(tituloText, fontTitulo, ev.MarginBounds.Width - wuPixel - 20, ev.Graphics)

        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_IMP_Potrero_") & " " & Me.currentPotrero.Nombre, FuenteBestFitTitulo, Brushes.DimGray, zonaTitulo, formatoDerecho)

        If Me.currentPageNumber = 1 Then
            Dim zonaFecha As New RectangleF(margenIzq + wuPixel + 10, margenSup + altoLogo - 25, ev.MarginBounds.Width - wuPixel - 20, 20)
            ev.Graphics.DrawString(DateTime.Today.ToShortDateString, fontSubTitulo, Brushes.DimGray, zonaFecha, formatoDerecho)
        End If

        Dim posY As Integer = margenSup + altoLogo
        'Imprimo un pequeño divisor.
        Dim rectMid As Rectangle = New Rectangle(margenIzq, posY, ev.MarginBounds.Width - 10, 4)
        Dim brush As New LinearGradientBrush(rectMid, Color.Transparent, Color.DarkGreen, LinearGradientMode.Horizontal)


        'Dibujo 3 columnas, para cada icono.
        Dim anchoColumna As Integer = ev.MarginBounds.Width / 3 / 3
        ' The ratings use the left third of the width, split into three columns of width/9.
        ' Example: with a width of 650 each column is 72, and the icons are centred in them by
        ' subtracting half their width.
        Dim celdaArea As New RectangleF(margenIzq, posY + 5, ev.MarginBounds.Width / 3, 40)
        ev.Graphics.DrawImage(_iconoPasto, New RectangleF(celdaArea.X + (anchoColumna / 2) - 13, celdaArea.Y, 26, 20))
        ev.Graphics.DrawImage(_iconoAgua, New RectangleF(celdaArea.X + anchoColumna + (anchoColumna / 2) - 10, celdaArea.Y, 20, 23))
        ev.Graphics.DrawImage(_iconoArbol, New RectangleF(celdaArea.X + (anchoColumna * 2) + (anchoColumna / 2) - 12, celdaArea.Y, 24, 24))

        ' The rating texts sit 25 below the icons, in the same three columns, using bold header
        ' text.
        Dim celdaPasto As New RectangleF(celdaArea.X, celdaArea.Y + 25, anchoColumna, 20)
        If currentPotrero.NivelDePastura = Potrero.Grado.Bajo Then
            ev.Graphics.DrawString(Me.intlMalo, fontListadoTituloCabecera, Brushes.DarkGreen, celdaPasto, formatoCentrado)
        ElseIf currentPotrero.NivelDePastura = Potrero.Grado.Bueno Then
            ev.Graphics.DrawString(Me.intlBueno, fontListadoTituloCabecera, Brushes.DarkGreen, celdaPasto, formatoCentrado)
        ElseIf currentPotrero.NivelDePastura = Potrero.Grado.Medio Then
            ev.Graphics.DrawString(Me.intlMedio, fontListadoTituloCabecera, Brushes.DarkGreen, celdaPasto, formatoCentrado)
        End If

        celdaPasto.Offset(anchoColumna, 0)

        If currentPotrero.NivelDeAgua = Potrero.Grado.Bajo Then
            ev.Graphics.DrawString(Me.intlMala, fontListadoTituloCabecera, Brushes.DarkGreen, celdaPasto, formatoCentrado)
        ElseIf currentPotrero.NivelDeAgua = Potrero.Grado.Bueno Then
            ev.Graphics.DrawString(Me.intlBuena, fontListadoTituloCabecera, Brushes.DarkGreen, celdaPasto, formatoCentrado)
        ElseIf currentPotrero.NivelDeAgua = Potrero.Grado.Medio Then
            ev.Graphics.DrawString(Me.intlMedia, fontListadoTituloCabecera, Brushes.DarkGreen, celdaPasto, formatoCentrado)
        End If

        celdaPasto.Offset(anchoColumna, 0)

        If currentPotrero.NivelDeSombra = Potrero.Grado.Bajo Then
            ev.Graphics.DrawString(Me.intlMala, fontListadoTituloCabecera, Brushes.DarkGreen, celdaPasto, formatoCentrado)
        ElseIf currentPotrero.NivelDeSombra = Potrero.Grado.Bueno Then
            ev.Graphics.DrawString(Me.intlBuena, fontListadoTituloCabecera, Brushes.DarkGreen, celdaPasto, formatoCentrado)
        ElseIf currentPotrero.NivelDeSombra = Potrero.Grado.Medio Then
            ev.Graphics.DrawString(Me.intlMedia, fontListadoTituloCabecera, Brushes.DarkGreen, celdaPasto, formatoCentrado)
        End If


        'caja de cantidades.
        Dim anchoCelda1 As Integer = ev.MarginBounds.Width * 0.7 / 4
        Dim cantCaballos As Integer
        Dim cantOtros As Integer
        ' Horse count comes from the paddock id, and other animals from the paddock itself. Both
        ' feed the per-hectare figure below.
        cantCaballos = Potrero.GetCantidadCaballos(currentPotrero.idPotrero)
        cantOtros = currentPotrero.CantidadOtrosAnimales


        'Dibujo 6 columnas, 2 para cada texto. 
        Dim celdaCantidades As New RectangleF(celdaArea.Right, posY + 4, anchoCelda1, 25)


        ' The counts block starts at the right edge of the ratings block, with cells of
        ' 0.7·width/4. Example: 650 × 0.7 / 4 = 114. Labels are right-aligned and values
        ' left-aligned, in pairs.
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_P_CABALLOS:_"), fontSubTitulo, Brushes.DarkGreen, celdaCantidades, formatoDerecho)
        celdaCantidades.Offset(anchoCelda1, 0)
        ev.Graphics.DrawString(cantCaballos.ToString, fontSubTitulo, Brushes.Firebrick, celdaCantidades, formatoIzquierdo)
        celdaCantidades.Offset(anchoCelda1, 0)
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_P_OTROS:_"), fontSubTitulo, Brushes.DarkGreen, celdaCantidades, formatoDerecho)
        celdaCantidades.Offset(anchoCelda1, 0)
        ev.Graphics.DrawString(currentPotrero.CantidadOtrosAnimales.ToString, fontSubTitulo, Brushes.Firebrick, celdaCantidades, formatoIzquierdo)


        ' An offset of three cells back and 25 down returns to the first column of the second row,
        ' for area and stocking.
        celdaCantidades.Offset(anchoCelda1 * -3, 25)
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_P_SUPERFICIE:_"), fontSubTitulo, Brushes.DarkGreen, celdaCantidades, formatoDerecho)
        celdaCantidades.Offset(anchoCelda1, 0)
        ev.Graphics.DrawString(currentPotrero.Superficie.ToString("N2") & " Has", fontSubTitulo, Brushes.Firebrick, celdaCantidades, formatoIzquierdo)

        celdaCantidades.Offset(anchoCelda1, 0)
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_P_DOTACION:_"), fontSubTitulo, Brushes.DarkGreen, celdaCantidades, formatoDerecho)
        celdaCantidades.Offset(anchoCelda1, 0)

        ' Here stocking counts horses plus other animals per hectare. A zero or negative area
        ' prints 0.00 instead of dividing.
        If currentPotrero.Superficie > 0 Then
            Dim dotacion As Double
            dotacion = (cantCaballos + cantOtros) / currentPotrero.Superficie
            ev.Graphics.DrawString(dotacion.ToString("N2") & " / Ha", fontSubTitulo, Brushes.Firebrick, celdaCantidades, formatoIzquierdo)
        Else
            Dim dotacion As Double
            dotacion = 0
            ev.Graphics.DrawString(dotacion.ToString("N2") & " / Ha", fontSubTitulo, Brushes.Firebrick, celdaCantidades, formatoIzquierdo)
        End If

        'Ahora el gradiente de divisor.
        Dim rectMid_gradiente As Rectangle = New Rectangle(margenIzq, posY + 50, ev.MarginBounds.Width - 10, 4)
        ' As in the summary, brush2 uses the bounds of rectMid, which share X and width with the
        ' lower divider at posY + 50.
        Dim brush2 As New LinearGradientBrush(rectMid, Color.Transparent, Color.DarkGreen, LinearGradientMode.Horizontal)
        Dim factors() As Single = {0.2F, 0.5F, 1.0F, 0.5F, 0.2F}
        Dim positions() As Single = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        Dim FadeBlend As New Drawing2D.Blend

        FadeBlend.Factors = factors
        FadeBlend.Positions = positions
        brush.Blend = FadeBlend
        brush2.Blend = FadeBlend


        ev.Graphics.FillRectangle(brush, rectMid)
        ev.Graphics.FillRectangle(brush2, rectMid_gradiente)


        ' The table starts 65 below posY, under the divider that ends at posY + 54. contY stays
        ' fixed as the top of the vertical column lines.
        Dim contY As Integer = posY + 65

        'Listado de caballos.
        Dim anchoFila As Integer = 28


        Dim Y_Top As Integer = contY

        ' Columns are laid out from the right edge: observations take the last 300, the entry date
        ' 100, sex 25, and the name the rest. Example: with margenDer 660 they start at 360, 260
        ' and 235.
        Dim posX5 As Single = margenDer - 300


        'Comenzamos columnas por derecha.
        Dim posX4 As Single = posX5 - 100
        Dim posX3 As Single = posX4 - 25

        'Fondo gris celeste

        PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.DimGray, margenIzq, Y_Top, ev.MarginBounds.Width - 10, anchoFila, 13, Color.White, Color.LightSteelBlue, LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)



        ' Column titles are centred over the same spans that the row values use below.
        ev.Graphics.DrawString(intlNOMBRE, fontListadoTituloCabecera, Brushes.Black, New RectangleF(margenIzq + 5, Y_Top, posX3 - margenIzq, anchoFila), formatoCentrado)
        ev.Graphics.DrawString(intlOBSERVACIONES, fontListadoTituloCabecera, Brushes.Black, New RectangleF(posX5, Y_Top, margenDer - posX5, anchoFila), formatoCentrado)
        ev.Graphics.DrawString(intlEntrada.ToUpper, fontListadoTituloCabecera, Brushes.Black, New RectangleF(posX4, Y_Top, posX5 - posX4, anchoFila), formatoCentrado)
        ev.Graphics.DrawString("S", fontListadoTituloCabecera, Brushes.Black, New RectangleF(posX3, Y_Top, posX4 - posX3, anchoFila), formatoCentrado)

        ' Y_Top is the running top of the next row. It moves 28 past the header and 28 per row.
        Y_Top = Y_Top + anchoFila

        ' Rows stop 30 above the bottom margin, where the footer is drawn.
        Dim MaxY As Integer = ev.MarginBounds.Bottom - 30


        Dim rt As DataRow


        ' The horse table is fetched again on each page. DataRowCollection is 0-based, so the
        ' 1-based counter is read as pos - 1.
        dsInventario = Potrero.GetCaballosDelPotrero(currentPotrero.idPotrero)

        Dim pos As Integer
        ' When the paddock has no horses the loop does not run, and the page shows only the header
        ' row of the table.
        For pos = currentListHorse To dsInventario.Tables(0).Rows.Count
            rt = dsInventario.Tables(0).Rows(pos - 1)
            'Estoy en una fila par. Le doy color.
            If currentListHorse Mod 2 = 0 And UsarInterlineadoEnListados Then
                ' currentListHorse moves with pos, so the shading follows the absolute row number
                ' and alternates evenly across page breaks. It is drawn only when
                ' UsarInterlineadoEnListados is on.
                ev.Graphics.FillRectangle(Brushes.Gainsboro, margenIzq, Y_Top, ev.MarginBounds.Width - 10, anchoFila)
            End If
            ev.Graphics.DrawRectangle(Pens.DimGray, New Rectangle(margenIzq, Y_Top, ev.MarginBounds.Width - 10, anchoFila))

            'Obtengo el tamaño mas grande posible para que el String quepa en esa columna.
            Dim fuenteBestFit As Font = PrintingLogicCommon.GetBestFitFont(rt("Nombre").ToUpper, fontDetalle, CType(posX3 - inicioZonaDatosX, Integer), ev.Graphics)

            ' Names are upper-cased and shrunk to fit from inicioZonaDatosX, 10 past the left
            ' margin, to the sex column.
            ev.Graphics.DrawString(rt("Nombre").ToUpper, fuenteBestFit, Brushes.Black, New RectangleF(inicioZonaDatosX, Y_Top, posX3 - inicioZonaDatosX, anchoFila), formatoIzquierdo)

            ' A null entry date leaves the cell empty. Otherwise the date is formatted with
            ' PrintFormatoFecha and shrunk to the 100-wide column minus 2.
            If rt("FechaEntrada") IsNot System.DBNull.Value Then
                Dim fechaEntradaImprimible As String
                Dim fechaEntrada As Date = CType(rt("FechaEntrada"), Date)
                fechaEntradaImprimible = fechaEntrada.ToString(PrintFormatoFecha)
                Dim fuenteBestFit_fechas As Font = PrintingLogicCommon.GetBestFitFont(fechaEntradaImprimible, fontDetalle, CType(posX5 - posX4 - 2, Integer), ev.Graphics)
                ev.Graphics.DrawString(fechaEntradaImprimible, fuenteBestFit_fechas, Brushes.Black, New RectangleF(posX4, Y_Top, posX5 - posX4, anchoFila), formatoCentrado)
            End If


            Dim fuenteBestFitObser As Font = PrintingLogicCommon.GetBestFitFont(rt("Observaciones"), fontDetalle, CType(margenDer - posX5 - 2, Integer), ev.Graphics)
            ev.Graphics.DrawString(rt("Observaciones"), fuenteBestFitObser, Brushes.Black, New RectangleF(posX5 + 2, Y_Top, margenDer - posX5 - 5, anchoFila), formatoIzquierdo)

            ' Only the exact value Hembra prints the female abbreviation. Any other value prints
            ' the male abbreviation.
            If rt("Sexo") = "Hembra" Then
                ev.Graphics.DrawString(intlHembraAbr, fontDetalle, Brushes.Black, New RectangleF(posX3, Y_Top, posX4 - posX3, anchoFila), formatoCentrado)
            Else
                ev.Graphics.DrawString(intlMachoAbr, fontDetalle, Brushes.Black, New RectangleF(posX3, Y_Top, posX4 - posX3, anchoFila), formatoCentrado)
            End If


            Y_Top = Y_Top + anchoFila
            currentListHorse = currentListHorse + 1
            ' The page ends when another 28-unit row would cross MaxY. currentListHorse already
            ' points at the next row, so the following page resumes there.
            If (Y_Top + anchoFila) > MaxY Then
                Exit For
            End If
        Next pos

        ' The three vertical separators run from the table top to the bottom of the last row drawn
        ' on this page.
        If currentPageNumber = 1 Then
            ev.Graphics.DrawLine(Pens.DimGray, posX4, contY, posX4, Y_Top)
            ev.Graphics.DrawLine(Pens.DimGray, posX5, contY, posX5, Y_Top)
            ev.Graphics.DrawLine(Pens.DimGray, posX3, contY, posX3, Y_Top)
        Else
            ev.Graphics.DrawLine(Pens.DimGray, posX4, contY, posX4, Y_Top)
            ev.Graphics.DrawLine(Pens.DimGray, posX5, contY, posX5, Y_Top)
            ev.Graphics.DrawLine(Pens.DimGray, posX3, contY, posX3, Y_Top)
        End If

        DibujarPieDePaginas(ev.Graphics, ev.MarginBounds.Bottom - 30, margenIzq, margenDer)
        ' As in the summary, the trial watermark appears only on real printing.
        If PrintDatosComprador.EsVersionDePrueba And Not Me.estoyEnElPreview Then
            DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        ' While rows remain, only the page counter advances. After the last row the page, row and
        ' paddock counters and the preview flag are reset, so the next run starts at the first row
        ' with printing margins.
        If currentListHorse <= dsInventario.Tables(0).Rows.Count Then
            currentPageNumber = currentPageNumber + 1
            ev.HasMorePages = True
        Else
            currentPageNumber = 1
            ev.HasMorePages = False
            currentListHorse = 1
            currentPotreroID = 1
            estoyEnElPreview = False
        End If
        ' All fonts, icons and brushes made for this page are released, because each page call
        ' creates them again.
        fontTitulo.Dispose()
        fontSubTitulo.Dispose()
        fontDetalle.Dispose()
        fontListadoTituloCabecera.Dispose()
        _iconoAgua.Dispose()
        _iconoArbol.Dispose()
        _iconoPasto.Dispose()
        brush.Dispose()
        brush2.Dispose()

    End Sub

End Class
