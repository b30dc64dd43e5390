Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports CRIOReporting
Imports GalriRel
Imports TI = CRIOReporting.PrintingLogic.TipoImpresion

''' <summary>
''' PrintingLogicTests never uses a printer: each test rebuilds the database with
''' TestDatabase.Create, saves the records a report needs, builds a PrintingLogic and hands its
''' PrintDocument to PaginasDibujadas, which draws pages on bitmaps and counts the ones with ink.
''' </summary>
Public Class PrintingLogicTests

    ''' <summary>
    ''' Stands in for DorriNor's assembly: every embedded image it is asked for is a small blank
    ''' PNG, so the reports that draw icons run without DorriNor, which this part's tests don't
    ''' reference.
    ''' </summary>
    Private Class ImagenesEnBlanco
        Inherits [Assembly]
        ''' <summary>
        ''' The name is ignored, so every resource name gets the same kind of image, and each call
        ''' returns a new stream for the caller to close.
        ''' </summary>
        Public Overrides Function GetManifestResourceStream(ByVal name As String) As Stream
            Dim ms As New MemoryStream()
            Using bmp As New Bitmap(16, 16)
                bmp.Save(ms, ImageFormat.Png)
            End Using
            ' Saving leaves the position at the end of the PNG, so it is rewound for the reader to
            ' start at its first byte.
            ms.Position = 0
            Return ms
        End Function
    End Class

    ''' <summary>
    ''' The PrintingLogicCommon settings are shared, so the shared constructor sets them once,
    ''' before the first test of this class runs, and every test prints with the same translator,
    ''' date format and image source.
    ''' </summary>
    Shared Sub New()
        Dim carpeta As String = CarpetaConDiccionario()
        ' The translator and DIR_IMG both use the one folder that CarpetaConDiccionario returns.
        PrintingLogicCommon.PrintTranslator = New FormTranslator.Translator(FormTranslator.Translator.Language.Español, carpeta)
        PrintingLogicCommon.PrintFormatoFecha = "dd/MM/yyyy"
        PrintingLogicCommon.PrintFooterReporteCustom = ""
        PrintingLogicCommon.PrintNombreCategoria = ""
        PrintingLogicCommon.DIR_IMG = carpeta
        ' Reports read their icon resources from CrioAssembly, so from here on they get the blank
        ' PNGs of ImagenesEnBlanco.
        PrintingLogicCommon.CrioAssembly = New ImagenesEnBlanco()
    End Sub

    ''' <summary>
    ''' Every test horse gets the same fixed birth date; only its name and sex vary.
    ''' </summary>
    Private Shared Function NuevoCaballo(ByVal nombre As String, ByVal sexo As String) As CCaballo
        Dim caballo As New CCaballo()
        caballo.Nombre = nombre
        caballo.Sexo = sexo
        caballo.Nacimiento = #3/5/2015#
        ' The horse is saved before it is returned, because callers read its oid for their
        ' filters, entries and records.
        caballo.CrearActualizarRegistro()
        Return caballo
    End Function

    ''' <summary>
    ''' Each report type, built with the inputs its window in DorriNor hands it (a horse, a list of
    ''' horses, an account filter, a stable, a paddock), draws its page.
    ''' </summary>
    <Theory>
    <InlineData(TI.Ficha), InlineData(TI.ArbolGenealogico), InlineData(TI.Listado), InlineData(TI.ListadoHijosCaballo)>
    <InlineData(TI.ListadoConPadres), InlineData(TI.Catalogo1x), InlineData(TI.Catalogo2x), InlineData(TI.ArbolGenealogicoExtendido)>
    <InlineData(TI.ListaDeImagenes), InlineData(TI.ListadoHermanosCaballo), InlineData(TI.DetalleCaballeriza), InlineData(TI.LayoutEstablo)>
    <InlineData(TI.ListadoSanidadCaballo), InlineData(TI.ListadoCompetenciasCaballo), InlineData(TI.ResumenDeCuenta), InlineData(TI.DetalleTodasLasCuentas)>
    <InlineData(TI.PotrerosResumen), InlineData(TI.PotrerosDetalle), InlineData(TI.Reproduccion_ListaEsperaReproductor), InlineData(TI.Reproduccion_RevisionesReproductivas)>
    <InlineData(TI.Reproduccion_ColectasSemen), InlineData(TI.Herrajes_ListaHerrajes), InlineData(TI.Medidas_EvolucionMedias)>
    Public Sub EveryReportTypeDrawsItsPage(ByVal tipo As TI)
        TestDatabase.Create()
        Dim yegua As CCaballo = NuevoCaballo("Lucera", "Hembra")
        Dim lista As New Collection
        lista.Add(New PrintingHorse(yegua))
        lista.Add(New PrintingHorse(NuevoCaballo("Lucero", "Macho")))
        Dim nuevo As New Rubro()
        nuevo.Nombre = "Veterinaria"
        nuevo.CrearActualizarRegistro()
        Dim rubro As Rubro = CType(Rubro.GetRubros(Nothing)(1), Rubro)
        Dim asiento As New Asiento()
        asiento.oidC = yegua.oid
        asiento.Fecha = #1/2/2020#
        asiento.Descripcion = "Vacuna"
        asiento.RubroAsiento = rubro
        asiento.Monto = 120
        asiento.CrearActualizarRegistro()
        ' Filter on the mare's oid, for the health and reproduction reports in the Select below.
        Dim deLaYegua As New MGFiltro()
        deLaYegua.agregarCondicion("oidC", MGFiltro.Operador.Igual, yegua.oid)

        Dim logica As PrintingLogic
        ' Picks the constructor overload for each report type; every type without its own case,
        ' such as TI.Ficha or TI.Catalogo2x, gets the two-horse list.
        Select Case tipo
            Case TI.ResumenDeCuenta, TI.DetalleTodasLasCuentas
                Dim cuenta As New MGFiltro()
                cuenta.agregarCondicion("Asientos.oidCaballo", MGFiltro.Operador.Igual, yegua.oid)
                ' The account reports filter on Asientos.oidCaballo, with the category of the
                ' saved entry and a date range that contains its date, so the 120 entry has rows
                ' to print.
                logica = New PrintingLogic(tipo, cuenta, rubro.Nombre, #1/1/2020#, #12/31/2020#)
            Case TI.LayoutEstablo
                Dim establo As New Establo()
                establo.Nombre = "Norte"
                establo.CrearActualizarRegistro()
                logica = New PrintingLogic(tipo, establo)
            Case TI.DetalleCaballeriza
                ' The stable detail takes the mare, a new unsaved Caballeriza and 3, and it alone
                ' gets no header horse below.
                logica = New PrintingLogic(tipo, yegua, New Caballeriza(), 3)
            Case TI.PotrerosDetalle, TI.PotrerosResumen
                Dim potrero As New Potrero()
                potrero.Nombre = "Bajo"
                potrero.CrearActualizarRegistro()
                ' The paddock detail takes the saved paddock; the summary takes an empty filter.
                logica = If(tipo = TI.PotrerosDetalle, New PrintingLogic(tipo, potrero), New PrintingLogic(tipo, New MGFiltro()))
            Case TI.ListadoSanidadCaballo, TI.Reproduccion_ListaEsperaReproductor, TI.Reproduccion_RevisionesReproductivas, TI.Reproduccion_ColectasSemen
                logica = New PrintingLogic(tipo, deLaYegua)
            Case Else
                logica = New PrintingLogic(tipo, lista)
        End Select
        If tipo <> TI.DetalleCaballeriza Then logica.CaballoEncabezadoDeListado = yegua

        Assert.True(PaginasDibujadas(logica.PrintingDocument) > 0)
    End Sub

    ''' <summary>
    ''' A row whose description is taller than a whole page, or a semen collection whose long
    ''' notes and 60 doses are, on an A4 page with margins of 100, is cut to the page and the print
    ''' ends.
    ''' </summary>
    <Theory>
    <InlineData(TI.ListadoCompetenciasCaballo), InlineData(TI.ListadoSanidadCaballo), InlineData(TI.Reproduccion_ColectasSemen)>
    Public Sub RowTallerThanAPageEndsThePrint(ByVal tipo As TI)
        TestDatabase.Create()
        Dim caballo As CCaballo = If(tipo = TI.Reproduccion_ColectasSemen, NuevoCaballo("Lucero", "Macho"), NuevoCaballo("Lucera", "Hembra"))
        ' Joining 800 copies of the 11-letter word with single spaces gives 800 × 11 + 799 = 9,599
        ' characters, enough wrapped lines to pass one page's height.
        Dim larga As String = String.Join(" ", Linq.Enumerable.Repeat("descripcion", 800))
        Dim logica As PrintingLogic
        If tipo = TI.ListadoCompetenciasCaballo Then
            Dim competencia As New CCompetencia()
            competencia.oidC = caballo.oid
            competencia.Fecha = #1/2/2020#
            competencia.Descripcion = larga
            competencia.CrearActualizarRegistro()
            Dim lista As New Collection
            lista.Add(New PrintingHorse(caballo))
            logica = New PrintingLogic(tipo, lista)
        Else
            Dim delCaballo As New MGFiltro()
            delCaballo.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oid)
            If tipo = TI.ListadoSanidadCaballo Then
                Dim antecedente As New CAntSanitario()
                antecedente.oidC = caballo.oid
                antecedente.Fecha = #1/2/2020#
                antecedente.IdTipoAntecedente = 2
                antecedente.Descripcion = larga
                antecedente.CrearActualizarRegistro()
            Else
                Dim colecta As New Colecta()
                colecta.oidCaballo = caballo.oid
                colecta.Fecha = #1/2/2020#
                colecta.Observaciones = larga
                colecta.CantidadDosis = 60
                colecta.CrearActualizarRegistro()
                ' One Pajilla per dose, numbered 1 to 60, each tied to the collection by the
                ' idColecta it has after its save.
                For numero As Integer = 1 To colecta.CantidadDosis
                    Dim dosis As New Pajilla()
                    dosis.idColecta = colecta.idColecta
                    dosis.Numero = numero
                    dosis.CrearActualizarRegistro()
                Next
            End If
            logica = New PrintingLogic(tipo, delCaballo)
        End If
        logica.CaballoEncabezadoDeListado = caballo

        ' Margins of 100 on each side of the 827 × 1169 bitmap: 100 + 627 + 100 = 827 and 100 +
        ' 969 + 100 = 1169; the print must end with two inked pages, not run on until
        ' PaginasDibujadas throws at 20.
        Assert.Equal(2, PaginasDibujadas(logica.PrintingDocument, New Rectangle(100, 100, 627, 969)))
    End Sub

    ''' <summary>
    ''' A multiple print gets its page handler from ImprimirMultiple alone.
    ''' </summary>
    <Fact>
    Public Sub MultiplePrintsOnlyAfterImprimirMultiple()
        TestDatabase.Create()
        Dim parametros As New MultipleSetupParameters()
        parametros.ImprimirCompetencias = True
        Dim logica As New PrintingLogic(TI.Multiple, NuevoCaballo("Lucera", "Hembra"), parametros)
        ' Before ImprimirMultiple no page handler draws, so the first page has no ink and
        ' HasMorePages stays False, giving 0.
        Assert.Equal(0, PaginasDibujadas(logica.PrintingDocument))
        logica.ImprimirMultiple()
        Assert.Equal(1, PaginasDibujadas(logica.PrintingDocument))
    End Sub

    ''' <summary>
    ''' Raises the document's PrintPage for each page, as a print controller does, on an A4
    ''' bitmap. Returns the number of pages that drew something.
    ''' </summary>
    Private Shared Function PaginasDibujadas(ByVal doc As PrintDocument) As Integer
        ' Margins of 50 on every side: 50 + 727 + 50 = 827 and 50 + 1069 + 50 = 1169, the bitmap's
        ' size, which is A4 (8.27 × 11.69 inches) in the hundredths of an inch that PrintDocument
        ' uses.
        Return PaginasDibujadas(doc, New Rectangle(50, 50, 727, 1069))
    End Function

    Private Shared Function PaginasDibujadas(ByVal doc As PrintDocument, ByVal margenes As Rectangle) As Integer
        ' OnPrintPage is protected, so reflection calls it; it raises PrintPage to the handlers
        ' attached to the document.
        Dim onPrintPage As MethodInfo = GetType(PrintDocument).GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim dibujadas As Integer = 0
        Dim pagina As Integer = 0
        ' Each pass draws one page on a new white bitmap; what page comes next rests only on the
        ' state the document's handlers keep between calls.
        Do
            pagina += 1
            Using bmp As New Bitmap(827, 1169)
                Dim ev As PrintPageEventArgs
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    ev = New PrintPageEventArgs(g, margenes, New Rectangle(0, 0, 827, 1169), New PageSettings())
                    onPrintPage.Invoke(doc, New Object() {ev})
                End Using
                ' A page counts only if it changed a pixel; a blank page that still sets
                ' HasMorePages is not counted but the loop goes on.
                If TieneTinta(bmp) Then dibujadas += 1
                ' Returning inside the Using still disposes the bitmap.
                If Not ev.HasMorePages Then Return dibujadas
            End Using
        Loop While pagina < 20
        ' After 20 pages that all asked for more, the test fails here instead of looping without
        ' end.
        Throw New Exception("More than 20 pages")
    End Function

    Private Shared Function TieneTinta(ByVal bmp As Bitmap) As Boolean
        ' Locking as Format32bppArgb makes each pixel one Integer in the ARGB form that
        ' Color.White.ToArgb returns, and with 4 bytes per pixel the rows hold no padding, so
        ' Width × Height integers cover the whole image.
        Dim datos As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
        Dim pixeles(bmp.Width * bmp.Height - 1) As Integer
        Marshal.Copy(datos.Scan0, pixeles, 0, pixeles.Length)
        bmp.UnlockBits(datos)
        ' Any pixel that is not exactly opaque white counts as ink, antialiased gray edges
        ' included.
        Return Array.Exists(pixeles, Function(p) p <> Color.White.ToArgb())
    End Function

End Class
