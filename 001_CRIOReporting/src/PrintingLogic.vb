Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports GalriRel

Partial Public Class PrintingLogic
    ' Objeto que se encarga de la impresión de la hoja actual
    Private WithEvents docToPrint As Printing.PrintDocument
    ''' <summary>
    ''' Horses handed to the list and image-export constructors. It is never Nothing once one of
    ''' those constructors has run.
    ''' </summary>
    Private CaballosAImprimir As Collection
    Private CaballoEncabezadoListado As CCaballo
    Private titulo1Listado As String
    Private titulo2Listado As String
    Private titulo3Listado As String
    Private usarInterlineado As Boolean = True
    Private usarColores As Boolean = True
    Private colorUno As Color
    Private colorDos As Color

    Private box As Caballeriza
    Private nrobox As Integer

    Private currentEstablo As Establo
    Private currentPotrero As Potrero

    ' Si lo estoy usando en modo "Listado" guardo los filtros utilizados
    Private FiltroRubro As String
    Private FiltroFechaDesde As Date
    Private FiltroFechaHasta As Date
    Private filtroUtilizado As MGFiltro

    ' Para impresiones Multiples que involucren mas de un documento
    Private configMultiple As MultipleSetupParameters
    ''' <summary>
    ''' This is the report object for single prints. While it is Nothing, the title, header and
    ''' option setters only store the value locally.
    ''' </summary>
    Private printingSpecificLogic As PrintingBase
    ''' <summary>
    ''' Reports still to print in the current multiple job. ImprimirMultiple_PrintPage removes each
    ''' one from the front as it finishes.
    ''' </summary>
    Private printQueue As Queue = New Queue()
    ''' <summary>
    ''' Holds every enqueued report in the same order, so printQueue can be rebuilt after a job ends
    ''' and the document printed or previewed again.
    ''' </summary>
    Private printQueue2 As Queue = New Queue()
    ''' <summary>
    ''' Global page number handed from a finished report to the next one in a multiple job.
    ''' </summary>
    Private pageCounter As Integer
    ''' <summary>
    ''' The report that draws the exported pedigree images, one horse per call.
    ''' </summary>
    Private exportador As PrintingDatosCaballos

    ''' <summary>
    ''' Contructor que se utiliza para el Pedigree Tree y Pedigree Tree Enhaced
    ''' </summary>
    ''' <param name="pType">El tipo de impresión que se va a utilizar.</param>
    ''' <param name="pFiltro">El filtro que se esta usando (puede o no usarse, segun los parámetros definidos en el Constructor).</param>
    Public Sub New(ByVal pType As TipoImpresion, ByVal pFiltro As MGFiltro)
        docToPrint = New Printing.PrintDocument

        ' Mantengo una referencia al filtro utilizado
        filtroUtilizado = pFiltro
        AgregoHandlers(pType, Nothing)
    End Sub

    ''' <summary>
    ''' Constructor que se utiliza para las nuevas Impresiones Multiples.
    ''' </summary>
    Public Sub New()
        ' This constructor leaves configMultiple Nothing, so ImprimirMultiple cannot be used on an
        ' object built here.
        docToPrint = New Printing.PrintDocument
    End Sub

    ''' <summary>
    ''' Contructor que se utiliza para los listados Hijos, Padres Multi-Generacionales y Herrajes.
    ''' </summary>
    ''' <param name="pType">El tipo de impresión que se va a utilizar.</param>
    ''' <param name="pFiltro">El filtro que se esta usando (puede o no usarse, segun los parámetros definidos en el Constructor).</param>
    ''' <param name="pRubro">El rubro que se esta usando (puede o no usarse, segun los parámetros definidos en el Constructor).</param>
    ''' <param name="pFechaDesde">La fecha desde utilizada en el filtro (puede o no usarse, segun los parámetros definidos en el Constructor).</param>
    ''' <param name="pFechaHasta">La fecha hasta utilizada en el filtro (puede o no usarse, segun los parámetros definidos en el Constructor).</param>
    Public Sub New(ByVal pType As TipoImpresion, ByVal pFiltro As MGFiltro, ByVal pRubro As String, ByVal pFechaDesde As Date, ByVal pFechaHasta As Date)
        docToPrint = New Printing.PrintDocument

        ' Mantengo una referencia al filtro utilizado
        filtroUtilizado = pFiltro
        FiltroFechaDesde = pFechaDesde
        FiltroFechaHasta = pFechaHasta
        FiltroRubro = pRubro

        AgregoHandlers(pType, Nothing)
    End Sub

    ' Sobrecarga del listado de caballerizas del establo
    Public Sub New(ByVal pType As TipoImpresion, ByVal pEstablo As Establo)
        docToPrint = New Printing.PrintDocument
        currentEstablo = pEstablo

        AgregoHandlers(pType, Nothing)
    End Sub

    ' Sobrecarga del listado de Potreros, en este caso pasando el Potrero.
    Public Sub New(ByVal pType As TipoImpresion, ByVal pPotrero As Potrero)
        docToPrint = New Printing.PrintDocument
        currentPotrero = pPotrero

        AgregoHandlers(pType, Nothing)
    End Sub


    ' Sobrecarga para Hijos, Hermanos, Medidas y Padres con barras en la colección (ListadoImprimir)
    Public Sub New(ByVal pType As TipoImpresion, ByVal pListaCaballos As Collection)
        docToPrint = New Printing.PrintDocument

        ' An empty collection is accepted. Only Nothing is rejected.
        If pListaCaballos Is Nothing Then
            Throw New Exception("La lista de caballos a imprimir viene NULL")
        Else
            CaballosAImprimir = pListaCaballos
        End If

        AgregoHandlers(pType, pListaCaballos)
    End Sub

    ' Sobrecarga para reportes de Potreros y Establos, conoce la caballeriza y el representante del establo.
    Public Sub New(ByVal pType As TipoImpresion, ByVal pCaballo As CCaballo, ByVal pBox As Caballeriza, ByVal pNroBox As Integer)
        docToPrint = New Printing.PrintDocument
        box = pBox
        nrobox = pNroBox

        CaballoEncabezadoListado = pCaballo
        AgregoHandlers(pType, Nothing)
    End Sub

    ' Exportar a imagen.
    Public Sub New(ByVal pType As TipoImagen, ByVal pListaCaballos As Collection)
        ' This constructor creates no PrintDocument and attaches no handlers, so PrintingDocument
        ' returns Nothing. pType is not used.
        If pListaCaballos Is Nothing Then
            Throw New Exception("La lista de caballos a imprimir viene NULL")
        Else
            CaballosAImprimir = pListaCaballos
        End If
    End Sub

    ''' <summary>
    ''' Constructor for multiple prints. ImprimirMultiple must be called afterwards to build the
    ''' queue and attach the page handler.
    ''' </summary>
    Public Sub New(ByVal pType As TipoImpresion, ByVal pCaballoHeader As CCaballo, ByVal pConfigMultiple As MultipleSetupParameters)
        docToPrint = New Printing.PrintDocument
        configMultiple = pConfigMultiple

        FiltroFechaDesde = configMultiple.FechaDesde
        FiltroFechaHasta = configMultiple.FechaHasta

        ' Set through the property, but printingSpecificLogic is still Nothing on a fresh object,
        ' so only the local field changes.
        CaballoEncabezadoDeListado = pCaballoHeader

        AgregoHandlers(pType, Nothing)
    End Sub

    Public Property CaballoEncabezadoDeListado() As CCaballo
        Get
            Return CaballoEncabezadoListado
        End Get
        Set(ByVal value As CCaballo)
            CaballoEncabezadoListado = value
            If Not printingSpecificLogic Is Nothing Then
                ' propagate value to the PrintingBase class 
                printingSpecificLogic.CaballoEncabezadoDeListado = value
            End If
        End Set
    End Property

    Public Property Titulo1DelListado() As String
        Get
            Return titulo1Listado
        End Get
        Set(ByVal value As String)
            titulo1Listado = value
            If Not printingSpecificLogic Is Nothing Then
                printingSpecificLogic.Titulo1DelListado = value
            End If
        End Set
    End Property

    Public Property Titulo2DelListado() As String
        Get
            Return titulo2Listado
        End Get
        Set(ByVal value As String)
            titulo2Listado = value
            If Not printingSpecificLogic Is Nothing Then
                printingSpecificLogic.Titulo2DelListado = value
            End If
        End Set
    End Property

    Public Property Titulo3DelListado() As String
        Get
            Return titulo3Listado
        End Get
        Set(ByVal value As String)
            titulo3Listado = value
            If Not printingSpecificLogic Is Nothing Then
                printingSpecificLogic.Titulo3DelListado = value
            End If
        End Set
    End Property

    Public Property UsarInterlineadoEnListados() As Boolean
        Get
            Return usarInterlineado
        End Get
        Set(ByVal value As Boolean)
            usarInterlineado = value
            If Not printingSpecificLogic Is Nothing Then
                printingSpecificLogic.UsarInterlineadoEnListados = value
            End If
        End Set
    End Property

    Public Property UsarColoresDeFondo() As Boolean
        Get
            Return usarColores
        End Get
        Set(ByVal value As Boolean)
            usarColores = value
            If Not printingSpecificLogic Is Nothing Then
                printingSpecificLogic.UsarColoresDeFondo = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Unlike the other options, the colors are not passed to printingSpecificLogic.
    ''' CaballoExportPedigreeImage copies them explicitly.
    ''' </summary>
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

    ''' <summary>
    ''' Every report in a multiple job draws on this same document.
    ''' </summary>
    Public ReadOnly Property PrintingDocument() As Printing.PrintDocument
        Get
            Return docToPrint
        End Get
        ' sin set!
    End Property


    ''' <summary>
    ''' Builds the queue of reports selected in configMultiple and attaches the page handler.
    ''' Reports print in the order they are enqueued here. Call once per instance: each call
    ''' enqueues the reports again and attaches another handler.
    ''' </summary>
    Public Sub ImprimirMultiple()
        ' resumen y pedigree
        Dim newprintingobjresumen As PrintingDatosCaballos
        newprintingobjresumen = Nothing

        Dim newprintingobjpedigree As PrintingDatosCaballos
        newprintingobjpedigree = Nothing

        '# Sacar Resumen de Ficha
        If configMultiple.ImprimirResumen Then
            newprintingobjresumen = New PrintingDatosCaballos()
            newprintingobjresumen.PrintingDocument = docToPrint
            newprintingobjresumen.ImprimirLandscape = False
            newprintingobjresumen.configuracionImpMultiple = configMultiple
            ' The indicator tells the shared PrintingDatosCaballos which report this is: 1 here,
            ' and 2 and 3 for the two pedigree sizes below.
            newprintingobjresumen.multiplePrintIndicator = 1
            newprintingobjresumen.CaballoEncabezadoDeListado = CaballoEncabezadoDeListado
            printQueue.Enqueue(newprintingobjresumen)
            printQueue2.Enqueue(newprintingobjresumen)
        End If
        '#
        '# Import PEDIGREE (EXTENDIDO O SIMPLE)
        If configMultiple.ImprimirPedigree Then
            ' Both pedigree sizes may be selected, and each gets its own object and its own pages.
            If configMultiple.ImprimirPedigree3 Then
                newprintingobjpedigree = New PrintingDatosCaballos()
                ' Pedigrees print in landscape. The page handler switches orientation when their
                ' turn comes.
                newprintingobjpedigree.ImprimirLandscape = True
                newprintingobjpedigree.PrintingDocument = docToPrint
                newprintingobjpedigree.configuracionImpMultiple = configMultiple
                newprintingobjpedigree.multiplePrintIndicator = 2
                newprintingobjpedigree.CaballoEncabezadoDeListado = CaballoEncabezadoDeListado
                printQueue.Enqueue(newprintingobjpedigree)
                printQueue2.Enqueue(newprintingobjpedigree)
            End If
            If configMultiple.ImprimirPedigree5 Then
                newprintingobjpedigree = New PrintingDatosCaballos()
                newprintingobjpedigree.PrintingDocument = docToPrint
                newprintingobjpedigree.ImprimirLandscape = True
                newprintingobjpedigree.configuracionImpMultiple = configMultiple
                newprintingobjpedigree.CaballoEncabezadoDeListado = CaballoEncabezadoDeListado
                newprintingobjpedigree.multiplePrintIndicator = 3
                printQueue.Enqueue(newprintingobjpedigree)
                printQueue2.Enqueue(newprintingobjpedigree)
            End If
        End If
        '#
        '# COMPETENCIAS
        If configMultiple.ImprimirCompetencias Then
            Dim newprintingobjcompetencias As New PrintingCompetencias
            newprintingobjcompetencias.ImprimirLandscape = False
            newprintingobjcompetencias.PrintingDocument = Me.docToPrint

            newprintingobjcompetencias.configuracionImpMultiple = configMultiple

            newprintingobjcompetencias.CaballoEncabezadoDeListado = Me.CaballoEncabezadoDeListado
            printQueue.Enqueue(newprintingobjcompetencias)
            printQueue2.Enqueue(newprintingobjcompetencias)
        End If
        '#
        '# HIJOS PRODUCTOS
        If configMultiple.ImprimirHijos Then
            Dim newprintingobjhijos As New PrintingListadosCaballos
            newprintingobjhijos.PrintingDocument = Me.docToPrint
            newprintingobjhijos.ImprimirLandscape = False
            newprintingobjhijos.configuracionImpMultiple = configMultiple

            newprintingobjhijos.CaballoEncabezadoDeListado = Me.CaballoEncabezadoDeListado
            printQueue.Enqueue(newprintingobjhijos)
            printQueue2.Enqueue(newprintingobjhijos)
        End If
        '#
        '# CUENTA
        If configMultiple.ImprimirCuenta Then
            Dim newprintingobjcuenta As New PrintingCuentas
            newprintingobjcuenta.PrintingDocument = Me.docToPrint
            newprintingobjcuenta.ImprimirLandscape = False
            newprintingobjcuenta.configuracionImpMultiple = configMultiple

            newprintingobjcuenta.CaballoEncabezadoDeListado = Me.CaballoEncabezadoDeListado
            printQueue.Enqueue(newprintingobjcuenta)
            printQueue2.Enqueue(newprintingobjcuenta)
        End If
        '#
        '# SANIDAD
        If configMultiple.ImprimirSanidad Then
            Dim newprintingobjsanidad As New PrintingSanidad
            newprintingobjsanidad.ImprimirLandscape = False
            newprintingobjsanidad.PrintingDocument = Me.docToPrint
            newprintingobjsanidad.configuracionImpMultiple = configMultiple

            newprintingobjsanidad.CaballoEncabezadoDeListado = Me.CaballoEncabezadoDeListado
            printQueue.Enqueue(newprintingobjsanidad)
            printQueue2.Enqueue(newprintingobjsanidad)
        End If
        '#
        '# REPRODUCCION (LISTA DE ESPERA)
        If configMultiple.ImprimirListaEspera Then
            Dim newprintingobjreproduccion As New PrintingReproduction

            newprintingobjreproduccion.PrintingDocument = Me.docToPrint
            newprintingobjreproduccion.ImprimirLandscape = False
            newprintingobjreproduccion.configuracionImpMultiple = configMultiple
            ' PrintingReproduction serves both reproduction reports, told apart by the indicator:
            ' 2 for the waiting list, 1 for the reproduction report below.
            newprintingobjreproduccion.multiplePrintIndicator = 2

            newprintingobjreproduccion.CaballoEncabezadoDeListado = Me.CaballoEncabezadoDeListado
            printQueue.Enqueue(newprintingobjreproduccion)
            printQueue2.Enqueue(newprintingobjreproduccion)
        End If
        '#
        '# REPRODUCCION 
        If configMultiple.ImprimirReproduccion Then
            Dim newprintingobjreproduccion As New PrintingReproduction

            newprintingobjreproduccion.PrintingDocument = Me.docToPrint
            newprintingobjreproduccion.ImprimirLandscape = False
            newprintingobjreproduccion.configuracionImpMultiple = configMultiple
            newprintingobjreproduccion.multiplePrintIndicator = 1

            newprintingobjreproduccion.CaballoEncabezadoDeListado = Me.CaballoEncabezadoDeListado
            printQueue.Enqueue(newprintingobjreproduccion)
            printQueue2.Enqueue(newprintingobjreproduccion)
        End If
        '#
        '# HERRAJES
        If configMultiple.ImprimirHerrajes Then
            Dim newprintingobjherrajes As New PrintingHerrajes()
            newprintingobjherrajes.PrintingDocument = Me.docToPrint
            newprintingobjherrajes.ImprimirLandscape = False
            newprintingobjherrajes.configuracionImpMultiple = configMultiple

            newprintingobjherrajes.CaballoEncabezadoDeListado = Me.CaballoEncabezadoDeListado
            printQueue.Enqueue(newprintingobjherrajes)
            printQueue2.Enqueue(newprintingobjherrajes)
        End If
        '#
        '# MEDIDAS
        If configMultiple.ImprimirMedidas Then
            Dim newprintingobjMedidas As PrintingMedidas
            newprintingobjMedidas = New PrintingMedidas()
            newprintingobjMedidas.PrintingDocument = Me.docToPrint
            newprintingobjMedidas.ImprimirLandscape = False
            newprintingobjMedidas.configuracionImpMultiple = configMultiple

            newprintingobjMedidas.CaballoEncabezadoDeListado = Me.CaballoEncabezadoDeListado
            printQueue.Enqueue(newprintingobjMedidas)
            printQueue2.Enqueue(newprintingobjMedidas)
        End If
        '#
        '# CONFIG  PROGIRA
        AddHandler docToPrint.PrintPage, AddressOf ImprimirMultiple_PrintPage
        '#
    End Sub

    ''' <summary>
    ''' Runs once per page. The report at the head of the queue draws the page. When it has no more
    ''' pages, it is reset and removed, and the next report continues the page numbering.
    ''' </summary>
    Private Sub ImprimirMultiple_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        If printQueue Is Nothing Then
            Throw New Exception("This should never happen.")
        End If

        ' The queue holds PrintingBase subclasses and the call is resolved at run time. An empty
        ' queue throws here, so at least one report must be selected.
        printQueue.Peek().DoPrintEvent(sender, ev)

        If (Not ev.HasMorePages) Then
            ' The last page was completed in this print event. 
            ' prepare for next object in the collection
            CType(printQueue.Peek(), PrintingBase).currentIterador = 1
            CType(printQueue.Peek(), PrintingBase).estoyEnElPreview = False
            ' Carry the finished report's page number into the next one, so footers continue
            ' instead of restarting. Resetting the fields lets the same object print again when
            ' the job is replayed from printQueue2.
            pageCounter = CType(printQueue.Peek(), PrintingBase).globalPageNumber
            CType(printQueue.Peek(), PrintingBase).globalPageNumber = 0

            printQueue.Dequeue()

            If (printQueue.Count > 0) Then
                ' Load next object and reset page counter
                CType(printQueue.Peek(), PrintingBase).globalPageNumber = pageCounter
                ' Orientation is set here so the next report's first page is drawn with it.
                If (printQueue.Peek().ImprimirLandscape = True) Then
                    docToPrint.DefaultPageSettings.Landscape = True
                Else
                    docToPrint.DefaultPageSettings.Landscape = False
                End If
            End If
        End If

        ' Ask for another page while any report remains.
        ev.HasMorePages = (printQueue.Count > 0)

        'Y por ultimo me voy cuando llego al final
        If (Not ev.HasMorePages) Then
            printQueue = Nothing
            ' Refill from printQueue2 so a later print or preview of the same document replays
            ' every report from the first page.
            printQueue = New Queue(printQueue2)
            pageCounter = 0
            docToPrint.DefaultPageSettings.Landscape = (printQueue.Peek().ImprimirLandscape = True)
        End If
    End Sub

    ''' <summary>
    ''' Permite obtener la imagen del árbol genealógico del caballo, junto con todos los parámetros y el encabezado.
    ''' </summary>
    ''' <returns>la imagen del árbol genealógico</returns>
    Public Function CaballoExportPedigreeImage() As Image
        ' Kept between calls, so each call draws the next horse of the list.
        If exportador Is Nothing Then exportador = New PrintingDatosCaballos()
        Dim print As PrintingDatosCaballos = exportador
        print.genCollection = CaballosAImprimir
        print.ColorAbajo = Me.ColorAbajo
        print.ColorArriba = Me.ColorArriba
        print.Titulo1DelListado = Me.Titulo1DelListado
        print.Titulo2DelListado = Me.Titulo2DelListado
        print.Titulo3DelListado = Me.Titulo3DelListado
        Return print.CaballoExportPedigreeImage()
    End Function

    ''' <summary>
    ''' Mono sizes each printed or previewed page from PaperSize alone and ignores Landscape, so under
    ''' Mono this page's copy of the settings gets the paper turned instead; the margin bounds the
    ''' reports draw in stay the same.
    ''' </summary>
    Private Sub docToPrint_QueryPageSettings(ByVal sender As Object, ByVal e As Printing.QueryPageSettingsEventArgs) Handles docToPrint.QueryPageSettings
        If e.PageSettings.Landscape AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
            Dim hoja As Printing.PaperSize = e.PageSettings.PaperSize
            e.PageSettings.PaperSize = New Printing.PaperSize(hoja.PaperName, hoja.Height, hoja.Width)
            e.PageSettings.Landscape = False
        End If
    End Sub

    ''' <summary>
    ''' Pueden imprimirse fichas, árboles genealógicos, listados.
    ''' </summary>
    Public Enum TipoImpresion
        Ficha = 1
        ArbolGenealogico = 2
        Listado = 3
        ListadoHijosCaballo = 4
        ListadoConPadres = 5
        Catalogo1x = 6
        Catalogo2x = 7
        ArbolGenealogicoExtendido = 8
        ListaDeImagenes = 9
        ListadoHermanosCaballo = 10
        DetalleCaballeriza = 11
        LayoutEstablo = 12
        ListadoSanidadCaballo = 13
        ListadoCompetenciasCaballo = 16

        ResumenDeCuenta = 14
        DetalleTodasLasCuentas = 15
        PotrerosResumen = 17
        PotrerosDetalle = 18
        Reproduccion_ListaEsperaReproductor = 19
        Reproduccion_RevisionesReproductivas = 20
        Reproduccion_ColectasSemen = 21
        Herrajes_ListaHerrajes = 22
        Medidas_EvolucionMedias = 23
        Multiple = 24
    End Enum

    Public Enum TipoImagen
        ArbolGenealogico = 1
        ArbolGenealogicoExtendido = 2
        Catalogo1x = 3
        Catalogo2x = 4
    End Enum
End Class
