' Draws one horse's reproduction reports one page at a time from a PrintDocument's PrintPage
' event: a waiting list of service requests, reproductive evaluations for females, and semen
' collections with their doses for males. DoPrintEvent picks the report from
' multiplePrintIndicator and the horse's sex, and each report method draws exactly one page per
' call. The methods share state held by PrintingBase. genCollection is loaded only on page 1,
' currentIterador is the 1-based index of the next record to draw and survives between calls, and
' currentPageNumber chooses between the full header and a bare continuation page starting at y =
' 50. When a record does not fit, the method sets HasMorePages so the same record is retried on
' the next call, and after the last record it resets the counters for the next job.
Option Explicit On

Imports System.Drawing
Imports GalriRel
Imports System.Drawing.Drawing2D

''' <summary>
''' Every report method expects currentPageNumber and currentIterador to be 1 when a job starts, and
''' each one sets both back to 1 after drawing its last page, so the next preview or print starts
''' clean.
''' </summary>
Public Class PrintingReproduction : Inherits PrintingBase

    ''' <summary>
    ''' These captions are resolved through the translator once, when an instance is created,
    ''' because field initializers run in the constructor. A language change after that is not
    ''' picked up by an existing instance.
    ''' </summary>
    Private intlTituloListaEspera As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_ListaDeEspera_")
    Private intlFecha As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_Column_Fecha_")
    Private intlTipoServ As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_Column_TipoServicio_")
    Private intlPrecioOf As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_Column_PrecioOfrecido_")
    Private intlCliente As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_Column_Cliente_")
    Private intlTituloColectas As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_ColectaSemen_")
    Private intlDescartada As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Descartada_")
    Private intlDisponible As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Disponible_")
    Private intlEnviada As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Enviada_")
    Private intlFechaEnvio As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_Column_FechaDeEnvío_")
    Private intlDestinatario As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_Column_Destinatario_")
    Private intlPrecio As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_Column_Precio_")
    Private intlDosis As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Dosis:_")
    Private intlDiluyente As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Diluyente:_")
    Private intlObs As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Obs:_")
    Private intlResponsable As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Responsable:_")
    Private intlEstado As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_Column_Estado_")
    Private intlTituloEvalRep As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_EvaluacionReproductiva_")
    Private intlUtero As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Útero:_")
    Private intlVagina As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Vagina:_")
    Private intlOvulo As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Ovulo_")
    Private intlFoliculo As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Folículo_")
    Private intlPreñada As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Preñada_")
    Private intlVacia As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Vacía_")
    Private intlReabsorcion As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Reabsorción_")
    Private intlAborto As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_Aborto_")
    ''' <summary>
    ''' The OI and OD captions are also measured in the evaluation report, so each ovary value can
    ''' start just after its own caption's width.
    ''' </summary>
    Private intlOI As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_OI:_")
    Private intlOD As String = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_REP_OD:_")

    ''' <summary>
    ''' Dispatch runs on every PrintPage event, so the choice must stay the same across all pages of
    ''' a job. Values of multiplePrintIndicator other than 1 and 2 draw nothing and leave
    ''' HasMorePages as it was set by the caller.
    ''' </summary>
    Public Overrides Sub DoPrintEvent(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' Value 2 always prints the waiting list, whatever the horse's sex.
        If multiplePrintIndicator = 2 Then
            Reproduccion_ListaDeEspera(sender, ev)
        ElseIf multiplePrintIndicator = 1 Then
            ' Si el caballo es HEMBRA .- Imprimir la evaluacion reproductiva
            If CaballoEncabezadoDeListado IsNot Nothing AndAlso CaballoEncabezadoDeListado.Sexo.ToUpper = "HEMBRA" Then
                ' Sexo is upper-cased before the comparison, so any casing of "hembra" selects the
                ' evaluation report. A horse that is Nothing, or of any other sex, goes to the
                ' collections branch.
                Reproduccion_EvaluacionReproductiva(sender, ev)
            Else ' Sino Imprimir las colectas
                ' Males and any non-"HEMBRA" value get the semen collection report.
                Reproduccion_ColectasSemen(sender, ev)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws one page of the waiting list as a table with five columns: date, service type, offered
    ''' price, client and status. Page 1 adds the report header and loads the list. Every page draws
    ''' the column caption band and then as many 30-unit rows as fit above yAbajo. Unlike the other
    ''' report methods, it also copies the more-pages result into hayMasHojas.
    ''' </summary>
    Public Sub Reproduccion_ListaDeEspera(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        'Indico que no hay mas Hojas 
        ev.HasMorePages = False
        'Defino Antialas para los graficos
        ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        'Defino el tamano de las fuentes
        Dim f_Title, f_Normal As Font
        'Inicio el indicador de nueva pagina en false
        Dim newPage As Boolean = False

        ' Both fonts use the base class's font family at 10 points. The bold one is for column
        ' captions and the regular one is the starting size for cell text.
        f_Title = New Drawing.Font(nombreFuente, 10, FontStyle.Bold)
        f_Normal = New Drawing.Font(nombreFuente, 10, FontStyle.Regular)

        ' Defino las coordenadas
        Dim xIzq As Single = ev.MarginBounds.Left()
        Dim xDer As Single = ev.MarginBounds.Right()
        Dim yArriba As Single = ev.MarginBounds.Top()
        Dim xAComentario As Single = xIzq + 10
        ' Fijo el espacio final de la pagina
        Dim yAbajo As Single = ev.MarginBounds.Bottom() - 20

        ' Defino las posiciones horizontales del listado
        Dim xFecha = xIzq
        ' Column left edges are fixed offsets from the left margin. With a left margin of 100 and
        ' a right margin of 750, the edges are Fecha 100, Tipo 180, Precio 310, Cliente 460 and
        ' Estado 650. That gives widths of 80, 130, 150, 190 and 100, so only the client column
        ' grows or shrinks with the paper width.
        Dim xTipoServ = xFecha + 80
        Dim xPrecioOf = xTipoServ + 130
        Dim xCliente = xPrecioOf + 150
        ' Estado is anchored to the right margin, so its width is always 100 and the client column
        ' absorbs any change in page width.
        Dim xEstado = xDer - 100


        'Establezco los Tamaños para los Rectangulos
        Dim ySuperior As Integer
        ' Height of the caption band, and the amount ySuperior advances after it is drawn.
        Dim alturaEncabezado As Integer = 30

        ' Vertical space reserved on page 1 for the block drawn by DrawHeaderListado. The table
        ' starts 10 units below it.
        Dim heigth_Cab As Integer = 120
        Dim currentEsperas As EsperaReproductor

        'Si es la pagina numero 1 dibujo el Encabezado de Datos
        If currentPageNumber = 1 Then
            ' The three titles must be assigned before DrawHeaderListado, which draws them into
            ' the header block.
            Titulo1DelListado = intlTituloListaEspera.ToUpper
            Titulo2DelListado = PrintingLogicCommon.PrintDatosComprador.GetNombreCabaña()
            Titulo3DelListado = CaballoEncabezadoDeListado.Nombre.ToUpper

            ' The header is drawn only on page 1. Continuation pages have no header and start the
            ' table at y = 50.
            DrawHeaderListado(ev.MarginBounds.Width, heigth_Cab, CInt(xIzq), CInt(xDer), CInt(yArriba), ev.Graphics)

            ' Defino la posicion de los encabezados
            ySuperior = yArriba + heigth_Cab + 10

            ' Traigo la Genetica disponible para el Caballo
            Dim filtro As New MGFiltro
            ' By default, only waiting-list entries whose oidC equals the header horse's
            ' oidCaballo are listed.
            filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, CaballoEncabezadoDeListado.oidCaballo)
            ' A multiple print lists only the dates chosen in its window.
            If configuracionImpMultiple IsNot Nothing AndAlso configuracionImpMultiple.FiltroListaEspera IsNot Nothing Then filtro = configuracionImpMultiple.FiltroListaEspera
            ' The query runs only on page 1. Later pages keep reading the same genCollection from
            ' currentIterador onward, so changes to the data during printing do not reach later
            ' pages.
            genCollection = EsperaReproductor.GetListaDeEspera(filtro)
        Else ' Si no es la primera pagina
            ' The value 50 is absolute page coordinates, not relative to the margins. The vertical
            ' rules at the end use the same 50 to match.
            ySuperior = 50
        End If

        ' The caption band is a rectangle rounded only on top, with a white to light steel blue
        ' vertical gradient, drawn across the full margin width.
        PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, xIzq, ySuperior, _
                                 ev.MarginBounds.Width, alturaEncabezado, _
                                 15, Color.White, Color.LightSteelBlue, _
                                 LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)

        ' Escribo los encabezados
        ev.Graphics.DrawString(intlFecha, f_Title, Brushes.Black, New RectangleF(xFecha + 5, ySuperior, xTipoServ - xFecha - 10, alturaEncabezado), formatoCentrado)
        ' Each caption box starts 5 units right of its column edge and is 10 units narrower than
        ' the column, which keeps the centered text clear of the vertical rules.
        ev.Graphics.DrawString(intlTipoServ, f_Title, Brushes.Black, New RectangleF(xTipoServ + 5, ySuperior, xPrecioOf - xTipoServ - 10, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(intlPrecioOf, f_Title, Brushes.Black, New RectangleF(xPrecioOf + 5, ySuperior, xCliente - xPrecioOf - 10, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(intlCliente, f_Title, Brushes.Black, New RectangleF(xCliente + 5, ySuperior, xEstado - xCliente - 10, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(intlEstado, f_Title, Brushes.Black, New RectangleF(xEstado + 5, ySuperior, xDer - xEstado - 10, alturaEncabezado), formatoCentrado)
        ' Rows start directly under the caption band.
        ySuperior += alturaEncabezado
        ' The loop resumes from currentIterador, so on page 2 and later it continues with the
        ' first record that did not fit before.
        While currentIterador <= genCollection.Count
            ' Item is read 1-based, which matches currentIterador starting at 1.
            currentEsperas = CType(genCollection.Item(currentIterador), EsperaReproductor)

            Dim fontPajilla, fAuxiliar As Font
            Dim altPajillaAux As Integer
            Dim nombrePajillaAux As String
            Dim precioAuxiliar As Double
            Dim tipoServicio As Integer
            Dim fechaAux As Date

            ' Establezco la altura de la linea comun
            altPajillaAux = 30

            ' Verifico que no se me termine la pagina
            If ySuperior + altPajillaAux < yAbajo Then
                ' Antes de dibujar la linea chequeo si corresponde
                ' dibujar el rectangulo para emular interlinear
                If (currentIterador Mod 2 = 0) And UsarInterlineadoEnListados = True Then
                    ' With row shading enabled, even-numbered records get a Gainsboro background.
                    ' The parity comes from the global record index, so the alternation carries on
                    ' across page breaks.
                    ev.Graphics.FillRectangle(Brushes.Gainsboro, xIzq, ySuperior, ev.MarginBounds.Width(), altPajillaAux)
                End If

                ' Dibujo rectangulo adyacente al anterior
                ev.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(xIzq), ySuperior, ev.MarginBounds.Width, altPajillaAux))

                ' The time part is dropped, so only the day is formatted with the shared date
                ' format.
                fechaAux = currentEsperas.Fecha.Date
                nombrePajillaAux = fechaAux.ToString(PrintingLogicCommon.PrintFormatoFecha)
                ' GetBestFitFont is given the whole 80-unit date column, so the date font may
                ' change for each row while the other columns keep f_Normal.
                fontPajilla = PrintingLogicCommon.GetBestFitFont(nombrePajillaAux, f_Normal, xTipoServ - xFecha, ev.Graphics)
                ev.Graphics.DrawString(nombrePajillaAux, fontPajilla, _
                                       Brushes.Black, New RectangleF(xFecha, ySuperior, xTipoServ - xFecha, altPajillaAux), formatoCentrado)

                tipoServicio = currentEsperas.TipoDeServicio
                ' The caption comes from a translation key built from the numeric service type.
                ' For example, type 2 gives the key "_intl_TipoServicio_2_".
                ev.Graphics.DrawString(PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_TipoServicio_" & tipoServicio.ToString() & "_"), f_Normal, Brushes.Black, New RectangleF(xTipoServ + 5, ySuperior, xPrecioOf - xTipoServ - 7, altPajillaAux), formatoCentrado)

                precioAuxiliar = currentEsperas.PrecioOfrecido
                ' N2 formats with two decimals and group separators from the current culture. For
                ' example, 1500 becomes "1,500.00" under en-US. The value is right-aligned so
                ' decimals line up.
                ev.Graphics.DrawString(precioAuxiliar.ToString("N2"), f_Normal, Brushes.Black, New RectangleF(xPrecioOf + 5, ySuperior, xCliente - xPrecioOf - 7, altPajillaAux), formatoDerecho)

                ' The client name is trimmed both before fitting and before drawing, so the fitted
                ' font matches the text that is actually drawn.
                fAuxiliar = PrintingLogicCommon.GetBestFitFont(currentEsperas.Cliente.Trim, f_Normal, xEstado - xCliente - 3, ev.Graphics)
                ev.Graphics.DrawString(currentEsperas.Cliente.Trim, fAuxiliar, Brushes.Black, New RectangleF(xCliente + 5, ySuperior, xEstado - xCliente - 7, altPajillaAux), formatoIzquierdo)

                ' EnEspera chooses between the pending caption and the ready caption for the
                ' status column.
                If currentEsperas.EnEspera Then
                    ev.Graphics.DrawString(PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_ListaPendiente_"), f_Normal, Brushes.Black, New RectangleF(xEstado + 5, ySuperior, xDer - xEstado - 7, altPajillaAux), formatoCentrado)
                Else
                    ev.Graphics.DrawString(PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_ListaListo_"), f_Normal, Brushes.Black, New RectangleF(xEstado + 5, ySuperior, xDer - xEstado - 7, altPajillaAux), formatoCentrado)
                End If

                ' Incremento la posicion vertical
                ySuperior += altPajillaAux
                ' Incremento el iterador
                currentIterador += 1
            Else ' Quie decir que tengo que hacer una nueva pagina
                ' currentIterador is not advanced here, so this record becomes the first row of
                ' the next page.
                newPage = True
                Exit While
            End If
        End While

        ' Dibujo las verticales
        ' Si es la primera pagina
        If currentPageNumber = 1 Then
            ' The inner vertical rules run from the top of the caption band to the bottom of the
            ' last row drawn. The outer edges come from each row's rectangle, so no rule is drawn
            ' at the left or right margin.
            ev.Graphics.DrawLine(Pens.Black, xCliente, yArriba + heigth_Cab + 10, xCliente, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xEstado, yArriba + heigth_Cab + 10, xEstado, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xPrecioOf, yArriba + heigth_Cab + 10, xPrecioOf, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xTipoServ, yArriba + heigth_Cab + 10, xTipoServ, CInt(ySuperior))
        Else ' Si no es la primera pagina
            ' On continuation pages the rules start at the fixed y = 50 where the caption band was
            ' drawn.
            ev.Graphics.DrawLine(Pens.Black, xCliente, 50, xCliente, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xEstado, 50, xEstado, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xPrecioOf, 50, xPrecioOf, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xTipoServ, 50, xTipoServ, CInt(ySuperior))
        End If

        ' Imprimo el pie 
        DibujarPieDePaginas(ev.Graphics, yAbajo, CInt(xIzq), CInt(xDer))

        'Avisos de Prueba
        If PrintingLogicCommon.PrintDatosComprador.EsVersionDePrueba() And estoyEnElPreview = False Then
            ' The demo watermark is added to printed pages of a trial installation, but not while
            ' the preview is rendering.
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        ' Returning HasMorePages = True makes the print system raise PrintPage again, which calls
        ' back into DoPrintEvent for the next page.
        If newPage Then
            currentPageNumber += 1
            ev.HasMorePages = True
            hayMasHojas = True
        Else ' Si hice la ultima imprimo la pag. final
            ' The pages of this report are added to globalPageNumber before the per-report
            ' counters reset, so a later report in the same run continues the overall count.
            globalPageNumber += currentPageNumber
            currentPageNumber = 1
            currentIterador = 1
            ev.HasMorePages = False
            hayMasHojas = False
            estoyEnElPreview = False
        End If
    End Sub
    
    ''' <summary>
    ''' Draws the same five-column waiting-list table as Reproduccion_ListaDeEspera, with the same
    ''' geometry and paging. The differences are that the title key is looked up on each call, the
    ''' query is always filtered by the header horse only, and hayMasHojas is never changed.
    ''' </summary>
    Public Sub Reproduccion_Servicios(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        'Indico que no hay mas Hojas 
        ev.HasMorePages = False
        'Defino Antialas para los graficos
        ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        'Defino el tamano de las fuentes
        Dim f_Title, f_Normal As Font
        'Inicio el indicador de nueva pagina en false
        Dim newPage As Boolean = False

        f_Title = New Drawing.Font(nombreFuente, 10, FontStyle.Bold)
        f_Normal = New Drawing.Font(nombreFuente, 10, FontStyle.Regular)

        ' Defino las coordenadas
        Dim xIzq As Single = ev.MarginBounds.Left()
        Dim xDer As Single = ev.MarginBounds.Right()
        Dim yArriba As Single = ev.MarginBounds.Top()
        Dim xAComentario As Single = xIzq + 10
        ' Fijo el espacio final de la pagina
        Dim yAbajo As Single = ev.MarginBounds.Bottom() - 20

        ' Defino las posiciones horizontales del listado
        Dim xFecha = xIzq
        Dim xTipoServ = xFecha + 80
        Dim xPrecioOf = xTipoServ + 130
        Dim xCliente = xPrecioOf + 150
        Dim xEstado = xDer - 100


        'Establezco los Tamaños para los Rectangulos
        Dim ySuperior As Integer
        Dim alturaEncabezado As Integer = 30

        Dim heigth_Cab As Integer = 120
        Dim currentEsperas As EsperaReproductor

        'Si es la pagina numero 1 dibujo el Encabezado de Datos
        If currentPageNumber = 1 Then
            Titulo1DelListado = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_ListaDeEspera_").ToUpper
            Titulo2DelListado = PrintingLogicCommon.PrintDatosComprador.GetNombreCabaña()
            Titulo3DelListado = CaballoEncabezadoDeListado.Nombre.ToUpper

            DrawHeaderListado(ev.MarginBounds.Width, heigth_Cab, CInt(xIzq), CInt(xDer), CInt(yArriba), ev.Graphics)

            ' Defino la posicion de los encabezados
            ySuperior = yArriba + heigth_Cab + 10

            ' Traigo la Genetica disponible para el Caballo
            Dim filtro As New MGFiltro
            filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, CaballoEncabezadoDeListado.oidCaballo)
            ' No override filter is consulted here, so every waiting-list entry for the horse is
            ' listed.
            genCollection = EsperaReproductor.GetListaDeEspera(filtro)
        Else ' Si no es la primera pagina
            ' Continuation pages start at absolute y = 50, matching the vertical rules drawn
            ' below.
            ySuperior = 50
        End If


        PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, xIzq, ySuperior, _
                                 ev.MarginBounds.Width, alturaEncabezado, _
                                 15, Color.White, Color.LightSteelBlue, _
                                 LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)

        ' Escribo los encabezados
        ev.Graphics.DrawString(intlFecha, f_Title, Brushes.Black, New RectangleF(xFecha + 5, ySuperior, xTipoServ - xFecha - 10, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(intlTipoServ, f_Title, Brushes.Black, New RectangleF(xTipoServ + 5, ySuperior, xPrecioOf - xTipoServ - 10, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(intlPrecioOf, f_Title, Brushes.Black, New RectangleF(xPrecioOf + 5, ySuperior, xCliente - xPrecioOf - 10, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(intlCliente, f_Title, Brushes.Black, New RectangleF(xCliente + 5, ySuperior, xEstado - xCliente - 10, alturaEncabezado), formatoCentrado)
        ev.Graphics.DrawString(intlEstado, f_Title, Brushes.Black, New RectangleF(xEstado + 5, ySuperior, xDer - xEstado - 10, alturaEncabezado), formatoCentrado)
        ySuperior += alturaEncabezado
        ' The loop resumes from the shared index, so a record that did not fit on the previous
        ' page is drawn first here.
        While currentIterador <= genCollection.Count
            currentEsperas = CType(genCollection.Item(currentIterador), EsperaReproductor)

            Dim fontPajilla, fAuxiliar As Font
            Dim altPajillaAux As Integer
            Dim nombrePajillaAux As String
            Dim precioAuxiliar As Double
            Dim tipoServicio As Integer
            Dim fechaAux As Date

            ' Establezco la altura de la linea comun
            altPajillaAux = 30

            ' Verifico que no se me termine la pagina
            If ySuperior + altPajillaAux < yAbajo Then
                ' Antes de dibujar la linea chequeo si corresponde
                ' dibujar el rectangulo para emular interlinear
                If (currentIterador Mod 2 = 0) And UsarInterlineadoEnListados = True Then
                    ' Even-numbered records get the Gainsboro band when row shading is enabled,
                    ' counted across pages.
                    ev.Graphics.FillRectangle(Brushes.Gainsboro, xIzq, ySuperior, ev.MarginBounds.Width(), altPajillaAux)
                End If

                ' Dibujo rectangulo adyacente al anterior
                ev.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(xIzq), ySuperior, ev.MarginBounds.Width, altPajillaAux))

                fechaAux = currentEsperas.Fecha.Date
                nombrePajillaAux = fechaAux.ToString(PrintingLogicCommon.PrintFormatoFecha)
                fontPajilla = PrintingLogicCommon.GetBestFitFont(nombrePajillaAux, f_Normal, xTipoServ - xFecha, ev.Graphics)
                ev.Graphics.DrawString(nombrePajillaAux, fontPajilla, _
                                       Brushes.Black, New RectangleF(xFecha, ySuperior, xTipoServ - xFecha, altPajillaAux), formatoCentrado)

                tipoServicio = currentEsperas.TipoDeServicio
                ' The service type is shown through its translated caption, keyed by its numeric
                ' value.
                ev.Graphics.DrawString(PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_TipoServicio_" & tipoServicio.ToString() & "_"), f_Normal, Brushes.Black, New RectangleF(xTipoServ + 5, ySuperior, xPrecioOf - xTipoServ - 7, altPajillaAux), formatoCentrado)

                precioAuxiliar = currentEsperas.PrecioOfrecido
                ev.Graphics.DrawString(precioAuxiliar.ToString("N2"), f_Normal, Brushes.Black, New RectangleF(xPrecioOf + 5, ySuperior, xCliente - xPrecioOf - 7, altPajillaAux), formatoDerecho)

                fAuxiliar = PrintingLogicCommon.GetBestFitFont(currentEsperas.Cliente.Trim, f_Normal, xEstado - xCliente - 3, ev.Graphics)
                ev.Graphics.DrawString(currentEsperas.Cliente.Trim, fAuxiliar, Brushes.Black, New RectangleF(xCliente + 5, ySuperior, xEstado - xCliente - 7, altPajillaAux), formatoIzquierdo)

                If currentEsperas.EnEspera Then
                    ev.Graphics.DrawString(PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_ListaPendiente_"), f_Normal, Brushes.Black, New RectangleF(xEstado + 5, ySuperior, xDer - xEstado - 7, altPajillaAux), formatoCentrado)
                Else
                    ev.Graphics.DrawString(PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_ListaListo_"), f_Normal, Brushes.Black, New RectangleF(xEstado + 5, ySuperior, xDer - xEstado - 7, altPajillaAux), formatoCentrado)
                End If

                ' Incremento la posicion vertical
                ySuperior += altPajillaAux
                ' Incremento el iterador
                currentIterador += 1
            Else ' Quie decir que tengo que hacer una nueva pagina
                ' The record is not consumed, so it is retried on the next page.
                newPage = True
                Exit While
            End If
        End While

        ' Dibujo las verticales
        ' Si es la primera pagina
        If currentPageNumber = 1 Then
            ' The rules span from the caption band down to the last row drawn on this page.
            ev.Graphics.DrawLine(Pens.Black, xCliente, yArriba + heigth_Cab + 10, xCliente, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xEstado, yArriba + heigth_Cab + 10, xEstado, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xPrecioOf, yArriba + heigth_Cab + 10, xPrecioOf, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xTipoServ, yArriba + heigth_Cab + 10, xTipoServ, CInt(ySuperior))
        Else ' Si no es la primera pagina
            ev.Graphics.DrawLine(Pens.Black, xCliente, 50, xCliente, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xEstado, 50, xEstado, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xPrecioOf, 50, xPrecioOf, CInt(ySuperior))
            ev.Graphics.DrawLine(Pens.Black, xTipoServ, 50, xTipoServ, CInt(ySuperior))
        End If

        ' Imprimo el pie 
        DibujarPieDePaginas(ev.Graphics, yAbajo, CInt(xIzq), CInt(xDer))

        'Avisos de Prueba
        If PrintingLogicCommon.PrintDatosComprador.EsVersionDePrueba() And estoyEnElPreview = False Then
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        ' Requests another page through HasMorePages. hayMasHojas is left unchanged by this
        ' method.
        If newPage Then
            currentPageNumber += 1
            ev.HasMorePages = True
        Else ' Si hice la ultima imprimo la pag. final
            ' Adds this report's pages to the global count, then resets the per-report counters
            ' and the preview flag.
            globalPageNumber += currentPageNumber
            currentPageNumber = 1
            currentIterador = 1
            ev.HasMorePages = False
            estoyEnElPreview = False
        End If
    End Sub

    ''' <summary>
    ''' Draws one page of reproductive evaluations. Each record is a block with a rounded date and
    ''' vet box on the left, two columns of findings (left and right ovary, uterus, vagina), a row
    ''' of checked statuses, and an observations box whose height grows with the text. The block
    ''' height is measured before drawing, so a block is only drawn when it fits whole. Otherwise it
    ''' moves to the next page.
    ''' </summary>
    Public Sub Reproduccion_EvaluacionReproductiva(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        'Indico que no hay mas Hojas 
        ev.HasMorePages = False
        'Defino Antialas para los graficos
        ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        'Defino el tamano de las fuentes
        Dim f_Title, f_Normal, f_Note As Font, img As Image
        'Inicio el indicador de nueva pagina en false
        Dim newPage As Boolean = False

        f_Title = New Drawing.Font(nombreFuente, 10, FontStyle.Bold)
        f_Normal = New Drawing.Font(nombreFuente, 10, FontStyle.Regular)
        f_Note = New Drawing.Font(nombreFuente, 10, FontStyle.Italic)

        ' A 16 by 16 check image from the embedded resources is drawn next to each status that is
        ' set.
        img = PrintingLogicCommon.GetEmbeddedImage("CheckSmall.gif", 16, 16)

        ' Defino las coordenadas
        Dim xIzq As Single = ev.MarginBounds.Left()
        Dim xDer As Single = ev.MarginBounds.Right()
        Dim yArriba As Single = ev.MarginBounds.Top()
        ' anchoPag is the printable width and drives the column widths and the width of the
        ' observations box.
        Dim anchoPag As Single = ev.MarginBounds.Width()
        Dim xAComentario As Single = xIzq + 10
        ' Fijo el espacio final de la pagina
        Dim yAbajo As Single = ev.MarginBounds.Bottom() - 20

        Dim ySuperior As Integer
        Dim alturaEncabezado, altura, altTotalEvolRep As Integer
        Dim ancho, anchoRxE, x, xDer2 As Integer
        ' Space reserved on page 1 for the DrawHeaderListado block.
        Dim heigth_Cab As Integer = 120

        'Si es la pagina numero 1 dibujo el Encabezado de Datos
        If currentPageNumber = 1 Then
            ' The titles must be set before DrawHeaderListado draws them.
            Titulo1DelListado = intlTituloEvalRep.ToUpper
            Titulo2DelListado = PrintingLogicCommon.PrintDatosComprador.GetNombreCabaña()
            Titulo3DelListado = CaballoEncabezadoDeListado.Nombre.ToUpper

            DrawHeaderListado(ev.MarginBounds.Width, heigth_Cab, CInt(xIzq), CInt(xDer), CInt(yArriba), ev.Graphics)

            ' Defino la posicion de los encabezados
            ySuperior = yArriba + heigth_Cab + 10
            ' Dibujo la linea decorativa
            Dim rctEncabezado As Rectangle = New Rectangle(CInt(xIzq), CInt(ySuperior), CInt(anchoPag), 4)
            ' The decorative rule is 4 units high, with a horizontal gradient from transparent to
            ' dim gray.
            Dim lgBrush As New Drawing2D.LinearGradientBrush(rctEncabezado, Color.Transparent, Color.DimGray, LinearGradientMode.Horizontal)
            Dim blendLinea As New Blend()
            ' The blend factors are symmetric, 0.2 at both edges and 1 at the center. The rule is
            ' darkest in the middle and fades toward both margins.
            blendLinea.Factors = New Single() {0.2F, 0.5F, 1, 0.5F, 0.2F}
            blendLinea.Positions = New Single() {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
            lgBrush.Blend = blendLinea
            ev.Graphics.FillRectangle(lgBrush, rctEncabezado)
            ' The first block starts 20 units below the decorative rule.
            ySuperior += 20

            ' Traigo los controles reproductivos para el Caballo
            Dim filtro As New MGFiltro
            filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, CaballoEncabezadoDeListado.oidCaballo)
            ' Loaded only on page 1. Later pages keep reading this collection from
            ' currentIterador.
            genCollection = ControlReproductivo.GetControlesReproductivos(filtro)

        Else ' Si no es la primera pagina
            ySuperior = 50
        End If

        ' Altura de las lineas de la grilla
        alturaEncabezado = 10
        ' The date box is 125 wide and 40 high. The value 10 in alturaEncabezado is used here as a
        ' horizontal gap between columns.
        anchoRxE = 125
        altura = 40
        ' Splits the space right of the date box into two equal finding columns. For example, with
        ' anchoPag = 650, (650 - (125 + 20)) / 2 = 252.5, which CInt rounds to the even value 252.
        ancho = CInt((anchoPag - (anchoRxE + 2 * alturaEncabezado)) / 2)
        ' The left findings column starts after the date box plus one gap. With a left margin of
        ' 100 this is 100 + 125 + 10 = 235.
        x = CInt(xIzq + anchoRxE + alturaEncabezado)
        ' The right findings column starts one gap after the left column. Continuing the example,
        ' 235 + 252 + 10 = 497, and it ends at 749, next to the right margin of 750.
        xDer2 = x + ancho + alturaEncabezado

        ' Dibujo los resultados de las Evaluaciones Reproductivas
        While currentIterador <= genCollection.Count
            Dim nombrePajillaAux As String
            Dim fontPajilla, fontVeterinario As Font
            Dim currentControlRep As ControlReproductivo
            ' Records are read 1-based from the shared index, so a block that did not fit before
            ' is drawn first on this page.
            currentControlRep = CType(genCollection.Item(currentIterador), ControlReproductivo)
            Dim AltObsOI, AltObsEvoRep As Integer
            Dim anchoUt, anchoVagina As Integer
            ' Each status slot is a 100-wide label with 20 units in front of it for the check
            ' image.
            Dim anchoEstado As Integer = 100
            Dim rctStFoll As RectangleF
            ' Antes de imprimir chequeo la altura minima
            ' La altura minima es del Encabezado de resultados + 2 filas
            ' + 20 para evitar que el tamano de los rectangulos
            ' resultado queden por debajo del umbral de usar el interlineado 0

            ' Calculo la altura de la OBS
            AltObsOI = CInt(ev.Graphics.MeasureString(intlObs, f_Title, New SizeF(200, 20)).Width)
            ' The observations are measured in the italic note font, using the width left after
            ' the "Obs:" label (stored in AltObsOI) and a 200-high layout area. This measured
            ' height sizes both the box and the block.
            AltObsEvoRep = CInt(ev.Graphics.MeasureString(currentControlRep.Observaciones, f_Note, New SizeF(anchoPag - AltObsOI - 4, 200)).Height)
            ' Empty or short observations still get a 20-high box, so every block is at least 100
            ' high.
            If AltObsEvoRep < 20 Then AltObsEvoRep = 20
            ' The 60 covers the two findings rows and the status row. The observations box starts
            ' at offset 65, and the last 20 is the gap before the next block. For example, a
            ' 35-high observation gives 60 + 35 + 20 = 115.
            altTotalEvolRep = 60 + AltObsEvoRep + 20

            ' Si no me quedo sin espacio
            If ySuperior + altTotalEvolRep < yAbajo Then
                ' Dibujo la fecha
                PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Drawing.Pens.Black, xIzq, ySuperior, anchoRxE, altura, 5, Color.Peru, Color.White, LinearGradientMode.ForwardDiagonal)

                ' Only the date part is printed, in the shared date format.
                Dim FechaAux As Date = currentControlRep.Fecha.Date
                nombrePajillaAux = FechaAux.ToString(PrintingLogicCommon.PrintFormatoFecha)
                fontPajilla = PrintingLogicCommon.GetBestFitFont(nombrePajillaAux, f_Title, anchoRxE, ev.Graphics)
                ' The date fills the top half of the 40-high box, with a font fitted to the 125
                ' width. The bottom half holds the vet name.
                ev.Graphics.DrawString(nombrePajillaAux, fontPajilla, Brushes.Black, New RectangleF(xIzq, ySuperior + 2, anchoRxE, altura / 2), formatoCentrado)

                ' Dibujo el nombre Veterinario 
                fontVeterinario = PrintingLogicCommon.GetBestFitFont(currentControlRep.Veterinario, f_Normal, anchoRxE - 2, ev.Graphics)
                ' The vet name is fitted to a width 2 less than the box, so it stays inside the
                ' box outline.
                ev.Graphics.DrawString(currentControlRep.Veterinario, fontVeterinario, Brushes.Black, _
                New RectangleF(xIzq + 1, ySuperior + altura / 2, anchoRxE - 2, altura / 2), formatoCentrado)

                ' Dibujo el encabezado OI y el resultado
                Dim w1 = CInt(ev.Graphics.MeasureString(intlOI, f_Title, New SizeF(200, 20)).Width)
                ' Each finding is drawn as a bold caption followed by its value. The value starts
                ' at the caption's measured width plus 2, so captions of different lengths in
                ' other languages still line up.
                ev.Graphics.DrawString(intlOI, f_Title, Brushes.Black, New RectangleF(x, ySuperior, ancho, 20), formatoIzquierdo)
                ' The value box is the column width minus the caption width and 4 units of
                ' padding, so long values stop at the column edge.
                ev.Graphics.DrawString(currentControlRep.OvarioIzquierdo, f_Normal, Brushes.Black, New RectangleF(x + w1 + 2, ySuperior, ancho - w1 - 4, 20), formatoIzquierdo)
                ' Dibujo el encabezado OD y el resultado
                Dim w2 = CInt(ev.Graphics.MeasureString(intlOD, f_Title, New SizeF(200, 20)).Width)
                ' The right ovary uses the same caption-then-value layout as the left one, but in
                ' the right column.
                ev.Graphics.DrawString(intlOD, f_Title, Brushes.Black, New RectangleF(xDer2, ySuperior, ancho, 20), formatoIzquierdo)
                ev.Graphics.DrawString(currentControlRep.OvarioDerecho, f_Normal, Brushes.Black, New RectangleF(xDer2 + w2 + 2, ySuperior, ancho - w2 - 4, 20), formatoIzquierdo)
                ' Dibujo el encabezado Utero y el resultado
                anchoUt = CInt(ev.Graphics.MeasureString(intlUtero, f_Title, New SizeF(200, 20)).Width)
                ' Uterus and vagina form the second row, 20 units below the ovaries, in the same
                ' two columns.
                ev.Graphics.DrawString(intlUtero, f_Title, Brushes.Black, New RectangleF(x, ySuperior + 20, ancho, 20), formatoIzquierdo)
                ev.Graphics.DrawString(currentControlRep.Utero, f_Normal, Brushes.Black, New RectangleF(x + anchoUt + 2, ySuperior + 20, ancho - anchoUt - 4, 20), formatoIzquierdo)
                ' Dibujo el encabezado Vagina y el resultado
                anchoVagina = CInt(ev.Graphics.MeasureString(intlVagina, f_Title, New SizeF(200, 20)).Width)
                ' The vagina caption is measured on its own so its value starts right after it.
                ev.Graphics.DrawString(intlVagina, f_Title, Brushes.Black, New RectangleF(xDer2, ySuperior + 20, ancho, 20), formatoIzquierdo)
                ev.Graphics.DrawString(currentControlRep.Vagina, f_Normal, Brushes.Black, New RectangleF(xDer2 + anchoVagina + 2, ySuperior + 20, ancho - anchoVagina - 4, 20), formatoIzquierdo)

                ' Estableces las coordenadas de los rect de estados
                ' Desarme los estados porque son todos 2 columnas
                rctStFoll = New Rectangle(CInt(x + 20), ySuperior + 40 + 2, anchoEstado, 20)

                ' Statuses are packed left to right, and only the ones that are set take a slot.
                ' The check image sits 20 units left of each label. For example, if only Folículo
                ' and Preñada are set, their labels start at x + 20 and x + 140.
                If currentControlRep.StatusFoliculo Then
                    ev.Graphics.DrawImage(img, rctStFoll.X - 20, ySuperior + 40 + 2, 16, 16)
                    ev.Graphics.DrawString(intlFoliculo, f_Title, Brushes.Black, rctStFoll, formatoIzquierdo)
                    ' Moves the slot right by 120 (20 for the image plus 100 for the label) for
                    ' the next status that is set.
                    rctStFoll.Offset(20 + anchoEstado, 0)
                End If

                If currentControlRep.StatusOvulo Then
                    ev.Graphics.DrawImage(img, rctStFoll.X - 20, ySuperior + 40 + 2, 16, 16)
                    ev.Graphics.DrawString(intlOvulo, f_Title, Brushes.Black, rctStFoll, formatoIzquierdo)
                    rctStFoll.Offset(20 + anchoEstado, 0)
                End If

                ' Every status row is drawn at offset 42 from the top of the block.
                If currentControlRep.StatusPreñada Then
                    ev.Graphics.DrawImage(img, rctStFoll.X - 20, ySuperior + 40 + 2, 16, 16)
                    ev.Graphics.DrawString(intlPreñada, f_Title, Brushes.Black, rctStFoll, formatoIzquierdo)
                    rctStFoll.Offset(20 + anchoEstado, 0)
                End If

                If currentControlRep.StatusVacia Then
                    ev.Graphics.DrawImage(img, rctStFoll.X - 20, ySuperior + 40 + 2, 16, 16)
                    ev.Graphics.DrawString(intlVacia, f_Title, Brushes.Black, rctStFoll, formatoIzquierdo)
                    rctStFoll.Offset(20 + anchoEstado, 0)
                End If

                If currentControlRep.StatusAborto Then
                    ev.Graphics.DrawImage(img, rctStFoll.X - 20, ySuperior + 40 + 2, 16, 16)
                    ev.Graphics.DrawString(intlAborto, f_Title, Brushes.Black, rctStFoll, formatoIzquierdo)
                    rctStFoll.Offset(20 + anchoEstado, 0)
                End If

                ' Reabsorción is the last status checked, so the slot is not moved after it.
                If currentControlRep.StatusReabsorcion Then
                    ev.Graphics.DrawImage(img, rctStFoll.X - 20, ySuperior + 40 + 2, 16, 16)
                    ev.Graphics.DrawString(intlReabsorcion, f_Title, Brushes.Black, rctStFoll, formatoIzquierdo)
                End If
                ' The observations caption is drawn at offset 65, the height already counted in
                ' altTotalEvolRep.
                ev.Graphics.DrawString(intlObs, f_Title, Brushes.Black, New RectangleF(xIzq, ySuperior + 65, ancho, 20), formatoIzquierdo)
                ' The gray rounded box uses the same width and measured height that were used to
                ' size the block. Its outline therefore fits the text that is drawn inside it.
                PrintingLogicCommon.DrawRoundRect(ev.Graphics, Pens.Gray, xIzq + AltObsOI + 2, ySuperior + 65, anchoPag - AltObsOI - 4, AltObsEvoRep, 3)
                ev.Graphics.DrawString(currentControlRep.Observaciones, f_Note, Brushes.Black, New RectangleF(xIzq + AltObsOI + 2, ySuperior + 65, anchoPag - AltObsOI - 4, AltObsEvoRep), formatoIzquierdo)
                ' Incremento la posicion vertical en la altura de la linea + altura de la fila de Obligatorios
                ySuperior = ySuperior + altTotalEvolRep
                ' Incremento el iterador
                currentIterador += 1
            Else ' Quie decir que tengo que hacer una nueva pagina
                ' The block is kept in the collection for the next page, which starts at y = 50.
                newPage = True
                Exit While
            End If
        End While

        ' Imprimo el pie 
        DibujarPieDePaginas(ev.Graphics, yAbajo, CInt(xIzq), CInt(xDer))

        'Avisos de Prueba
        If PrintingLogicCommon.PrintDatosComprador.EsVersionDePrueba() And estoyEnElPreview = False Then
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        ' A new page is requested while records remain. Otherwise this report's page count is
        ' added to globalPageNumber and the shared counters reset.
        If newPage Then
            currentPageNumber += 1
            ev.HasMorePages = True
        Else ' Si hice la ultima imprimo la pag. final
            globalPageNumber += currentPageNumber
            currentPageNumber = 1
            currentIterador = 1
            ev.HasMorePages = False
            estoyEnElPreview = False
        End If
    End Sub

    ''' <summary>
    ''' Draws one page of semen collections. Each record is a block with a rounded date and
    ''' dose-count box, the responsible person and diluent, an observations box, and, when doses
    ''' exist, a grid with one row per dose showing status, send date, recipient and price. The
    ''' block height is measured first so it is drawn whole. A block taller than an entire
    ''' continuation page is cut to fit it with a clipping region, which is cleared before the
    ''' footer is drawn.
    ''' </summary>
    Public Sub Reproduccion_ColectasSemen(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        'Indico que no hay mas Hojas 
        ev.HasMorePages = False
        'Defino Antialas para los graficos
        ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        'Defino el tamano de las fuentes
        Dim f_Title, f_Normal, f_Note As Font, img As Image
        'Inicio el indicador de nueva pagina en false
        Dim newPage As Boolean = False

        f_Title = New Drawing.Font(nombreFuente, 10, FontStyle.Bold)
        f_Normal = New Drawing.Font(nombreFuente, 10, FontStyle.Regular)
        f_Note = New Drawing.Font(nombreFuente, 10, FontStyle.Italic)

        ' This is the same embedded check image used in the evaluation report.
        img = PrintingLogicCommon.GetEmbeddedImage("CheckSmall.gif", 16, 16)

        ' Defino las coordenadas
        Dim xIzq As Single = ev.MarginBounds.Left()
        Dim xDer As Single = ev.MarginBounds.Right()
        Dim yArriba As Single = ev.MarginBounds.Top()
        Dim anchoPag As Single = ev.MarginBounds.Width()
        ' xSubIzq is the left edge of the dose grid. xSubDer is where the responsible and diluent
        ' lines start, to the right of the date box.
        Dim xSubIzq, xSubDer As Integer
        Dim xAComentario As Single = xIzq + 10
        ' Fijo el espacio final de la pagina
        Dim yAbajo As Single = ev.MarginBounds.Bottom() - 20

        Dim ySuperior As Integer
        Dim alturaEncabezado, altura, anchoRxP, anchoSubP, altOBSPajilla As Integer
        ' Space reserved on page 1 for the DrawHeaderListado block.
        Dim heigth_Cab As Integer = 120

        'Si es la pagina numero 1 dibujo el Encabezado de Datos
        If currentPageNumber = 1 Then
            ' The titles must be set before DrawHeaderListado draws them.
            Titulo1DelListado = intlTituloColectas.ToUpper
            Titulo2DelListado = PrintingLogicCommon.PrintDatosComprador.GetNombreCabaña()
            Titulo3DelListado = CaballoEncabezadoDeListado.Nombre.ToUpper

            DrawHeaderListado(ev.MarginBounds.Width, heigth_Cab, CInt(xIzq), CInt(xDer), CInt(yArriba), ev.Graphics)

            ' Defino la posicion de los encabezados
            ySuperior = CInt(yArriba + heigth_Cab + 10)
            ' Dibujo la linea decorativa
            Dim rctEncabezado As Rectangle = New Rectangle(CInt(xIzq), CInt(ySuperior), CInt(anchoPag), 4)
            ' A decorative gradient rule, darkest at the center, separates the header from the
            ' first collection.
            Dim lgBrush As New Drawing2D.LinearGradientBrush(rctEncabezado, Color.Transparent, Color.DimGray, LinearGradientMode.Horizontal)
            Dim blendLinea As New Blend()
            blendLinea.Factors = New Single() {0.2F, 0.5F, 1, 0.5F, 0.2F}
            blendLinea.Positions = New Single() {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
            lgBrush.Blend = blendLinea
            ev.Graphics.FillRectangle(lgBrush, rctEncabezado)
            ySuperior += 20

            ' Traigo las colectas de semen para el Caballo
            Dim filtro As New MGFiltro
            filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, CaballoEncabezadoDeListado.oidCaballo)
            ' Loaded only on page 1. Later pages continue reading this collection from
            ' currentIterador.
            genCollection = Colecta.GetColectas(filtro)


        Else ' Si no es la primera pagina
            ySuperior = 50
        End If

        ' Altura de las lineas de la grilla
        alturaEncabezado = 10
        ' The date box is 125 wide and 40 high. The dose grid is indented 20 units, and each dose
        ' row and the grid caption are 20 high.
        anchoRxP = 125
        altura = 40
        anchoSubP = 20
        altOBSPajilla = 20
        xSubIzq = CInt(xIzq + anchoSubP)
        ' With a left margin of 100, the grid starts at 120 and the responsible and diluent lines
        ' start at 100 + 125 + 10 = 235.
        xSubDer = CInt(xIzq + anchoRxP + alturaEncabezado)

        ' AltObsC holds the width of the "Obs:" caption. altTotalC is the full height of the
        ' current block.
        Dim AltObsC, altTotalC As Integer

        ' Dibujo las Dosis
        While currentIterador <= genCollection.Count
            ' Each iteration draws one collection. Records come from the shared 1-based index.
            Dim nombrePajillaAux As String
            Dim fontPajilla, fontDosis As Font
            Dim currentColecta As Colecta
            Dim AltObsColect As Integer
            ' The height stays 0 for collections without doses, so no grid space is reserved for
            ' them.
            Dim altRectDosis As Integer = 0
            currentColecta = CType(genCollection.Item(currentIterador), Colecta)

            ' Antes de imprimir chequeo la altura minima
            ' La altura minima es del Encabezado de la dosis mas dos dosis
            AltObsC = CInt(ev.Graphics.MeasureString(intlObs, f_Title, New SizeF(200, 20)).Width)
            ' The observations are measured in italic within the width left after the caption, and
            ' this height is shared by the box and the block total.
            AltObsColect = CInt(ev.Graphics.MeasureString(currentColecta.Observaciones, f_Note, New SizeF(anchoPag - AltObsC - 4, 200)).Height)
            ' A collection with empty or short observations still gets a 20-high observations box.
            If AltObsColect < 20 Then AltObsColect = 20
            If currentColecta.CantidadDosis > 0 Then
                ' One extra row is reserved for the grid caption. For example, 3 doses give 20 ×
                ' (3 + 1) = 80.
                altRectDosis = altOBSPajilla * (currentColecta.CantidadDosis + 1)
            End If

            ' This is the 40-high date box, then the observations, then the grid, plus 30 for
            ' spacing. For example, 3 doses with 20 of observations give 40 + 20 + 80 + 30 = 170.
            altTotalC = altura + AltObsColect + altRectDosis + 30
            ' A collection taller than a whole continuation page is cut to the space left on it.
            If currentPageNumber > 1 AndAlso ySuperior = 50 AndAlso ySuperior + altTotalC >= yAbajo Then
                ' Only the first block on a continuation page can reach this step. Its height is
                ' shrunk so the fit test below passes. For example, with yAbajo = 1030 the height
                ' becomes 1030 - 50 - 1 = 979, and 50 + 979 = 1029 is less than 1030.
                altTotalC = CInt(yAbajo) - ySuperior - 1
                ' The clip stops the grid rows past the shortened height from being drawn. Because
                ' the cut block fills the page, the next record fails the fit test and starts a
                ' new page.
                ev.Graphics.SetClip(New RectangleF(xIzq, ySuperior, anchoPag, altTotalC))
            End If
            ' Chequeo que no me haya quedado sin espacio en el printer
            If ySuperior + altTotalC < yAbajo Then
                ' FechaAux is reused for the collection date and for each dose's send date.
                Dim FechaAux As Date

                ' Escribo la fecha de la colecta
                PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Drawing.Pens.Black, xIzq, ySuperior, anchoRxP, altura, 5, Color.Peru, Color.White, LinearGradientMode.ForwardDiagonal)
                ' Only the date part of the collection date is printed.
                FechaAux = currentColecta.Fecha.Date
                nombrePajillaAux = FechaAux.ToString(PrintingLogicCommon.PrintFormatoFecha)
                fontPajilla = PrintingLogicCommon.GetBestFitFont(nombrePajillaAux, f_Title, anchoRxP, ev.Graphics)
                ' The date fills the top half of the date box, with a font fitted to its 125
                ' width.
                ev.Graphics.DrawString(nombrePajillaAux, fontPajilla, Brushes.Black, New RectangleF(xIzq, ySuperior + 2, anchoRxP, altura / 2), formatoCentrado)

                ' The dose count caption and number are fitted as one string to the box width
                ' minus 2, so both share one font size.
                fontDosis = PrintingLogicCommon.GetBestFitFont(intlDosis & " " & currentColecta.CantidadDosis.ToString, f_Normal, anchoRxP - 2, ev.Graphics)
                ev.Graphics.DrawString(intlDosis & " " & currentColecta.CantidadDosis.ToString, fontDosis, Brushes.Black, New RectangleF(xIzq + 1, ySuperior + (altura / 2), anchoRxP - 2, altura / 2), formatoCentrado)

                ' The responsible caption is measured so its value starts 2 units after it.
                Dim w1 = CInt(ev.Graphics.MeasureString(intlResponsable, f_Title, New SizeF(300, 20)).Width)
                ev.Graphics.DrawString(intlResponsable, f_Title, Brushes.Black, New RectangleF(xSubDer, ySuperior, w1 + 2, 20), formatoIzquierdo)
                ' The value boxes are as wide as the whole page minus the caption width, so they
                ' reach past the right margin. Text that long runs to the page edge rather than
                ' wrapping at the margin.
                ev.Graphics.DrawString(currentColecta.Responsable, f_Normal, Brushes.Black, New RectangleF(xSubDer + w1 + 2, ySuperior, anchoPag - w1 - 4, 20), formatoIzquierdo)

                Dim w2 = CInt(ev.Graphics.MeasureString(intlDiluyente, f_Title, New SizeF(300, 20)).Width)
                ev.Graphics.DrawString(intlDiluyente, f_Title, Brushes.Black, New RectangleF(xSubDer, ySuperior + 20, w2 + 2, 20), formatoIzquierdo)
                ' The diluent line sits 20 units below the responsible line, with the same
                ' caption-then-value layout.
                ev.Graphics.DrawString(currentColecta.Diluyente, f_Normal, Brushes.Black, New RectangleF(xSubDer + w2 + 2, ySuperior + 20, anchoPag - w2 - 4, 20), formatoIzquierdo)

                ' The observations start at offset 45, below the two text lines and the 40-high
                ' date box.
                ev.Graphics.DrawString(intlObs, f_Title, Brushes.Black, New RectangleF(xIzq, ySuperior + 45, AltObsC + 2, 20), formatoIzquierdo)
                ' The box outline and the text use the width and height measured earlier, so the
                ' outline matches the space counted in altTotalC.
                PrintingLogicCommon.DrawRoundRect(ev.Graphics, Pens.Gray, xIzq + AltObsC + 2, ySuperior + 45, anchoPag - AltObsC - 4, AltObsColect, 3)
                ev.Graphics.DrawString(currentColecta.Observaciones, f_Note, Brushes.Black, New RectangleF(xIzq + AltObsC + 2, ySuperior + 45, anchoPag - AltObsC - 4, AltObsColect), formatoIzquierdo)

                ' The dose grid is built only for collections that report doses, matching the
                ' space reserved for it.
                If currentColecta.CantidadDosis > 0 Then
                    Dim filtro As New MGFiltro
                    Dim xEstado, xEnviada, xDestinatario, xPrecio As Integer
                    Dim currentPajilla As Pajilla
                    Dim precio As Double
                    Dim nroPajilla As Integer
                    Dim coll As Collection

                    ' The doses are fetched per collection on each page call, using the
                    ' collection's idColecta.
                    filtro.agregarCondicion("idColecta", MGFiltro.Operador.Igual, currentColecta.idColecta)
                    ' The loop below reads items 1 through CantidadDosis, so it relies on this
                    ' query returning at least that many doses. Collection.Item throws for an
                    ' index outside the collection.
                    coll = Pajilla.GetPajillas(filtro)

                    ' The first dose row starts below the observations plus a 10-unit gap and the
                    ' 20-high caption row. With 20 of observations this is ySuperior + 95.
                    Dim yDosisAux As Integer = CInt(ySuperior + 45 + AltObsColect + 10 + altOBSPajilla)

                    ' The steel-blue backing covers the caption row and all dose rows, starting 25
                    ' units inside the grid. Only its caption band stays visible after the white
                    ' rows are drawn over it.
                    PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.SteelBlue, CInt(xSubIzq + 25), CInt(yDosisAux - altOBSPajilla), anchoPag - anchoSubP - 25, CInt((currentColecta.CantidadDosis + 1) * altOBSPajilla), 5, Color.SteelBlue, Color.SteelBlue, LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Redondeado)
                    ' The white body covers only the dose rows. It starts 25 units further left
                    ' than the backing to make room for the dose-number column.
                    PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Gray, xSubIzq, yDosisAux, anchoPag - anchoSubP, CInt(currentColecta.CantidadDosis * altOBSPajilla), 5, Color.White, Color.White, LinearGradientMode.BackwardDiagonal, PrintingLogicCommon.TipoDeRectangulo.Redondeado)

                    ' Dibujo las columnas de la grilla
                    xEstado = xSubIzq + 25
                    ' Column edges from the earlier example are Estado 145, Enviada 265 and
                    ' Destinatario 355. Precio is anchored at the right margin minus 120, which is
                    ' 630, so the recipient column takes any spare width.
                    xEnviada = xEstado + 120
                    xDestinatario = xEnviada + 90
                    ' Anchoring Precio to xDer keeps the price column 120 wide on any paper size.
                    xPrecio = CInt(xDer - 120)
                    ' Encabezados
                    ev.Graphics.DrawString(intlEstado, f_Title, Brushes.White, New RectangleF(xEstado, yDosisAux - altOBSPajilla, xEnviada - xEstado, altOBSPajilla), formatoCentrado)
                    ' Grid captions are drawn in white on the steel-blue band, each centered over
                    ' its column.
                    ev.Graphics.DrawString(intlFechaEnvio, f_Title, Brushes.White, New RectangleF(xEnviada, yDosisAux - altOBSPajilla, xDestinatario - xEnviada, altOBSPajilla), formatoCentrado)
                    ev.Graphics.DrawString(intlDestinatario, f_Title, Brushes.White, New RectangleF(xDestinatario, yDosisAux - altOBSPajilla, xPrecio - xDestinatario, altOBSPajilla), formatoCentrado)
                    ev.Graphics.DrawString(intlPrecio, f_Title, Brushes.White, New RectangleF(xPrecio, yDosisAux - altOBSPajilla, xDer - xPrecio, altOBSPajilla), formatoCentrado)
                    ' Dibujo cada componente del Array de pajillas
                    For nroPajilla = 1 To currentColecta.CantidadDosis
                        ' Doses are drawn in the order the query returned them, numbered 1 to
                        ' CantidadDosis.
                        currentPajilla = CType(coll.Item(nroPajilla), Pajilla)
                        ' Escribo el numero de Dosis
                        ev.Graphics.DrawString(nroPajilla.ToString, f_Normal, Brushes.Black, New RectangleF(xSubIzq, yDosisAux + (altOBSPajilla * (nroPajilla - 1)), xEstado - xSubIzq, altOBSPajilla), formatoCentrado)
                        ' Coloco el estado disponible, enviada o descartada
                        If currentPajilla.Estado = Pajilla.EstadoPajilla.Enviada Then
                            ' Only the three known states print a caption. Any other state leaves
                            ' the status cell empty.
                            ev.Graphics.DrawString(intlEnviada, f_Normal, Brushes.Black, New RectangleF(xEstado, yDosisAux + (altOBSPajilla * (nroPajilla - 1)), xEnviada - xEstado, altOBSPajilla), formatoCentrado)
                        ElseIf currentPajilla.Estado = Pajilla.EstadoPajilla.Disponible Then
                            ev.Graphics.DrawString(intlDisponible, f_Normal, Brushes.Black, New RectangleF(xEstado, yDosisAux + (altOBSPajilla * (nroPajilla - 1)), xEnviada - xEstado, altOBSPajilla), formatoCentrado)
                        ElseIf currentPajilla.Estado = Pajilla.EstadoPajilla.Descartada Then
                            ev.Graphics.DrawString(intlDescartada, f_Normal, Brushes.Black, New RectangleF(xEstado, yDosisAux + (altOBSPajilla * (nroPajilla - 1)), xEnviada - xEstado, altOBSPajilla), formatoCentrado)
                        End If
                        ' Coloco la fecha de envio de la dosis
                        If currentPajilla.FechaEnvio <> Nothing Then
                            ' An unset send date equals Nothing, which is the default Date value,
                            ' so it leaves the cell blank instead of printing that default date.
                            FechaAux = currentPajilla.FechaEnvio.Date
                            ev.Graphics.DrawString(FechaAux.ToString(PrintingLogicCommon.PrintFormatoFecha), f_Normal, Brushes.Black, New RectangleF(xEnviada, yDosisAux + (altOBSPajilla * (nroPajilla - 1)), xDestinatario - xEnviada, altOBSPajilla), formatoCentrado)
                        End If
                        ' Coloco el destinatario de la dosis (Cliente o Caballo propio)
                        ev.Graphics.DrawString(currentPajilla.Destinatario, f_Normal, Brushes.Black, New RectangleF(xDestinatario, yDosisAux + (altOBSPajilla * (nroPajilla - 1)), xPrecio - xDestinatario, altOBSPajilla), formatoCentrado)
                        ' Coloco el precio de la dosis
                        precio = currentPajilla.Precio
                        ' The price uses N2 with culture separators, right-aligned so decimals
                        ' line up.
                        ev.Graphics.DrawString(precio.ToString("N2"), f_Normal, Brushes.Black, New RectangleF(xPrecio, yDosisAux + (altOBSPajilla * (nroPajilla - 1)), xDer - xPrecio, altOBSPajilla), formatoDerecho)

                        ' Dibujo la linea final de las pajillas
                        If nroPajilla < currentColecta.CantidadDosis Then
                            ' A full-width separator is drawn between dose rows.
                            ev.Graphics.DrawLine(Pens.Gray, xSubIzq, yDosisAux + (altOBSPajilla * nroPajilla), xDer, yDosisAux + (altOBSPajilla * nroPajilla))
                        Else
                            ' The rule under the last dose is inset 5 on the left and 10 on the
                            ' right, so it stays inside the rounded bottom corners of the white
                            ' body.
                            ev.Graphics.DrawLine(Pens.Gray, xSubIzq + 5, yDosisAux + (altOBSPajilla * nroPajilla), xDer - 10, yDosisAux + (altOBSPajilla * nroPajilla))
                        End If
                    Next

                    ' Coloco las verticales
                    ev.Graphics.DrawLine(Pens.Gray, xEstado, yDosisAux, xEstado, yDosisAux + (altOBSPajilla * currentColecta.CantidadDosis))
                    ' The Estado rule starts at the first dose row, because the caption band
                    ' begins there with the backing's own edge. The other column rules also cross
                    ' the caption band.
                    ev.Graphics.DrawLine(Pens.Gray, xEnviada, yDosisAux - altOBSPajilla, xEnviada, yDosisAux + (altOBSPajilla * currentColecta.CantidadDosis))
                    ev.Graphics.DrawLine(Pens.Gray, xDestinatario, yDosisAux - altOBSPajilla, xDestinatario, yDosisAux + (altOBSPajilla * currentColecta.CantidadDosis))
                    ev.Graphics.DrawLine(Pens.Gray, xPrecio, yDosisAux - altOBSPajilla, xPrecio, yDosisAux + (altOBSPajilla * currentColecta.CantidadDosis))

                End If

                ' Incremento la posicion vertical en la altura total de la colecta
                ySuperior = ySuperior + altTotalC
                ' Incremento el iterador
                currentIterador += 1
            Else ' Quie decir que tengo que hacer una nueva pagina
                ' The collection is left in place, so it is retried at the top of the next page,
                ' where it may be cut to fit.
                newPage = True
                Exit While
            End If
        End While
        ' Clears any clip set for a cut collection before the footer and watermark are drawn, so
        ' they are not cut off.
        ev.Graphics.ResetClip()
        ' Imprimo el pie 
        DibujarPieDePaginas(ev.Graphics, yAbajo, CInt(xIzq), CInt(xDer))

        'Avisos de Prueba
        If PrintingLogicCommon.PrintDatosComprador.EsVersionDePrueba() And estoyEnElPreview = False Then
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        ' A new page is requested while collections remain. Otherwise the report's pages are added
        ' to the global count.
        If newPage Then
            currentPageNumber += 1
            ev.HasMorePages = True
        Else ' Si hice la ultima imprimo la pag. final
            ' Adds this report's page count to globalPageNumber before currentPageNumber is set
            ' back to 1.
            globalPageNumber += currentPageNumber
            currentPageNumber = 1
            currentIterador = 1
            ev.HasMorePages = False
            estoyEnElPreview = False
        End If
    End Sub
End Class
