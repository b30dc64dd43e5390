' Lets the user pick which sections of a horse's record to print together. It builds a
' CRIOReporting.MultipleSetupParameters from the checkboxes and date pickers and passes it, with
' the horse given to the constructor, to a PrintingLogic of Multiple type. The print button first
' requires at least one section to be ticked. It then adds date-range filters only for the
' ListaEspera, Cuenta and Sanidad sections that are ticked, and runs page setup and a print
' preview before printing. The CheckedChanged handlers keep each date range and the pedigree depth
' options enabled only while their section is ticked, and keep at least one depth chosen.
Imports HelperFunctions.MetodosShared

Public Class frmImpresionMultiple
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' Horse whose data is printed. Set once by the constructor; its oidCaballo is read by every
    ''' filter, and the whole object is passed to PrintingLogic.
    ''' </summary>
    Private caballo As GalriRel.CCaballo

    Public Sub New(ByVal pCaballo As GalriRel.CCaballo)
        MyBase.New()

        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        caballo = pCaballo
    End Sub

    ''' <summary>
    ''' Gathers the ticked sections and their filters into one parameters object, then goes from
    ''' page setup to preview to print. Each stage only runs if the previous one succeeded.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim parameters As New CRIOReporting.MultipleSetupParameters
        ' Nothing is built or printed unless a section is ticked. Otherwise the Else branch builds
        ' a message asking the user to select one.
        If HaySeleccionados() Then
            parameters.ImprimirResumen = checkResumen.Checked
            parameters.ImprimirCompetencias = checkCompetencias.Checked
            parameters.ImprimirHerrajes = checkHerrajes.Checked
            parameters.ImprimirHijos = checkHijos.Checked
            parameters.ImprimirMedidas = checkMedidas.Checked
            parameters.ImprimirReproduccion = checkReproduccion.Checked
            ' Each filtered section follows the same pattern. Its flag and filter are set only
            ' when the section is ticked. The filter matches this horse's oid and a Fecha between
            ' the two pickers inclusive, sorted by Fecha ascending. .Date drops the time part of
            ' the picker values. Unticked sections leave their filter property unassigned.
            If checkListaEspera.Checked Then
                parameters.ImprimirListaEspera = checkListaEspera.Checked
                Dim filtroLista As New GalriRel.MGFiltro
                filtroLista.agregarCondicion("oidC", GalriRel.MGFiltro.Operador.igual, caballo.oidCaballo)
                filtroLista.agregarCondicion("Fecha", GalriRel.MGFiltro.Operador.MayorIgual, dtpListaEsperaFechaDesde.Value.Date)
                filtroLista.agregarCondicion("Fecha", GalriRel.MGFiltro.Operador.MenorIgual, dtpListaEsperaFechaHasta.Value.Date)
                filtroLista.ordenarPor("Fecha ASC")
                parameters.FiltroListaEspera = filtroLista.Clone
            End If
            ' The general range does not depend on any picker. It always spans the twelve months
            ' ending today, from the same calendar day one year earlier through today.
            parameters.FechaDesde = Today.AddYears(-1)
            parameters.FechaHasta = Today
            ' Depth flags are copied only when pedigree is ticked, because the depth boxes can
            ' keep a checked state while disabled (see btnSelectNONE_Click).
            If checkPedigree.Checked Then
                parameters.ImprimirPedigree = checkPedigree.Checked
                parameters.ImprimirPedigree3 = checkPedigree3.Checked
                parameters.ImprimirPedigree5 = checkPedigree5.Checked
            End If
            If checkCuenta.Checked Then
                parameters.ImprimirCuenta = checkCuenta.Checked
                Dim filtroCuentas As New GalriRel.MGFiltro
                ' This filter matches on oidCaballo, while the ListaEspera and Sanidad filters
                ' match on oidC.
                filtroCuentas.agregarCondicion("oidCaballo", GalriRel.MGFiltro.Operador.igual, caballo.oidCaballo)
                filtroCuentas.agregarCondicion("Fecha", GalriRel.MGFiltro.Operador.MayorIgual, dtpCuentaFechaDesde.Value.Date)
                filtroCuentas.agregarCondicion("Fecha", GalriRel.MGFiltro.Operador.MenorIgual, dtpCuentaFechaHasta.Value.Date)
                filtroCuentas.ordenarPor("Fecha ASC")
                parameters.FiltroCuentas = filtroCuentas.Clone
            End If
            If checkSanidad.Checked Then
                parameters.ImprimirSanidad = checkSanidad.Checked
                Dim filtroSanidad As New GalriRel.MGFiltro
                filtroSanidad.agregarCondicion("oidC", GalriRel.MGFiltro.Operador.igual, caballo.oidCaballo)
                filtroSanidad.agregarCondicion("Fecha", GalriRel.MGFiltro.Operador.MayorIgual, dtpSanidadFechaDesde.Value.Date)
                filtroSanidad.agregarCondicion("Fecha", GalriRel.MGFiltro.Operador.MenorIgual, dtpSanidadFechaHasta.Value.Date)
                filtroSanidad.ordenarPor("Fecha ASC")
                parameters.FiltroSanidad = filtroSanidad.Clone
            End If
            Dim logic As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.Multiple, caballo, parameters)
            ' The check for an installed printer comes before any dialog opens. With no printer,
            ' only the printer error message is built.
            If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                PageSetupDialog1.Document = logic.PrintingDocument
                ' Forces portrait orientation and stops the user from changing it in the setup
                ' dialog.
                PageSetupDialog1.PageSettings.Landscape = False
                PageSetupDialog1.AllowOrientation = False
                If PageSetupDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                    Dim printDialog As New PrintPreviewDialog
                    printDialog.Icon = Me.Icon
                    printDialog.Document = PageSetupDialog1.Document
                    printDialog.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                    ' Exceptions raised while previewing or printing become the printer error
                    ' message. The Finally block disposes the preview dialog whether printing
                    ' succeeds, is cancelled or fails.
                    Try
                        If printDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                            ' The setup, preview and print steps all use logic.PrintingDocument,
                            ' so page settings chosen in the setup dialog apply to the printed
                            ' output.
                            logic.PrintingDocument.Print()
                        End If
                    Catch ex As Exception
                        Dim errMsg As InfoMessage = New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                    Finally
                        printDialog.Dispose()
                    End Try
                End If
            Else
                Dim msg As InfoMessage = New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End If
        Else
            Dim msg As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_MSGDebeSeleccionarAlgunaSeccion_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any of the ten section checkboxes is ticked. checkPedigree3 and
    ''' checkPedigree5 are left out because they only choose the depth of the pedigree section.
    ''' </summary>
    Private Function HaySeleccionados() As Boolean
        If checkCompetencias.Checked Or checkCuenta.Checked Or checkHerrajes.Checked Or checkHijos.Checked Or _
            checkListaEspera.Checked Or checkMedidas.Checked Or checkPedigree.Checked Or checkReproduccion.Checked Or _
            checkResumen.Checked Or checkSanidad.Checked Then
            Return True
        End If
        Return False
    End Function

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables the depth options only while pedigree is ticked. If neither depth is set when
    ''' pedigree is turned on, it defaults to checkPedigree3.
    ''' </summary>
    Private Sub checkPedigree_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkPedigree.CheckedChanged
        If checkPedigree.Checked Then
            checkPedigree3.Enabled = True
            checkPedigree5.Enabled = True
            If Not checkPedigree3.Checked And Not checkPedigree5.Checked Then
                checkPedigree3.Checked = True
            End If
        Else
            checkPedigree3.Enabled = False
            checkPedigree5.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both depth boxes share this handler, so at least one stays ticked: clearing the last one
    ''' re-ticks checkPedigree3. That assignment raises this handler again, which then finds a box
    ''' ticked and does nothing.
    ''' </summary>
    Private Sub checkPedigree3y5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkPedigree3.CheckedChanged, checkPedigree5.CheckedChanged
        If Not checkPedigree3.Checked And Not checkPedigree5.Checked Then
            checkPedigree3.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Cuenta, Sanidad and ListaEspera use the same pattern: each pair of pickers is enabled only
    ''' while its section is ticked.
    ''' </summary>
    Private Sub checkCuenta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkCuenta.CheckedChanged
        If checkCuenta.Checked Then
            dtpCuentaFechaDesde.Enabled = True
            dtpCuentaFechaHasta.Enabled = True
        Else
            dtpCuentaFechaDesde.Enabled = False
            dtpCuentaFechaHasta.Enabled = False
        End If
    End Sub

    Private Sub checkSanidad_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkSanidad.CheckedChanged
        If checkSanidad.Checked Then
            dtpSanidadFechaDesde.Enabled = True
            dtpSanidadFechaHasta.Enabled = True
        Else
            dtpSanidadFechaDesde.Enabled = False
            dtpSanidadFechaHasta.Enabled = False
        End If
    End Sub

    Private Sub checkListaEspera_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkListaEspera.CheckedChanged
        If checkListaEspera.Checked Then
            dtpListaEsperaFechaDesde.Enabled = True
            dtpListaEsperaFechaHasta.Enabled = True
        Else
            dtpListaEsperaFechaDesde.Enabled = False
            dtpListaEsperaFechaHasta.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Translates the form's texts and sets the button icons. It also applies the user's date
    ''' format to all six pickers and sets their default ranges.
    ''' </summary>
    Private Sub frmImpresionMultiple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Traductor.TranslateForm(Me)

        btnImprimir.IconoBoton = MetodosShared.GetEmbeddedImage("print_ficha_caballo.png", 30, 30)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 30, 30)

        dtpCuentaFechaDesde.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        dtpCuentaFechaHasta.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        dtpSanidadFechaDesde.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        dtpSanidadFechaHasta.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        dtpListaEsperaFechaDesde.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        dtpListaEsperaFechaHasta.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha

        ' Each section's default range runs from January 1 of the current year to today.
        dtpCuentaFechaDesde.Value = New Date(Date.Today.Year, 1, 1)
        dtpSanidadFechaDesde.Value = New Date(Date.Today.Year, 1, 1)
        dtpListaEsperaFechaDesde.Value = New Date(Date.Today.Year, 1, 1)
        dtpCuentaFechaHasta.Value = Date.Today
        dtpSanidadFechaHasta.Value = Date.Today
        dtpListaEsperaFechaHasta.Value = Date.Today
    End Sub

    ''' <summary>
    ''' Each assignment raises its CheckedChanged handler, so the date pickers and depth options
    ''' also become enabled.
    ''' </summary>
    Private Sub btnSelectALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectALL.Click
        checkCompetencias.Checked = True
        checkCuenta.Checked = True
        checkHerrajes.Checked = True
        checkHijos.Checked = True
        checkListaEspera.Checked = True
        checkMedidas.Checked = True
        checkPedigree.Checked = True
        checkPedigree3.Checked = True
        checkPedigree5.Checked = True
        checkReproduccion.Checked = True
        checkResumen.Checked = True
        checkSanidad.Checked = True
    End Sub

    ''' <summary>
    ''' Clearing checkPedigree5 after checkPedigree3 makes the depth handler re-tick checkPedigree3,
    ''' so it stays checked, though disabled. btnImprimir_Click ignores it because checkPedigree is
    ''' cleared.
    ''' </summary>
    Private Sub btnSelectNONE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectNONE.Click
        checkCompetencias.Checked = False
        checkCuenta.Checked = False
        checkHerrajes.Checked = False
        checkHijos.Checked = False
        checkListaEspera.Checked = False
        checkMedidas.Checked = False
        checkPedigree.Checked = False
        checkPedigree3.Checked = False
        checkPedigree5.Checked = False
        checkReproduccion.Checked = False
        checkResumen.Checked = False
        checkSanidad.Checked = False
    End Sub

    ''' <summary>
    ''' Boxes flip one at a time, and handlers run between flips. Example: with both depth boxes
    ''' ticked, checkPedigree3 turns off first. Then checkPedigree5 turns off, and the handler
    ''' re-ticks checkPedigree3, leaving only checkPedigree3 ticked.
    ''' </summary>
    Private Sub btnINVERT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnINVERT.Click
        checkCompetencias.Checked = Not checkCompetencias.Checked
        checkCuenta.Checked = Not checkCuenta.Checked
        checkHerrajes.Checked = Not checkHerrajes.Checked
        checkHijos.Checked = Not checkHijos.Checked
        checkListaEspera.Checked = Not checkListaEspera.Checked
        checkMedidas.Checked = Not checkMedidas.Checked
        checkPedigree.Checked = Not checkPedigree.Checked
        checkPedigree3.Checked = Not checkPedigree3.Checked
        checkPedigree5.Checked = Not checkPedigree5.Checked
        checkReproduccion.Checked = Not checkReproduccion.Checked
        checkResumen.Checked = Not checkResumen.Checked
        checkSanidad.Checked = Not checkSanidad.Checked
    End Sub

End Class
