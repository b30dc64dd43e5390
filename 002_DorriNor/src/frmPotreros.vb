' Shows the pastures as a grid of tiles in a panel, and lets the user add, modify and delete them
' or print a summary. CargarPotreros rebuilds every tile from potrero.GetPotreros and wires each
' tile's Seleccionado and Modificado events back to this form. The selected pasture lives in
' currentPotrero, which the modify and delete buttons act on. Every rebuild here (on load, on
' resize, and after a confirmed add, edit or delete) is followed by clearing that selection.
Imports GalriRel

Public Class frmPotreros

    Public Sub New()
        MyBase.New()

        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada InitializeComponent()

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The list is reloaded only when the dialog returns OK. The form is disposed either way
    ''' because ShowDialog leaves it undisposed.
    ''' </summary>
    Private Sub btnAgregarPotrero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarPotrero.Click
        Dim frm As New frmCrearPotrero

        If frm.ShowDialog(Me) = DialogResult.OK Then
            CargarPotreros()
            currentPotrero = Nothing
        End If
        frm.Dispose()
    End Sub

    Private Sub frmPotreros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Traductor.TranslateForm(Me)
        Me.CargarPotreros()
        Me.currentPotrero = Nothing

        btnImprimirResumen.IconoBoton = GetEmbeddedImage("print_ficha_prod.png", 30, 30)
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 30, 30)
        btnAgregarPotrero.IconoBoton = GetEmbeddedImage("agregar.png", 30, 30)
        btnModificarPotrero.IconoBoton = GetEmbeddedImage("Modificar.png", 27, 27)
        btnEliminarPotrero.IconoBoton = GetEmbeddedImage("eliminar.png", 30, 30)
    End Sub

    Private Sub CargarPotreros()
        ' Disposing a child control removes it from its parent's Controls collection, so walking
        ' backwards keeps the remaining indexes valid. Clear then removes anything still present.
        For i As Integer = Me.pnlPotreros.Controls.Count - 1 To 0 Step -1
            Me.pnlPotreros.Controls(i).Dispose()
        Next
        Me.pnlPotreros.Controls.Clear()

        ' The filter is passed freshly constructed, with none of its members set, both here and
        ' for the printed summary.
        Dim filtro As New MGFiltro
        Dim potreros As Collection = potrero.GetPotreros(filtro)

        Dim offset As Integer = 0
        Dim unidad As Integer = 10
        Dim posx As Integer = unidad
        Dim w As Integer = 210
        Dim h As Integer = 250

        Dim p As potrero
        Dim np As NodoPotrero
        Dim l As Label

        For Each p In potreros
            np = New NodoPotrero(p)
            np.Size = New System.Drawing.Size(w, h)
            np.Location = New System.Drawing.Point(posx, offset)
            AddHandler np.Seleccionado, AddressOf Potrero_Selected
            AddHandler np.Modificado, AddressOf Potrero_Modified
            Me.pnlPotreros.Controls.Add(np)
            np.Show()

            posx = posx + w + unidad
            ' Tiles are placed left to right and wrap to a new row 260 pixels lower. At width 924
            ' the tiles sit at x = 10, 230, 450 and 670; the next x of 890 plus 210 exceeds 924,
            ' so a new row starts.
            If posx + w > ClientSize.Width Then
                posx = unidad
                offset = offset + h + unidad
            End If
        Next

        ' A count of zero means no tiles were added. A bold italic message filling the panel takes
        ' their place, and modify and delete are disabled because nothing can be selected.
        If Me.pnlPotreros.Controls.Count = 0 Then
            l = New Label
            l.Font = New Font(Font, FontStyle.Bold Or FontStyle.Italic)
            l.Text = Traductor.GetTextFor("_intl_Pot_NoHaCreadoPotreros_")
            l.TextAlign = ContentAlignment.MiddleCenter
            Me.pnlPotreros.Controls.Add(l)
            l.Dock = DockStyle.Fill
            Me.btnModificarPotrero.Enabled = False
            Me.btnEliminarPotrero.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Rebuilding on every resize lets the tiles rewrap to the new width, but it drops any
    ''' selection. The separators take 75% of the client width, so at 800 pixels they become 600.
    ''' </summary>
    Private Sub frmPotreros_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.CargarPotreros()
        Me.currentPotrero = Nothing
        Me.MgSeparador1.Width = CInt(Me.ClientSize.Width * 0.75)
        Me.MgSeparador2.Width = CInt(Me.ClientSize.Width * 0.75)
    End Sub

    ''' <summary>
    ''' The sender's Clicked state decides the outcome. When it is set, its pasture becomes current
    ''' and the buttons are enabled; otherwise the selection is cleared. Every other tile is forced
    ''' to unclicked, so at most one stays selected. The loop treats every panel control as a
    ''' NodoPotrero, which matches a panel filled by CargarPotreros whenever tiles exist.
    ''' </summary>
    Private Sub Potrero_Selected(ByVal sender As Object)
        Dim n As NodoPotrero = sender
        Dim item As NodoPotrero
        For Each item In Me.pnlPotreros.Controls
            If item Is n Then
                If item.Clicked Then
                    Me.currentPotrero = item.Potrero
                    Me.btnEliminarPotrero.Enabled = True
                    Me.btnModificarPotrero.Enabled = True
                Else
                    Me.currentPotrero = Nothing
                    Me.btnEliminarPotrero.Enabled = False
                    Me.btnModificarPotrero.Enabled = False
                End If
            Else
                item.Clicked = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Nothing means no pasture is selected, and the modify and delete handlers then do nothing.
    ''' </summary>
    Private currentPotrero As potrero

    ''' <summary>
    ''' Only the tiles other than the sender are refreshed through ActualizarControl.
    ''' </summary>
    Private Sub Potrero_Modified(ByVal sender As Object)
        Dim n As NodoPotrero = sender
        Dim item As NodoPotrero
        For Each item In Me.pnlPotreros.Controls
            If (Not item Is n) Then
                item.ActualizarControl()
            End If
        Next
    End Sub

    ''' <summary>
    ''' The record is deleted only when the confirmation message reports Yes. The tiles are then
    ''' rebuilt and the selection is cleared.
    ''' </summary>
    Private Sub btnEliminarPotrero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarPotrero.Click
        If Not Me.currentPotrero Is Nothing Then
            Dim msg As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_MSG_TituloEliminarPotrero_"), Traductor.GetTextFor("_intl_MSG_EstaSeguroDeEliminarEstePotrero_"), InfoMessage.ImagenAMostrar.Question, True, True)
            If msg.DialogResult = Windows.Forms.DialogResult.Yes Then
                Me.currentPotrero.EliminarRegistro()
                Me.CargarPotreros()
                Me.currentPotrero = Nothing
            End If
        End If
    End Sub

    Private Sub btnModificarPotrero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarPotrero.Click
        If Not Me.currentPotrero Is Nothing Then
            ' Passing the current pasture opens the creation form for editing that record instead
            ' of creating a new one.
            Dim frm As New frmCrearPotrero(Me.currentPotrero)
            If frm.ShowDialog(Me) = DialogResult.OK Then
                Me.CargarPotreros()
                Me.currentPotrero = Nothing
            End If
            frm.Dispose()
        End If
    End Sub

    Private Sub btnImprimirResumen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirResumen.Click
        Dim filtro As New MGFiltro
        Dim pl As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.PotrerosResumen, filtro)

        ' When no printer is installed, the printer error message is shown instead of the page
        ' setup.
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            Me.PageSetupDialog1.Document = pl.PrintingDocument
            ' Orientation is fixed to portrait and the user cannot change it.
            Me.PageSetupDialog1.PageSettings.Landscape = False
            Me.PageSetupDialog1.AllowOrientation = False

            If Me.PageSetupDialog1.ShowDialog(Me) = DialogResult.OK Then
                Dim ppd As New PrintPreviewDialog
                ppd.Icon = Icon
                ppd.Document = Me.PageSetupDialog1.Document
                ppd.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                ImprimirDesdeLaVistaPrevia(ppd)
                ' Printing happens only if the preview closes with OK. Any exception from the
                ' preview or from printing is shown as the printer error message.
                Try
                    If ppd.ShowDialog() = DialogResult.OK Then
                        pl.PrintingDocument.Print()
                    End If
                Catch
                    Dim msgError As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End Try
            End If
        Else
            Dim msg As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub
End Class
