' Holds the shared state and drawing helpers for report renderers: titles, date range, filter,
' header horse, colour and spacing flags, three StringFormats and the title fonts. Each subclass
' implements DoPrintEvent to draw one page, and uses DrawHeaderListado and DibujarPieDePaginas for
' the common header and footer. The public paging fields are read and reset from outside between
' documents. In a multiple print, PrintingLogic queues several subclasses on one PrintDocument and
' hands globalPageNumber from each finished report to the next, so page numbers continue across
' reports.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports GalriRel

Public MustInherit Class PrintingBase

    Public docToPrint As Printing.PrintDocument

    Private titulo1Listado As String
    Private titulo2Listado As String
    Private titulo3Listado As String
    Private _fechaInicioListado As Date
    Private _fechaFinalListado As Date
    Private _filtroUtilizado As MGFiltro
    Private usarInterlineado As Boolean = True
    Private usarColores As Boolean = True
    Private colorUno As Color
    Private colorDos As Color

    Private caballoEncabezado As CCaballo

    Public estoyEnElPreview As Boolean = True
    ''' <summary>
    ''' The multiple-print driver resets this to 1 after a report's last page, so the same instance
    ''' restarts from the beginning when the document is printed again after a preview.
    ''' </summary>
    Public currentIterador As Integer = 1

    Public currentPageNumber As Integer = 1
    ''' <summary>
    ''' Page offset inherited from reports printed earlier in a multiple print. Zero means the
    ''' footer shows only currentPageNumber.
    ''' </summary>
    Public globalPageNumber As Integer = 0

    Public genCollection As Collection
    Public hayMasHojas As Boolean = False
    Public ImprimirLandscape As Boolean = False
    Public configuracionImpMultiple As MultipleSetupParameters

    ''' <summary>
    ''' The translation is fetched once, when the instance is built, and reused for every footer.
    ''' </summary>
    Private intlPAGINA As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_PAGINA_")
    Private intlVersionDePruebaDe As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_VersionDePruebaDe_")

    Public nombreFuente As String = "Calibri"

    'VARIABLES PUBLICAS
    Public formatoCentrado As New StringFormat
    Public formatoDerecho As New StringFormat
    Public formatoIzquierdo As New StringFormat
    Public fontTitulo1, fontTitulo2, fontTitulo3 As Font

    ''' <summary>
    ''' Set to 1, 2 or 3 by the multiple-print driver to tell apart two or more queued instances of
    ''' the same report class. It stays 0 when the report prints alone.
    ''' </summary>
    Public multiplePrintIndicator As Integer = 0

    ''' <summary>
    ''' The three formats all centre text vertically and differ only in horizontal alignment. The
    ''' title fonts depend on nombreFuente as it is when the instance is built.
    ''' </summary>
    Public Sub New()

        formatoCentrado.Alignment = StringAlignment.Center
        formatoCentrado.LineAlignment = StringAlignment.Center
        formatoDerecho.Alignment = StringAlignment.Far
        formatoDerecho.LineAlignment = StringAlignment.Center
        formatoIzquierdo.Alignment = StringAlignment.Near
        formatoIzquierdo.LineAlignment = StringAlignment.Center

        'Fonts
        fontTitulo1 = New Font(nombreFuente, 26, FontStyle.Bold)
        fontTitulo2 = New Font(nombreFuente, 12, FontStyle.Bold)
        fontTitulo3 = New Font(nombreFuente, 16, FontStyle.Bold)
    End Sub


    Public Property FiltroUtilizado() As MGFiltro
        Get
            Return _filtroUtilizado
        End Get
        Set(ByVal value As MGFiltro)
            _filtroUtilizado = value
        End Set
    End Property
    Public Property FechaInicio() As Date
        Get
            Return _fechaInicioListado
        End Get
        Set(ByVal value As Date)
            _fechaInicioListado = value
        End Set
    End Property
    Public Property FechaFin() As Date
        Get
            Return _fechaFinalListado
        End Get
        Set(ByVal value As Date)
            _fechaFinalListado = value
        End Set
    End Property

    Public Property CaballoEncabezadoDeListado() As CCaballo
        Get
            Return caballoEncabezado
        End Get
        Set(ByVal value As CCaballo)
            caballoEncabezado = value
        End Set
    End Property
    Public Property Titulo1DelListado() As String
        Get
            Return titulo1Listado
        End Get
        Set(ByVal value As String)
            titulo1Listado = value
        End Set
    End Property
    Public Property Titulo2DelListado() As String
        Get
            Return titulo2Listado
        End Get
        Set(ByVal value As String)
            titulo2Listado = value
        End Set
    End Property
    Public Property Titulo3DelListado() As String
        Get
            Return titulo3Listado
        End Get
        Set(ByVal value As String)
            titulo3Listado = value
        End Set
    End Property

    Public Property UsarInterlineadoEnListados() As Boolean
        Get
            Return usarInterlineado
        End Get
        Set(ByVal value As Boolean)
            usarInterlineado = value
        End Set
    End Property

    Public Property UsarColoresDeFondo() As Boolean
        Get
            Return usarColores
        End Get
        Set(ByVal value As Boolean)
            usarColores = value
        End Set
    End Property

    Public Property ColorArriba() As Color
        Get
            Return colorUno
        End Get
        Set(ByVal value As Color)
            colorUno = value
        End Set
    End Property
    Public Property ColorAbajo() As Color
        Get
            Return colorDos
        End Get
        Set(ByVal value As Color)
            colorDos = value
        End Set
    End Property

    Public Property PrintingDocument() As Printing.PrintDocument
        Get
            Return docToPrint
        End Get
        Set(ByVal value As Printing.PrintDocument)
            docToPrint = value
        End Set
    End Property

    ''' <summary>
    ''' Called once per page. The implementation must set ev.HasMorePages, because the
    ''' multiple-print driver reads it to decide when to move to the next queued report.
    ''' </summary>
    Public MustOverride Sub DoPrintEvent(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

    ''' <summary>
    ''' Scales the logo to the header height, then right-aligns four text rows in the space to its
    ''' right. That space starts at leftMargin + newWidth + 10 and is anchoHoja - newWidth - 20
    ''' wide. The rows are Titulo2 at +5, Titulo1 at +30, Titulo3 at +70, and today's date 25 above
    ''' the header's bottom.
    ''' </summary>
    Public Sub DrawHeaderListado(ByVal anchoHoja As Integer, ByVal altoEncabezado As Integer, ByVal leftMargin As Integer, ByVal rightMargin As Integer, ByVal topMargin As Integer, ByVal canvas As Graphics)
        Dim fontFechaHoy As New Font(nombreFuente, 10, FontStyle.Regular)
        canvas.SmoothingMode = SmoothingMode.HighQuality

        Dim minif As New StringFormat
        minif.Alignment = StringAlignment.Far
        minif.LineAlignment = StringAlignment.Center

        ' imagen Caballeriza con un ancho distinto
        Dim imggg As Image = PrintingLogicCommon.PrintDatosComprador.GetImagenCabañaHorizontal
        ' Keeps the logo's aspect ratio at the header height. For example, a 400x100 image with
        ' altoEncabezado 100 gives newWidth 400, and the Double result is rounded into an Integer.
        Dim newWidth As Integer = (imggg.Width * altoEncabezado) / imggg.Height
        ' The box is 5 taller than the computed width requires, so for a wide logo the height
        ' clamp in DibujarLogoCabaña does not trigger. The logo fills newWidth, and the returned
        ' height is ignored.
        DibujarLogoCabaña(canvas, leftMargin, topMargin, newWidth, altoEncabezado + 5, imggg, False)

        Dim rect As RectangleF
        Dim header2Rect As RectangleF
        ' Header 2 (linea superior)
        header2Rect = New RectangleF(leftMargin + newWidth + 10, topMargin + 5, anchoHoja - newWidth - 20, 20)
        canvas.DrawString(Titulo2DelListado, fontTitulo2, Brushes.DimGray, header2Rect, minif)

        ' Segunda linea
        Dim line2Rect As New RectangleF(leftMargin + newWidth + 10, topMargin + 5 + 25, anchoHoja - newWidth - 20, 40)
        canvas.DrawString(Titulo1DelListado, fontTitulo1, Brushes.DimGray, line2Rect, minif)

        'Tercera Linea
        Dim line3Rect As New RectangleF(leftMargin + newWidth + 10, topMargin + 5 + 25 + 40, anchoHoja - newWidth - 20, 25)
        canvas.DrawString(Titulo3DelListado, fontTitulo3, Brushes.DimGray, line3Rect, minif)

        'Fecha de Impresión
        rect = New RectangleF(leftMargin + newWidth + 10, topMargin + altoEncabezado - 25, anchoHoja - newWidth - 20, 20)
        canvas.DrawString(Date.Today.ToString(PrintingLogicCommon.PrintFormatoFecha), fontTitulo2, Brushes.DimGray, rect, minif)

        fontFechaHoy.Dispose()
        minif.Dispose()
    End Sub

    ''' <summary>
    ''' Fits pImage into a pAncho x pAlto box without distorting it. A wide or square image fills
    ''' the width, is clamped to pAlto if it grows too tall, and is left-aligned. When
    ''' centradaVerticalmente is set, it is also pushed to the bottom of the box. A tall image fills
    ''' the height and is centred horizontally. The function returns the drawn width when
    ''' centradaVerticalmente is set, otherwise the drawn height.
    ''' </summary>
    Public Function DibujarLogoCabaña(ByVal g As Graphics, ByVal pCoordX As Integer, ByVal pCoordY As Integer, ByVal pAncho As Integer, ByVal pAlto As Integer, ByVal pImage As Image, ByVal centradaVerticalmente As Boolean) As Integer
        Dim w As Single
        Dim h As Single
        Dim x As Integer
        Dim y As Integer
        Dim imgToPaint As Image

        Dim tamañoImagen As New Size
        tamañoImagen = pImage.Size
        Dim dRatio As Double
        dRatio = 0.0
        If tamañoImagen.Width >= tamañoImagen.Height Then
            'primero calculo ratio del siguiente modo (tam real dividido entrada)
            dRatio = tamañoImagen.Height / tamañoImagen.Width 'parejo porque ancho>alto
            w = pAncho  'fijo ancho a la pagina mas solo tomo el multiplicador
            h = pAncho * dRatio
            'obtengo la base o x
            'si va a estar justificada a la derecha y tiene el alto maximo sacarlo.
            If h > pAlto Then
                'paso el limite, el ancho tiene que resultar del siguiente modo (h / ratio)
                Dim wCalc As Single
                ' Shrinks the width by the same factor the height was clamped. For example, pAncho
                ' 300 with a 2:1 image gives h 150, and pAlto 100 then gives w = 300*100/150 = 200
                ' and h = 100.
                wCalc = ((pAncho * pAlto) / h)
                w = wCalc
                h = pAlto
            End If
            x = pCoordX
            If centradaVerticalmente Then
                y = pCoordY + pAlto - h
            Else
                y = pCoordY
            End If
        ElseIf tamañoImagen.Width < tamañoImagen.Height Then
            dRatio = tamañoImagen.Width / tamañoImagen.Height
            h = pAlto  'fijo alto y solo tomo el multiplicador
            w = h * dRatio
            ' Centres horizontally. For example, pAncho 200, pAlto 100 and a 50x100 image give h
            ' 100 and w 50, so x = pCoordX + 100 - 25 = pCoordX + 75.
            x = pCoordX + ((pAncho / 2) - (w / 2))
            y = pCoordY
        End If
        ' GetThumbnailImage takes integer sizes, so w and h are rounded here. Only the thumbnail
        ' is disposed; pImage stays with the caller.
        imgToPaint = pImage.GetThumbnailImage(w, h, Nothing, Nothing)
        g.DrawImage(imgToPaint, x, y, w, h)
        imgToPaint.Dispose()

        If centradaVerticalmente Then
            Return w
        Else
            Return h
        End If
    End Function

    ''' <summary>
    ''' Draws a rule across the page at yBottom. Below it, the page number is right-aligned and the
    ''' footer text is left-aligned. All three fonts are created per call and disposed at the end.
    ''' </summary>
    Public Sub DibujarPieDePaginas(ByVal g As Graphics, ByVal yBottom As Integer, ByVal leftM As Integer, ByVal rightM As Integer)
        Dim footerFont As New Font(nombreFuente, 10.0F, FontStyle.Bold)
        Dim footerFont2 As New Font(nombreFuente, 9.0F, FontStyle.Regular)
        Dim fontVencimiento As New Font("Consolas", 8.0F, FontStyle.Bold)

        g.DrawLine(Pens.Black, leftM, yBottom, rightM, yBottom)
        Dim stringSize As SizeF
        Dim cadena As String = intlPAGINA & " " & currentPageNumber
        ' The page number is placed at rightM minus this measured width minus 5. In multiple mode,
        ' when globalPageNumber > 0 and configuracionImpMultiple is set, the printed number is the
        ' sum of both counters. Because + binds tighter than &, the sum is computed before
        ' joining, so offset 3 with page 2 prints 5.
        stringSize = g.MeasureString(cadena, footerFont)
        ' NEW: para imprimir multiple
        If Me.globalPageNumber > 0 And Not Me.configuracionImpMultiple Is Nothing Then
            ' si
            g.DrawString(intlPAGINA & " " & Me.globalPageNumber + Me.currentPageNumber, footerFont, Brushes.DimGray, rightM - stringSize.Width - 5, yBottom + 5)
        Else
            ' NO
            g.DrawString(intlPAGINA & " " & currentPageNumber, footerFont, Brushes.DimGray, rightM - stringSize.Width - 5, yBottom + 5)
        End If

        ' The trial-version branch always uses the default footer text and adds a second line in
        ' Consolas 8 at yBottom + 17. Otherwise a non-empty custom footer replaces the default.
        If PrintingLogicCommon.PrintDatosComprador.EsVersionDePrueba = True Then
            g.DrawString(PrintingLogicCommon.PrintDatosComprador.FooterReporte, footerFont, Brushes.DimGray, leftM, yBottom + 2)
            g.DrawString(PrintingLogicCommon.PrintDatosComprador.WebDorriNor, fontVencimiento, Brushes.DimGray, leftM, yBottom + 17)
        Else
            If PrintingLogicCommon.PrintFooterReporteCustom.Length = 0 Then
                g.DrawString(PrintingLogicCommon.PrintDatosComprador.FooterReporte, footerFont, Brushes.DimGray, leftM, yBottom + 2)
            Else
                g.DrawString(PrintingLogicCommon.PrintFooterReporteCustom, footerFont, Brushes.DimGray, leftM, yBottom + 2)
            End If

        End If

        footerFont.Dispose()
        footerFont2.Dispose()
        fontVencimiento.Dispose()
    End Sub

End Class
