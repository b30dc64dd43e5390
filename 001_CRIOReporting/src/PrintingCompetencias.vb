' Prints a horse's competitions as a paged table with date, description and performance columns.
' On the first page it draws the listing header and loads the competitions whose "oidC" matches
' the horse. Every page then draws a shaded title bar and one bordered row per competition until
' the bottom margin is reached. Progress across pages is kept in members not declared here:
' currentPageNumber, currentIterador and genCollection. When the list ends, these counters are
' reset so that a later run starts again from the first item.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Imports GalriRel
Imports CRIOReporting.PrintingLogicCommon

Public Class PrintingCompetencias
    Inherits PrintingBase

    ''' <summary>
    ''' Translated labels are looked up once, at construction, and reused for every page printed by
    ''' this instance.
    ''' </summary>
    Private intlTituloCompetencias As String
    Private intlFecha As String
    Private intlActuacion As String
    Private intlDescripcion As String


    Public Sub New()
        MyBase.New()

        intlTituloCompetencias = PrintTranslator.GetTextFor("_intl_PR_Competencias_")
        intlFecha = PrintTranslator.GetTextFor("_intl_Column_Fecha_")
        intlActuacion = PrintTranslator.GetTextFor("_intl_PR_Actuacion_")
        intlDescripcion = PrintTranslator.GetTextFor("_intl_PR_Descripcion_")
    End Sub

    Public Overrides Sub DoPrintEvent(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

        ' With no horse set, nothing is drawn and HasMorePages keeps its default of False, so the
        ' job ends.
        If Not Me.CaballoEncabezadoDeListado Is Nothing Then
            Me.Competencias_ListaCompetencias(sender, ev)
        End If
    End Sub

    Public Sub Competencias_ListaCompetencias(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

        ' Assumes this is the last page; the flag is set back to True at the end only if a row did
        ' not fit.
        ev.HasMorePages = False
        ev.PageSettings.Landscape = False
        ev.Graphics.SmoothingMode = SmoothingMode.AntiAlias

        '/////////////////////
        '     VARIABLES
        '/////////////////////

        Dim LineNumber, tamañoRecuadroSuperiorDelPrintLabel, medida, posibleMedidaImprimible As Integer

        Dim imprimiendo As Boolean = False
        Dim marginLeft As Single = ev.MarginBounds.Left
        Dim yposition As Integer
        Dim marginRight As Single = ev.MarginBounds.Right
        Dim marginTop As Single = ev.MarginBounds.Top
        ' Columns: the date runs from left+10 to left+100, the description from there to
        ' right-180, and the performance fills the last 180 units.
        Dim posicion4 As Single = marginLeft + 10
        Dim posicionDescripcion As Single = marginLeft + 100
        Dim posicionActuacion As Single = marginRight - 180
        ' Raised 20 units above the margin; the footer is drawn at this y.
        Dim marginBottom As Single = ev.MarginBounds.Bottom - 20
        Dim area As RectangleF
        Dim mensaje As Graphics
        Dim medidasRectangulo As SizeF

        '/////////////////////
        '      FONTS
        '/////////////////////

        Dim largeFont As New Font(nombreFuente, 10, FontStyle.Bold)
        Dim defaultFont As New Font(nombreFuente, 10, FontStyle.Regular)

        ' Height reserved for the listing header on page one, so the table starts at
        ' marginTop+130.
        LineNumber = 120

        Dim filtro As MGFiltro

        '////////////////////////////////////////////////////////////
        ' SI ES LA PRIMER PAGINA DIBUJA EL ENCABEZADO Y CARGA LAS COMPETENCIAS
        '////////////////////////////////////////////////////////////

        If Me.currentPageNumber = 1 Then

            Titulo1DelListado = Me.intlTituloCompetencias.ToUpper
            Titulo2DelListado = PrintingLogicCommon.PrintDatosComprador.GetNombreCabaña()
            Titulo3DelListado = CaballoEncabezadoDeListado.Nombre.ToUpper

            DrawHeaderListado(ev.MarginBounds.Width, LineNumber, marginLeft, marginRight, marginTop, ev.Graphics)

            yposition = marginTop + LineNumber + 10

            ' The collection is loaded only on page one; continuation pages reuse genCollection at
            ' the current currentIterador.
            filtro = New MGFiltro()
            filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, CaballoEncabezadoDeListado.oidCaballo)
            genCollection = CCompetencia.GetCompetencias(filtro)

        Else

            ' Continuation pages have no header and start the table at a fixed y of 50.
            yposition = 50

        End If


        '//////////////////////////////////
        'print label
        '//////////////////////////////////

        tamañoRecuadroSuperiorDelPrintLabel = 30
        PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, marginLeft, yposition, ev.MarginBounds.Width, tamañoRecuadroSuperiorDelPrintLabel, 15, _
           Color.White, Color.LightSteelBlue, LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)


        Dim competencia As CCompetencia
        Dim fuenteActuacion, fuenteFecha As Font

        mensaje = ev.Graphics
        area = New RectangleF(marginLeft + 5, yposition, posicionDescripcion - marginLeft - 10, tamañoRecuadroSuperiorDelPrintLabel)
        mensaje.DrawString(intlFecha, largeFont, Brushes.Black, area, formatoCentrado)

        mensaje = ev.Graphics
        area = New RectangleF(posicionActuacion + 5, yposition, marginRight - posicionActuacion - 10, _
        tamañoRecuadroSuperiorDelPrintLabel)
        mensaje.DrawString(intlActuacion, largeFont, Brushes.Black, area, formatoCentrado)

        mensaje = ev.Graphics
        area = New RectangleF(posicionDescripcion + 5, yposition, posicionActuacion - posicionDescripcion - 10, _
        tamañoRecuadroSuperiorDelPrintLabel)
        mensaje.DrawString(intlDescripcion, largeFont, Brushes.Black, area, formatoCentrado)

        yposition = yposition + tamañoRecuadroSuperiorDelPrintLabel
        ' Top of the first row on this page, used below to recognise a row that is alone on its
        ' page.
        Dim inicioFilas As Integer = yposition


        ' The description column width is used as the wrap width when measuring.
        posibleMedidaImprimible = CInt(posicionActuacion - posicionDescripcion)


        ' currentIterador is 1-based, so items run from 1 through Count inclusive.
        While currentIterador <= genCollection.Count

            competencia = CType(genCollection(currentIterador), CCompetencia)

            ' REALIZO LA CUENTA DEL ALTO QUE DEBE TENER LA CELDA

            medida = 30

            ' The height is measured with the bold font, and 30 is the minimum. A description that
            ' wraps to three 16-unit lines gives a row 48 high.
            medidasRectangulo = ev.Graphics.MeasureString(competencia.Descripcion, largeFont, New SizeF(posibleMedidaImprimible, 1000))

            If medidasRectangulo.Height > medida Then
                medida = CInt(medidasRectangulo.Height)
            End If

            ' A row taller than a whole continuation page is cut to the space left on it.
            If Me.currentPageNumber > 1 AndAlso yposition = inicioFilas AndAlso yposition + medida >= marginBottom Then
                medida = CInt(marginBottom) - yposition - 1
            End If


            ' A row that does not fit leaves currentIterador unchanged, so the same competition
            ' opens the next page.
            If yposition + medida < marginBottom Then

                ' Alternating rows are shaded only when the listing option is on.
                If ((currentIterador Mod 2) = 0) And Me.UsarInterlineadoEnListados Then

                    ev.Graphics.FillRectangle(Brushes.Gainsboro, marginLeft, yposition, ev.MarginBounds.Width, medida)

                End If

                ev.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(marginLeft), yposition, ev.MarginBounds.Width, medida))

                ' fecha
                fuenteFecha = PrintingLogicCommon.GetBestFitFont(competencia.Fecha.Date.ToString(PrintingLogicCommon.PrintFormatoFecha), defaultFont, CInt(posicionDescripcion - posicion4), ev.Graphics)

                mensaje = ev.Graphics
                area = New RectangleF(posicion4, yposition, posicionDescripcion - posicion4, medida)
                mensaje.DrawString(competencia.Fecha.Date.ToString(PrintingLogicCommon.PrintFormatoFecha), fuenteFecha, Brushes.Black, area, formatoCentrado)
                If fuenteFecha IsNot defaultFont Then fuenteFecha.Dispose()

                ' descripcion
                mensaje = ev.Graphics
                area = New RectangleF(posicionDescripcion + 5, yposition, posicionActuacion - posicionDescripcion, medida)
                mensaje.DrawString(competencia.Descripcion.Trim, defaultFont, Brushes.Black, area, formatoIzquierdo)

                ' actuacion
                fuenteActuacion = PrintingLogicCommon.GetBestFitFont(competencia.Actuacion.Trim, defaultFont, CInt(marginRight - posicionActuacion), ev.Graphics)

                mensaje = ev.Graphics
                area = New RectangleF(posicionActuacion + 5, yposition, marginRight - posicionActuacion, medida)
                mensaje.DrawString(competencia.Actuacion.Trim, fuenteActuacion, Brushes.Black, area, formatoIzquierdo)
                If fuenteActuacion IsNot defaultFont Then fuenteActuacion.Dispose()

                yposition = yposition + medida

                currentIterador += 1

            Else
                imprimiendo = True
                Exit While
            End If

        End While


        If Me.currentPageNumber = 1 Then

            ' Column dividers are drawn after the rows, from the top of the title bar to the
            ' bottom of the last row printed.
            ev.Graphics.DrawLine(Pens.Black, posicionDescripcion, marginTop + LineNumber + 10, posicionDescripcion, CSng(yposition))
            ev.Graphics.DrawLine(Pens.Black, posicionActuacion, marginTop + LineNumber + 10, posicionActuacion, CSng(yposition))

        Else

            ev.Graphics.DrawLine(Pens.Black, posicionDescripcion, 50, posicionDescripcion, CSng(yposition))
            ev.Graphics.DrawLine(Pens.Black, posicionActuacion, 50, posicionActuacion, CSng(yposition))

        End If


        ' Drawn on every page.
        DibujarPieDePaginas(ev.Graphics, CInt(marginBottom), CInt(marginLeft), CInt(marginRight))

        ' The demo watermark appears only for a trial copy when not previewing.
        If PrintingLogicCommon.PrintDatosComprador.EsVersionDePrueba() And Not Me.estoyEnElPreview Then
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        If imprimiendo = True Then

            ' Page number and iterator persist to the next PrintPage event.
            Me.currentPageNumber += 1
            ev.HasMorePages = True

        Else

            ' Adds this listing's page count to the running total. It then resets the page and
            ' item counters so that the next print or preview starts fresh.
            globalPageNumber += currentPageNumber
            Me.currentPageNumber = 1

            currentIterador = 1

            ev.HasMorePages = False

            ' Cleared after each complete run, so the following run draws the watermark unless the
            ' preview flag is set again.
            Me.estoyEnElPreview = False

        End If

        ' Both fonts are created per page, so they are released on every page, including
        ' continuation pages.
        largeFont.Dispose()
        defaultFont.Dispose()
    End Sub


End Class
