' Shows a form listing the siblings of one horse, filtered as full, maternal, paternal or
' any-parent siblings, and lets the user open a sibling's full data or print the list. The
' constructor fills the header labels and sex icon and loads the row icons into ImageList1. The
' Load handler reads the parent references, disables the options that need a missing parent and
' checks radioHermano. When a check changes, the shared CheckedChanged handler rebuilds the list
' through cargoListaHijos and highlights the parent labels. Printing wraps each listed row for the
' report through GetListaHijos.
Imports System.Drawing.Printing
Imports CRIOReporting
Imports GalriRel
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Imaging


Public Class frmListaHermanos

    ''' <summary>
    ''' The horse whose siblings are listed; it also becomes the header of the printed listing.
    ''' </summary>
    Private caballo As CCaballo

    Sub New(ByVal horse As CCaballo)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        caballo = horse
        Me.LabelNomP.Text = caballo.Nombre
        Me.LabelBUP.Text = Traductor.GetTextFor("_intl_L_BU_") & caballo.BUaMostrar
        Me.LabelRPP.Text = Traductor.GetTextFor("_intl_L_RP_") & caballo.RP
        If caballo.Sexo = "Hembra" Then
            Me.PictureBox2.Image = GetEmbeddedImage("Hembra.png")
        Else
            Me.PictureBox2.Image = GetEmbeddedImage("Macho.png")
        End If

        ' The order of these three adds fixes the icon indexes that cargoListaHijos assigns: 0 is
        ' a castrated male, 1 is a female and 2 is a male.
        ImageList1.Images.Add(GetEmbeddedImage("MachoCastrado16p.png"), Color.Transparent)
        ImageList1.Images.Add(GetEmbeddedImage("Hembra16p.png"), Color.Transparent)
        ImageList1.Images.Add(GetEmbeddedImage("Macho16p.png"), Color.Transparent)


        ' Runs after the labels are filled, so the translation pass sees the final controls.
        Traductor.TranslateForm(Me)
    End Sub

#Region "--> Carga / Descarga de la lista de hijos"


    ''' <summary>
    ''' Rebuilds the list from a new database filter each time it is called and does nothing while
    ''' the list is hidden, which Load does when both parents are unknown. Every branch excludes the
    ''' horse itself through the oidCaballo Distinto condition.
    ''' </summary>
    Private Sub cargoListaHijos()
        If Me.ListaHijos.Visible = True Then


            Me.ListaHijos.Items.Clear()
            Dim f As New MGFiltro

            If radioHermanoEntero.Checked Then
                ' Full siblings need both parents to match; if one parent is unknown, only the
                ' known side is matched.
                If Not (caballo.Padre Is Nothing) Then f.agregarCondicion("oidPadre", MGFiltro.Operador.Igual, caballo.Padre.oidCaballo)
                If Not (caballo.Madre Is Nothing) Then f.agregarCondicion("oidMadre", MGFiltro.Operador.Igual, caballo.Madre.oidCaballo)
                f.agregarCondicion("oidCaballo", MGFiltro.Operador.Distinto, caballo.oidCaballo)
            ElseIf radioHermanoMaterno.Checked Then
                If Not (caballo.Madre Is Nothing) Then f.agregarCondicion("oidMadre", MGFiltro.Operador.Igual, caballo.Madre.oidCaballo)
                f.agregarCondicion("oidCaballo", MGFiltro.Operador.Distinto, caballo.oidCaballo)
            ElseIf radioHermanoPaterno.Checked Then
                If Not (caballo.Padre Is Nothing) Then f.agregarCondicion("oidPadre", MGFiltro.Operador.Igual, caballo.Padre.oidCaballo)
                f.agregarCondicion("oidCaballo", MGFiltro.Operador.Distinto, caballo.oidCaballo)
            ElseIf radioHermano.Checked Then
                ' With both parents known, this builds "not self AND (father = P OR mother = M)",
                ' so a horse sharing only the mother still matches.
                f.agregarCondicion("oidCaballo", MGFiltro.Operador.Distinto, caballo.oidCaballo)
                If Not (caballo.Padre Is Nothing) And Not (caballo.Madre Is Nothing) Then
                    f.agregarParentesis(MGFiltro.Parentesis.ANDAbre)
                    f.agregarCondicion("oidPadre", MGFiltro.Operador.Igual, caballo.Padre.oidCaballo)
                    f.agregarOR()
                    f.agregarCondicion("oidMadre", MGFiltro.Operador.Igual, caballo.Madre.oidCaballo)
                    f.agregarParentesis(MGFiltro.Parentesis.Cierra)
                Else
                    ' At most one parent is known here, so a single equality condition is enough.
                    If Not (caballo.Padre Is Nothing) Then f.agregarCondicion("oidPadre", MGFiltro.Operador.Igual, caballo.Padre.oidCaballo)
                    If Not (caballo.Madre Is Nothing) Then f.agregarCondicion("oidMadre", MGFiltro.Operador.Igual, caballo.Madre.oidCaballo)
                End If
            End If


            Dim ListaH As Collection = CCaballo.GetCaballos(f)

            Dim itemX As ListViewItem

            ' Redrawing is suspended until EndUpdate, so the rows are not repainted one by one
            ' while they are added.
            Me.ListaHijos.BeginUpdate()
            For Each h As CCaballo In ListaH
                itemX = New ListViewItem
                itemX.Text = h.Nombre
                ' The row keeps its CCaballo in Tag, which GetListaHijos and
                ' btnDatosCompletos_Click read back.
                itemX.Tag = h

                ' Sub-items are added in column order: RP, BU, birth date, then coat.
                itemX.SubItems.Add(h.RP)
                itemX.SubItems.Add(h.BUaMostrar)
                ' In VB a Date compared with Nothing means the default Date value, so a horse
                ' without a recorded birth date gets an empty cell instead of that default.
                If Not h.Nacimiento.Date = Nothing Then
                    itemX.SubItems.Add(h.Nacimiento.Date.ToString(userConfigSettings.FormatoFecha))
                Else
                    itemX.SubItems.Add("")
                End If
                ' The unassigned-coat placeholder is shown as a blank cell.
                If h.Pelo <> "--> NO ASIGNADO <--" Then
                    itemX.SubItems.Add(h.Pelo)
                Else
                    itemX.SubItems.Add("")
                End If
                ' A horse whose Sexo is neither "Hembra" nor "Macho" keeps the ListViewItem
                ' default image index of -1 and shows no icon.
                If h.Sexo = "Hembra" Then
                    itemX.ImageIndex = 1
                ElseIf h.Sexo = "Macho" And h.EstaCastrado = True Then
                    itemX.ImageIndex = 0
                ElseIf h.Sexo = "Macho" Then
                    itemX.ImageIndex = 2
                End If

                ListaHijos.Items.Add(itemX)
            Next
            ' Runs once every row is in place and before EndUpdate, so it sees the complete list.
            IntercalarColoresListView(Me.ListaHijos, Color.WhiteSmoke, Color.White)
            Me.ListaHijos.EndUpdate()
            ' Printing is allowed only when the current filter produced at least one row.
            If ListaHijos.Items.Count = 0 Then
                Me.btnImprimir.Enabled = False
            Else
                Me.btnImprimir.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the report input from the list: one PrintingHorse per row, in the order shown, taken
    ''' from each row's Tag.
    ''' </summary>
    Function GetListaHijos() As Collection
        Dim col As New Collection
        Dim i As Integer
        For i = 0 To ListaHijos.Items.Count - 1
            Dim H As New CRIOReporting.PrintingHorse(CType(ListaHijos.Items(i).Tag, CCaballo))
            col.Add(H)
        Next
        Return col
    End Function



#End Region

#Region "--> Manejo del form "
    Private Sub btnVOLVER_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVOLVER.Click
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub btnDatosCompletos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDatosCompletos.Click
        ' Only the first selected row is opened, and nothing happens when no row is selected.
        If Me.ListaHijos.SelectedItems.Count > 0 Then
            Dim h As CCaballo = CType(Me.ListaHijos.SelectedItems(0).Tag, CCaballo)
            Dim frm As New frmDatosCompletos(h)
            frm.ShowDialog(Me)
        End If
    End Sub


    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' An empty list shows a "no siblings" message instead of opening the print dialogs.
        If ListaHijos.Items.Count > 0 Then
            Try
                ' With no installed printer the printer-error message is shown, and any exception
                ' raised while building or printing shows that same message.
                If (Printing.PrinterSettings.InstalledPrinters.Count > 0) Then
                    Dim Printing As New PrintingLogic(PrintingLogic.TipoImpresion.ListadoHermanosCaballo, GetListaHijos)
                    Printing.CaballoEncabezadoDeListado = caballo
                    PageSetupDialog1.Document = Printing.PrintingDocument
                    ' Portrait is forced and the user cannot change it, because AllowOrientation
                    ' is turned off.
                    PageSetupDialog1.PageSettings.Landscape = False
                    PageSetupDialog1.AllowOrientation = False
                    Dim R As System.Windows.Forms.DialogResult = PageSetupDialog1.ShowDialog(Me)
                    If R = Windows.Forms.DialogResult.OK Then
                        Dim oPrintPreviewDialog As New PrintPreviewDialog
                        oPrintPreviewDialog.Icon = Me.Icon
                        oPrintPreviewDialog.Document = PageSetupDialog1.Document
                        oPrintPreviewDialog.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                        ImprimirDesdeLaVistaPrevia(oPrintPreviewDialog)
                        Dim r2 As DialogResult = oPrintPreviewDialog.ShowDialog()
                        oPrintPreviewDialog.Dispose()
                        If r2 = Windows.Forms.DialogResult.OK Then
                            ' Prints only when the preview returns OK. Page setup edited this same
                            ' document, so the margins and paper chosen there apply here.
                            Printing.PrintingDocument.Print()
                        End If
                    End If
                Else
                    Dim ok As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                    Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End If
            Catch
                Dim er As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        Else
            Dim i As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_ElCaballoNoTieneHermanos"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub


    Private Sub frmListaHijos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MgPicture1.Imagen = DatosComprador.GetImagenCabañaVertical()

        AddHandler Me.ListaHijos.ColumnClick, AddressOf Listas_ColumnClick
        ' The parent references on caballo are read only after this call.
        caballo.LeerRef()
        If caballo.Madre Is Nothing Then
            radioHermanoMaterno.Enabled = False
            radioHermanoMaterno.Checked = False
        Else
            lblMadre.Text = caballo.Madre.Nombre
        End If
        If caballo.Padre Is Nothing Then
            radioHermanoPaterno.Enabled = False
            radioHermanoPaterno.Checked = False
        Else
            lblPadre.Text = caballo.Padre.Nombre
        End If
        ' With neither parent known, every option is disabled and the list is hidden, so
        ' cargoListaHijos will do nothing.
        If caballo.Madre Is Nothing And caballo.Padre Is Nothing Then
            radioHermano.Enabled = False
            radioHermano.Checked = False
            radioHermanoEntero.Enabled = False
            radioHermanoEntero.Checked = False
            ListaHijos.Visible = False
        End If
        ' Checking this option raises CheckedChanged and so loads the first list even if the
        ' option is disabled. For example, with only the mother known, the filter becomes "not
        ' self AND mother = M".
        radioHermano.Checked = True


        btnVOLVER.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnDatosCompletos.IconoBoton = GetEmbeddedImage("Lupa3.png", 30, 30)
        btnImprimir.IconoBoton = GetEmbeddedImage("print_listado.png", 35, 35)
    End Sub
#End Region

    ''' <summary>
    ''' Four radios share this handler, and unchecking a radio also raises CheckedChanged. The
    ''' Checked test keeps the list from being loaded twice on each switch.
    ''' </summary>
    Private Sub radioHermanos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioHermanoEntero.CheckedChanged, radioHermanoPaterno.CheckedChanged, radioHermanoMaterno.CheckedChanged, radioHermano.CheckedChanged
        If (CType(sender, RadioButton)).Checked = True Then
            cargoListaHijos()
            ' The paternal option highlights only the father label in red, bold and boxed, and the
            ' maternal option only the mother label. The full and any-sibling options highlight
            ' both.
            If (CType(sender, RadioButton) Is radioHermanoPaterno) Then
                lblPadre.ForeColor = Color.Red
                lblPadre.Font = New Font(lblPadre.Font, FontStyle.Bold)
                lblPadre.BorderStyle = BorderStyle.FixedSingle
                lblMadre.ForeColor = Color.Black
                lblMadre.Font = New Font(lblMadre.Font, FontStyle.Regular)
                lblMadre.BorderStyle = BorderStyle.None
            ElseIf (CType(sender, RadioButton) Is radioHermanoMaterno) Then

                lblPadre.ForeColor = Color.Black
                lblMadre.ForeColor = Color.Red
                lblPadre.Font = New Font(lblPadre.Font, FontStyle.Regular)
                lblMadre.Font = New Font(lblMadre.Font, FontStyle.Bold)
                lblMadre.BorderStyle = BorderStyle.FixedSingle
                lblPadre.BorderStyle = BorderStyle.None
            Else
                lblPadre.ForeColor = Color.Red
                lblMadre.ForeColor = Color.Red
                lblPadre.Font = New Font(lblPadre.Font, FontStyle.Bold)
                lblMadre.Font = New Font(lblMadre.Font, FontStyle.Bold)
                lblMadre.BorderStyle = BorderStyle.FixedSingle
                lblPadre.BorderStyle = BorderStyle.FixedSingle

            End If
        End If

    End Sub
End Class
