' Shows a chosen stable as a map of its boxes and lets the user reconfigure or print it. On load
' the form saves the designer size and X position of the container panel, fills the stable combo
' and draws the layout. A change of selection, a return from the configuration dialog or a call to
' ActualizoEstablo redraws it through the same routine. Drawing reads the stable, picks a node
' size and a top offset per row from the row count and layout type, then places one NodoEstablo
' per box, row by row, and shrinks and centres the panel to fit. Printing rereads the stable from
' the combo value and sends it through a landscape page setup and a preview.
Imports GalriRel
Imports HelperFunctions
Imports CRIOReporting
Imports System.Drawing.Printing
Imports CommonUI

Public Class frmEstablos
    Inherits CommonUI.VentanaBase

    Public Sub New()
        InitializeComponent()
        ' Translation runs after InitializeComponent, so the designer controls already exist when
        ' their texts are replaced.
        Traductor.TranslateForm(Me)
    End Sub

#Region "Metodos de la Ventana"

    ''' <summary>
    ''' The panel's designer size and X position, saved once at load; every redraw restores them
    ''' before measuring, so a panel shrunk for a small stable does not limit the next one.
    ''' </summary>
    Private _dimensionesPanel As Size
    Private _posXPanel As Integer

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmEstablos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.pbEstablo.Image = GetEmbeddedImage("establo.png")
        Me.btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)
        Me.btnImprimir.IconoBoton = GetEmbeddedImage("print_ficha_prod.png", 25, 25)
        Me.btnConfigurar.IconoBoton = GetEmbeddedImage("Engranajes.png", 25, 25)

        ' These are saved before the first layout, which may shrink and move the panel.
        Me._dimensionesPanel = Me.pnlContenedor.Size
        Me._posXPanel = Me.pnlContenedor.Location.X
        Me.cargarComboEstablos()
        Me.cargoLayoutEstablo()
    End Sub
#End Region

#Region "Métodos Privados"


    Private Sub cargarComboEstablos()
        ' Binding a DataSource raises SelectedIndexChanged, so the handler is detached while
        ' binding to avoid redrawing on a half-set combo. Callers draw the layout themselves
        ' afterwards. The handler has no Handles clause, so AddHandler is its only hookup.
        RemoveHandler cbEstablos.SelectedIndexChanged, AddressOf cbEstablos_SelectedIndexChanged
        Dim tEstablos As DataTable = Establo.GetEstablosCombo(Nothing)
        Me.cbEstablos.DataSource = tEstablos
        Me.cbEstablos.ValueMember = "idEstablo"
        Me.cbEstablos.DisplayMember = "Nombre"
        AddHandler cbEstablos.SelectedIndexChanged, AddressOf cbEstablos_SelectedIndexChanged
    End Sub

    Private Sub cbEstablos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.cargoLayoutEstablo()


    End Sub

    ''' <summary>
    ''' Rebuilds the panel's contents for the selected stable, or shows a prompt when nothing is
    ''' selected, for example when the stable list is empty.
    ''' </summary>
    Private Sub cargoLayoutEstablo()
        Dim alineacionVertical As Boolean
        If (Not (Me.cbEstablos.SelectedValue Is Nothing)) Then
            Me.btnImprimir.Enabled = True
            Me.pnlContenedor.Visible = False
            Me.pnlContenedor.SuspendLayout()
            ' Disposing a child removes it from the panel's collection, so this loop ends once
            ' every node has been freed, not just detached.
            While Me.pnlContenedor.Controls.Count > 0
                Me.pnlContenedor.Controls(0).Dispose()
            End While
            Me.pnlContenedor.Controls.Clear()
            ' Restores the saved geometry, because the row offsets below are computed from the
            ' panel height.
            Me.pnlContenedor.Location = New Point(Me._posXPanel, Me.pnlContenedor.Location.Y)
            Me.pnlContenedor.Size = Me._dimensionesPanel

            Dim establoActual As New Establo(CType(Me.cbEstablos.SelectedValue, Integer))
            establoActual.LeerRegistro()

            ' VB array bounds give CantidadHileras + 1 slots, and each slot holds the top Y of one
            ' row, indexed from zero.
            Dim NivelHilera(establoActual.CantidadHileras) As Integer
            Dim alturaPrimFila As Integer
            Dim sizeNodos As Size
            Dim anchoPanel As Integer

            Dim filtro As MGFiltro

            ' More than two rows use small nodes laid out horizontally; one or two rows use large
            ' 150 by 190 nodes.
            If (establoActual.CantidadHileras > 2) Then
                alineacionVertical = False
                If (establoActual.CantidadHileras = 3) Then
                    sizeNodos.Width = 100
                    sizeNodos.Height = 105
                Else
                    sizeNodos.Width = 90
                    sizeNodos.Height = 90
                End If

                If (establoActual.Disposicion = Establo.TipoDeDisposicion.Layout_1_1_1_1) Then

                    If (establoActual.CantidadHileras = 3) Then
                        ' Layout_1_1_1_1 spaces every row equally. With a 462 high panel and three
                        ' rows of 105: (462 - 315) / 4 = 36.75, rounded to 37, giving tops 37,
                        ' 179, 321.
                        alturaPrimFila = CType((Me.pnlContenedor.Height - (3 * sizeNodos.Height)) / 4, Integer)
                        NivelHilera(0) = alturaPrimFila
                        NivelHilera(1) = NivelHilera(0) + alturaPrimFila + sizeNodos.Height
                        NivelHilera(2) = NivelHilera(1) + alturaPrimFila + sizeNodos.Height
                    Else
                        ' With four rows of 90 in a 462 high panel: (462 - 360) / 5 = 20.4, giving
                        ' 20; tops 20, 130, 240, 350.
                        alturaPrimFila = CType((Me.pnlContenedor.Height - (4 * sizeNodos.Height)) / 5, Integer)
                        NivelHilera(0) = alturaPrimFila
                        NivelHilera(1) = NivelHilera(0) + alturaPrimFila + sizeNodos.Height
                        NivelHilera(2) = NivelHilera(1) + alturaPrimFila + sizeNodos.Height
                        NivelHilera(3) = NivelHilera(2) + alturaPrimFila + sizeNodos.Height
                    End If

                ElseIf (establoActual.Disposicion = Establo.TipoDeDisposicion.Layout_2_2) Then

                    If (establoActual.CantidadHileras = 3) Then
                        ' Layout_2_2 puts rows 0 and 1 back to back with one gap before the
                        ' rest. With three rows: 49, 154, 308.
                        alturaPrimFila = CType((Me.pnlContenedor.Height - (3 * sizeNodos.Height)) / 3, Integer)
                        NivelHilera(0) = alturaPrimFila
                        NivelHilera(1) = NivelHilera(0) + sizeNodos.Height
                        NivelHilera(2) = NivelHilera(1) + sizeNodos.Height + alturaPrimFila
                    Else
                        ' Four rows pair up as 0 with 1 and 2 with 3, with one gap between pairs:
                        ' (462 - 360) / 3 = 34; tops 34, 124, 248, 338.
                        alturaPrimFila = CType((Me.pnlContenedor.Height - (4 * sizeNodos.Height)) / 3, Integer)
                        NivelHilera(0) = alturaPrimFila
                        NivelHilera(1) = NivelHilera(0) + sizeNodos.Height
                        NivelHilera(2) = NivelHilera(1) + sizeNodos.Height + alturaPrimFila
                        NivelHilera(3) = NivelHilera(2) + sizeNodos.Height
                    End If


                ElseIf (establoActual.Disposicion = Establo.TipoDeDisposicion.Layout_1_2_1) Then

                    If (establoActual.CantidadHileras = 3) Then
                        ' Layout_1_2_1 leaves a gap after row 0 and keeps rows 1 and 2 together. With
                        ' three rows: 49, 203, 308.
                        alturaPrimFila = CType((Me.pnlContenedor.Height - (3 * sizeNodos.Height)) / 3, Integer)
                        NivelHilera(0) = alturaPrimFila
                        NivelHilera(1) = NivelHilera(0) + alturaPrimFila + sizeNodos.Height
                        NivelHilera(2) = NivelHilera(1) + sizeNodos.Height
                    Else
                        ' With four rows, gaps sit after rows 0 and 2: (462 - 360) / 4 = 25.5,
                        ' which CType rounds to 26; tops 26, 142, 232, 348.
                        alturaPrimFila = CType((Me.pnlContenedor.Height - (4 * sizeNodos.Height)) / 4, Integer)
                        NivelHilera(0) = alturaPrimFila
                        NivelHilera(1) = NivelHilera(0) + alturaPrimFila + sizeNodos.Height
                        NivelHilera(2) = NivelHilera(1) + sizeNodos.Height
                        NivelHilera(3) = NivelHilera(2) + alturaPrimFila + sizeNodos.Height
                    End If


                End If
            Else
                alineacionVertical = True
                sizeNodos.Width = 150
                sizeNodos.Height = 190

                If (establoActual.CantidadHileras = 1) Then
                    ' A single row is centred vertically: 231 - 95 = 136 in a 462 high panel.
                    NivelHilera(0) = CType((Me.pnlContenedor.Height / 2) - (sizeNodos.Height / 2), Integer)
                Else
                    If (establoActual.Disposicion = Establo.TipoDeDisposicion.Layout_1_2_1) Then
                        ' Two Layout_1_2_1 rows meet at the panel's middle: 231 - 190 = 41 and 231.
                        NivelHilera(0) = CType((Me.pnlContenedor.Height / 2) - (sizeNodos.Height), Integer)
                        NivelHilera(1) = CType((Me.pnlContenedor.Height / 2), Integer)
                    Else
                        ' Two rows with equal gaps: (462 - 380) / 3 = 27.33, giving 27; tops 27
                        ' and 244.
                        alturaPrimFila = CType((Me.pnlContenedor.Height - (2 * sizeNodos.Height)) / 3, Integer)
                        NivelHilera(0) = alturaPrimFila
                        NivelHilera(1) = NivelHilera(0) + sizeNodos.Height + alturaPrimFila
                    End If
                End If
            End If

            ' The box number keeps counting across rows, so row 2 continues where row 1 stopped.
            Dim numeroCapaz As Integer = 1
            For i As Integer = 1 To establoActual.CantidadHileras
                filtro = New MGFiltro
                ' Boxes are read per row and ordered by NumeroBox, so their left-to-right order
                ' follows the stored box number.
                filtro.agregarCondicion("idEstablo", MGFiltro.Operador.igual, Integer.Parse(establoActual.oid))
                filtro.agregarCondicion("NumeroHilera", MGFiltro.Operador.igual, i)
                filtro.ordenarPor("NumeroBox")
                ' Each row starts 10 pixels in, and each node advances X by its width plus 5. Six
                ' nodes of 100 end at 10 + 6 * 105 = 640.
                Dim xActual As Integer = 10
                Dim nodo As NodoEstablo
                Dim caballerizaActual As Caballeriza
                For Each caballerizaActual In Caballeriza.GetCaballerizas(filtro)
                    nodo = New NodoEstablo
                    nodo.SuspendLayout()
                    nodo.CaballerizaActual = caballerizaActual
                    nodo.NumeroDeCaballeriza = numeroCapaz
                    nodo.Size = sizeNodos
                    nodo.Location = New Point(xActual, NivelHilera(i - 1))
                    Me.pnlContenedor.Controls.Add(nodo)
                    xActual = xActual + nodo.Width + 5
                    nodo.ResumeLayout()
                    numeroCapaz = numeroCapaz + 1
                Next

                ' The widest row's end X decides the panel width.
                If (xActual > anchoPanel) Then
                    anchoPanel = xActual
                End If
            Next

            ' Adds a right margin; the panel only shrinks, and is then centred in the client area.
            ' A layout wider than the designer width keeps the saved width.
            anchoPanel = anchoPanel + 5
            If (Me._dimensionesPanel.Width > anchoPanel) Then
                Me.pnlContenedor.Width = anchoPanel
                Me.pnlContenedor.Location = New Point(CType((Me.ClientSize.Width / 2) - (Me.pnlContenedor.Width / 2), Integer), Me.pnlContenedor.Location.Y)

            End If


            ' The panel was hidden and suspended during the rebuild, so the nodes are shown in one
            ' step rather than one by one.
            Me.pnlContenedor.ResumeLayout(True)
            Me.pnlContenedor.Visible = True
        Else

            ' With no stable selected, printing is disabled, because it reads SelectedValue.
            Me.btnImprimir.Enabled = False


            Me.pnlContenedor.Controls.Clear()
            Dim lbl As New System.Windows.Forms.Label
            lbl.Text = Traductor.GetTextFor("_intl_BARN_SeleccioneUnEstabloDeLaListaSuperior_")
            lbl.TextAlign = ContentAlignment.MiddleCenter
            lbl.Font = New Font(Me.Font, FontStyle.Bold)
            Me.pnlContenedor.Controls.Add(lbl)
            ' Dock is set after adding so the prompt fills the whole panel.
            lbl.Dock = DockStyle.Fill
        End If


    End Sub
#End Region

#Region "Métodos Públicos"

    ''' <summary>
    ''' Public entry so other code can force a redraw of the current stable after its data changes.
    ''' </summary>
    Public Sub ActualizoEstablo()
        Me.cargoLayoutEstablo()
    End Sub


#End Region


    Private Sub btnConfigurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigurar.Click
        Dim frm As New frmABMEstablos
        frm.ShowDialog(Me)
        frm.Dispose()
        ' The dialog may add, rename or remove stables, so the combo is rebound and the layout
        ' redrawn from the new selection.
        Me.cargarComboEstablos()
        Me.cargoLayoutEstablo()
    End Sub


    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' The stable is reread here, not taken from the drawn layout, so the printout reflects the
        ' stored data at print time.
        Dim establoActual As New Establo(CType(Me.cbEstablos.SelectedValue, Integer))
        establoActual.LeerRegistro()
        Dim CapturePrinter As New PrintingLogic(PrintingLogic.TipoImpresion.LayoutEstablo, establoActual)
        If PrinterSettings.InstalledPrinters.Count > 0 Then
            PageSetupDialog1.Document = CapturePrinter.PrintingDocument
            ' The layout always prints landscape; the user can choose paper and margins but not
            ' orientation.
            PageSetupDialog1.PageSettings.Landscape = True
            PageSetupDialog1.AllowOrientation = False

            If PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim Preview As New PrintPreviewDialog
                Preview.Icon = Me.Icon
                Preview.Document = PageSetupDialog1.Document
                Preview.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                ImprimirDesdeLaVistaPrevia(Preview)
                Try
                    ' The document is printed only when the preview dialog returns OK; any
                    ' exception from the preview or the print shows the printer error message.
                    If Preview.ShowDialog() = DialogResult.OK Then
                        CapturePrinter.PrintingDocument.Print()
                    End If
                Catch
                    Dim avisoError As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                                                      Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                Finally
                    Preview.Dispose()
                End Try
            End If
        Else
            ' With no installed printer, no dialog opens and the same printer error message is
            ' shown.
            Dim aviso As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                                         Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub
End Class
