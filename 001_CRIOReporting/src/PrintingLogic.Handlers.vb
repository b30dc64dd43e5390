Imports System.Drawing.Printing

Partial Public Class PrintingLogic

    ''' <summary>
    ''' Creates the report that draws pType, hands it the inputs the constructor stored and
    ''' attaches its page method to docToPrint. Multiple attaches nothing here: ImprimirMultiple
    ''' builds its queue and handler later.
    ''' </summary>
    Private Sub AgregoHandlers(ByVal pType As TipoImpresion, ByVal pListaCaballos As Collection)
        ' handler is left unassigned only on the Case Else path, and that path returns before
        ' AddHandler, so every path that reaches the attach step has set it.
        Dim handler As PrintPageEventHandler
        Select Case pType
            ' Ficha and Catalogo1x fail all three tests below and take the Else branch, so both
            ' draw with ImprimirFicha. For example, pType = Catalogo1x is not Catalogo2x,
            ' ArbolGenealogico or ArbolGenealogicoExtendido, so it gets ImprimirFicha.
            Case TipoImpresion.Ficha, TipoImpresion.Catalogo1x, TipoImpresion.Catalogo2x, TipoImpresion.ArbolGenealogico, TipoImpresion.ArbolGenealogicoExtendido
                Dim datos As New PrintingDatosCaballos()
                ' printingSpecificLogic is the shared field that the common assignments after the
                ' Select fill. Each case sets it to the same object whose method becomes the
                ' handler, so the inputs and the drawing meet in one instance.
                printingSpecificLogic = datos
                If pType = TipoImpresion.Catalogo2x Then
                    handler = AddressOf datos.ImprimirCatalogo2X
                ElseIf pType = TipoImpresion.ArbolGenealogico Then
                    handler = AddressOf datos.ImprimirArbol
                ElseIf pType = TipoImpresion.ArbolGenealogicoExtendido Then
                    handler = AddressOf datos.ImprimirArbolExtendido
                Else
                    handler = AddressOf datos.ImprimirFicha
                End If
            ' ListaDeImagenes is the only type in this group without its own test, so it reaches
            ' the Else branch and gets ListadoImagenes.
            Case TipoImpresion.Listado, TipoImpresion.ListadoConPadres, TipoImpresion.ListadoHijosCaballo, TipoImpresion.ListadoHermanosCaballo, TipoImpresion.ListaDeImagenes
                Dim listado As New PrintingListadosCaballos()
                printingSpecificLogic = listado
                If pType = TipoImpresion.Listado Then
                    handler = AddressOf listado.Listado
                ElseIf pType = TipoImpresion.ListadoConPadres Then
                    handler = AddressOf listado.ListadoConPadres
                ElseIf pType = TipoImpresion.ListadoHijosCaballo Then
                    handler = AddressOf listado.ListadoHijos
                ElseIf pType = TipoImpresion.ListadoHermanosCaballo Then
                    handler = AddressOf listado.ListadoHermanos
                Else
                    handler = AddressOf listado.ListadoImagenes
                End If
            ' Stable reports also need the current stable and the box and nrobox fields of this
            ' class, and these are set before drawing. LayoutEstablo draws the layout;
            ' DetalleCaballeriza falls to the Else branch and draws the box door.
            Case TipoImpresion.DetalleCaballeriza, TipoImpresion.LayoutEstablo
                Dim establos As New PrintingEstablos()
                establos.PotreroActual = currentEstablo
                establos.box = box
                establos.nrobox = nrobox
                printingSpecificLogic = establos
                If pType = TipoImpresion.LayoutEstablo Then
                    handler = AddressOf establos.Establo_DrawLayout
                Else
                    handler = AddressOf establos.Establo_DrawBoxDoor
                End If
            ' Only these two reports receive currentPotrero. PotrerosDetalle takes the Else
            ' branch.
            Case TipoImpresion.PotrerosResumen, TipoImpresion.PotrerosDetalle
                Dim potreros As New PrintingPotreros()
                potreros.PotreroActual = currentPotrero
                printingSpecificLogic = potreros
                If pType = TipoImpresion.PotrerosResumen Then
                    handler = AddressOf potreros.Potrero_ImprimirResumen
                Else
                    handler = AddressOf potreros.Potrero_ImprimirDetalle
                End If
            ' The rubro filter is passed as labelRubro. DetalleTodasLasCuentas takes the Else
            ' branch and lists the entries in detail.
            Case TipoImpresion.ResumenDeCuenta, TipoImpresion.DetalleTodasLasCuentas
                Dim cuentas As New PrintingCuentas()
                cuentas.labelRubro = FiltroRubro
                printingSpecificLogic = cuentas
                If pType = TipoImpresion.ResumenDeCuenta Then
                    handler = AddressOf cuentas.Cuentas_ListadoAsientos
                Else
                    handler = AddressOf cuentas.Cuentas_ListadoDetalleAsientos
                End If
            ' Reproduccion_ColectasSemen is the Else branch of the tests below.
            Case TipoImpresion.Reproduccion_ListaEsperaReproductor, TipoImpresion.Reproduccion_RevisionesReproductivas, TipoImpresion.Reproduccion_ColectasSemen
                Dim reproduccion As New PrintingReproduction()
                printingSpecificLogic = reproduccion
                If pType = TipoImpresion.Reproduccion_ListaEsperaReproductor Then
                    handler = AddressOf reproduccion.Reproduccion_ListaDeEspera
                ElseIf pType = TipoImpresion.Reproduccion_RevisionesReproductivas Then
                    handler = AddressOf reproduccion.Reproduccion_EvaluacionReproductiva
                Else
                    handler = AddressOf reproduccion.Reproduccion_ColectasSemen
                End If
            Case TipoImpresion.ListadoSanidadCaballo
                Dim sanidad As New PrintingSanidad()
                printingSpecificLogic = sanidad
                handler = AddressOf sanidad.Sanidad_ListadoSanidad
            Case TipoImpresion.ListadoCompetenciasCaballo
                Dim competencias As New PrintingCompetencias()
                printingSpecificLogic = competencias
                handler = AddressOf competencias.Competencias_ListaCompetencias
            Case TipoImpresion.Herrajes_ListaHerrajes
                Dim herrajes As New PrintingHerrajes()
                printingSpecificLogic = herrajes
                handler = AddressOf herrajes.Herrajes_ListaHerrajes
            Case TipoImpresion.Medidas_EvolucionMedias
                Dim medidas As New PrintingMedidas()
                printingSpecificLogic = medidas
                handler = AddressOf medidas.Medidas_ListaMedidas
            ' Any other type returns here. docToPrint then gets no PrintPage handler from this
            ' call, and printingSpecificLogic keeps whatever it held before.
            Case Else
                Return
        End Select

        ' Every report gets the same seven inputs, whether it uses them or not. All of them are
        ' set before the handler is attached, so the first PrintPage already sees them.
        printingSpecificLogic.PrintingDocument = docToPrint
        printingSpecificLogic.genCollection = pListaCaballos
        printingSpecificLogic.FiltroUtilizado = filtroUtilizado
        printingSpecificLogic.FechaInicio = FiltroFechaDesde
        printingSpecificLogic.FechaFin = FiltroFechaHasta
        printingSpecificLogic.CaballoEncabezadoDeListado = CaballoEncabezadoListado
        printingSpecificLogic.configuracionImpMultiple = configMultiple
        ' Each call adds one more handler, and PrintPage invokes every attached handler for each
        ' page.
        AddHandler docToPrint.PrintPage, handler
    End Sub

End Class
