' Prints horse records through PrintDocument page events, as a horse's card, a pedigree tree or an
' extended tree. DoPrintEvent serves a single header horse: it wraps that horse in a PrintingHorse
' inside a fresh genCollection, sets the page orientation and calls the matching drawing routine.
' ImprimirFicha, ImprimirArbol and ImprimirArbolExtendido are per-page handlers for a collection.
' Each names the document, draws, then calls ChequeoSiTerminoDeImprimir, which uses the shared
' currentIterador to decide whether another page follows. Translated labels are fetched once, in
' the constructor.
Imports System.Drawing.Printing
Imports Crio.Dominio.Entidades
Imports crio.Dominio

Partial Public Class PrintingDatosCaballos
    Inherits PrintingBase

#Region "Constructor"
    ''' <summary>
    ''' Localized label texts, looked up once per instance so every page printed by this object
    ''' reuses the same strings.
    ''' </summary>
    Private intlTituloCatalogo2x, intlBU, intlRP, intlPELO, intlNACIMIENTO, intlCOMPETENCIAS, intlOBSERVACIONES As String
    Private intlSEXO, intlMachoCastrado As String
    Private intlHEMBRA, intlMACHO As String
    Private intlCRIADOR, intlCRIADERO, intlPROPIETARIO, intlRAZA, intlASOCIACION, intlMicrochip As String
    Private intlSEÑAS, intlCATEGORIA, intlADN As String


    ''' <summary>
    ''' Fills each label field by passing its key to PrintTranslator.GetTextFor; the keys all follow
    ''' the "_intl_PR_" pattern except the DNA label.
    ''' </summary>
    Public Sub New()
        intlTituloCatalogo2x = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_TituloCatalogo2X_")
        intlBU = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_BU_")
        intlRP = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_RP_")
        intlPELO = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_PELO_")
        intlNACIMIENTO = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_NACIMIENTO_")
        intlCOMPETENCIAS = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_COMPETENCIAS_")
        intlOBSERVACIONES = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_OBSERVACIONES_")
        intlSEXO = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_SEXO_")
        intlMachoCastrado = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_MachoCastrado_")
        intlHEMBRA = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_Hembra_")
        intlMACHO = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_Macho_")
        intlCRIADOR = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_CRIADOR_")
        intlCRIADERO = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_CRIADERO_")
        intlPROPIETARIO = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_PROPIETARIO_")
        intlRAZA = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_RAZA_")
        intlASOCIACION = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_ASOCIACION_")
        intlMicrochip = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_MICROCHIP_")
        intlSEÑAS = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_SEÑAS_")
        intlCATEGORIA = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_CATEGORIA_")
        intlADN = PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_Datos_RegADN:_")
    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Does nothing unless CaballoEncabezadoDeListado is set; genCollection is always replaced by a
    ''' one-item collection holding that horse.
    ''' </summary>
    Public Overrides Sub DoPrintEvent(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        If Not Me.CaballoEncabezadoDeListado Is Nothing Then
            ' Value 1 draws the portrait card, 2 the landscape tree and 3 the landscape extended
            ' tree; any other value draws nothing.
            If multiplePrintIndicator = 1 Then
                genCollection = New Collection
                ' Orientation is written to the event's page settings here, before drawing, while
                ' case 3 sets it before adding the horse; the result is the same.
                ev.PageSettings.Landscape = False
                genCollection.Add(New PrintingHorse(CaballoEncabezadoDeListado), , , )
                Me.CaballoDrawFicha(ev)
            ElseIf multiplePrintIndicator = 2 Then
                Me.genCollection = New Collection()
                Me.genCollection.Add(New PrintingHorse(CaballoEncabezadoDeListado), , , )
                ev.PageSettings.Landscape = True
                Me.CaballoDrawTree(ev)
            ElseIf multiplePrintIndicator = 3 Then
                Me.genCollection = New Collection()
                ev.PageSettings.Landscape = True
                Me.genCollection.Add(New PrintingHorse(CaballoEncabezadoDeListado), , , )
                Me.CaballoDrawExtendedTree(ev)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chequea si hay mas de una pagina para imprimir.
    ''' </summary>
    ''' <param name="ev">Parametro del evento</param>
    ''' <seealso cref="ImprimirFicha" />
    ''' <seealso cref="ImprimirArbol" />
    ''' <seealso cref="ImprimirArbolExtendido" />
    Public Sub ChequeoSiTerminoDeImprimir(ByVal ev As PrintPageEventArgs)
        ' VB Collection is 1-based, so with Count = 3 an iterator of 3 still asks for a page, and
        ' 4 ends the job. At the end the iterator returns to 1 and the preview flag is cleared, so
        ' a later print or preview starts again from the first item.
        If Me.currentIterador <= Me.genCollection.Count Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
            Me.currentIterador = 1
            Me.estoyEnElPreview = False
        End If
    End Sub

    ''' <summary>
    ''' Es llamado desde el PrintDocument para imprimir la Ficha del caballo (1ra. opcion de impresion). 
    ''' </summary>
    ''' <param name="sender">objeto que inicio la accion</param>
    ''' <param name="ev">Parametro del evento </param>
    Public Sub ImprimirFicha(ByVal sender As System.Object, ByVal ev As PrintPageEventArgs)
        ' The document title is singular for one horse and plural for several.
        If genCollection.Count = 1 Then
            docToPrint.DocumentName = "CRIO :: Ficha del Caballo"
        Else
            docToPrint.DocumentName = "CRIO :: Fichas de caballos"
        End If
        ' Replaces the header horse with the item at the current position so CaballoDrawFicha
        ' draws that horse. The cast fails if the item is not a PrintingHorse.
        Me.CaballoEncabezadoDeListado = CType(genCollection(currentIterador), PrintingHorse).Caballo
        Me.CaballoDrawFicha(ev)
        ChequeoSiTerminoDeImprimir(ev)
    End Sub

    ''' <summary>
    ''' Es llamado desde el PrintDocument para imprimir el Arbol genealogico. (2da. opcion de impresion)
    ''' </summary>
    ''' <param name="sender">objeto que inicio la accion</param>
    ''' <param name="ev">Parametro del evento </param>
    Public Sub ImprimirArbol(ByVal sender As System.Object, ByVal ev As PrintPageEventArgs)
        If genCollection.Count = 1 Then
            docToPrint.DocumentName = "CRIO :: Árbol Genealogico"
        Else
            docToPrint.DocumentName = "CRIO :: Árboles Genealogicos"
        End If
        ' Unlike ImprimirFicha, this handler does not copy the current item into
        ' CaballoEncabezadoDeListado before drawing.
        Me.CaballoDrawTree(ev)
        ChequeoSiTerminoDeImprimir(ev)
    End Sub

    ''' <summary>
    ''' Es llamado desde el PrintDocument para imprimir un Arbol genealogico extendido. (3ra. opcion de impresion)
    ''' </summary>
    ''' <param name="sender">objeto que inicio la accion</param>
    ''' <param name="ev">Parametro del evento </param>
    Public Sub ImprimirArbolExtendido(ByVal sender As System.Object, ByVal ev As PrintPageEventArgs)
        ' Uses the same document titles as ImprimirArbol, so the two tree layouts cannot be told
        ' apart by name.
        If genCollection.Count = 1 Then
            docToPrint.DocumentName = "CRIO :: Árbol Genealogico"
        Else
            docToPrint.DocumentName = "CRIO :: Árboles Genealogicos"
        End If
        Me.CaballoDrawExtendedTree(ev)
        ChequeoSiTerminoDeImprimir(ev)
    End Sub

#End Region



End Class
