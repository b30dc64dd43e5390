''' <summary>
''' Shows the children of one horse in a list. The constructor fills the header labels and sex
''' picture from the given horse, loads three small icons, then asks for every horse whose father or
''' mother id equals this horse's id. Each list row keeps its child object in Tag. The detail dialog
''' and the print list both read their horses back from those Tag values, so printing follows the
''' list as currently shown. The print button is enabled only when at least one child was found.
''' </summary>
Public Class frmListaHijos
    ''' <summary>
    ''' Set once in the constructor; supplies the parent id for the query and the heading of the
    ''' printed listing.
    ''' </summary>
    Private caballo As GalriRel.CCaballo

    Public Sub New(ByVal horse As GalriRel.CCaballo)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Assigned after InitializeComponent so the labels and image list already exist when it is
        ' read.
        caballo = horse
        Me.LabelNomP.Text = caballo.Nombre
        Me.LabelBUP.Text = MetodosShared.Traductor.GetTextFor("_intl_L_BU_") & caballo.BUaMostrar
        Me.LabelRPP.Text = MetodosShared.Traductor.GetTextFor("_intl_L_RP_") & caballo.RP
        ' Any Sexo other than exactly "Hembra" gets the male picture.
        If caballo.Sexo = "Hembra" Then
            Me.PictureBox2.Image = MetodosShared.GetEmbeddedImage("Hembra.png")
        Else
            Me.PictureBox2.Image = MetodosShared.GetEmbeddedImage("Macho.png")
        End If
        'Agrego las imagenes relativas a la historia de los hijos
        Me.ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("MachoCastrado16p.png"), System.Drawing.Color.Transparent)
        Me.ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Hembra16p.png"), System.Drawing.Color.Transparent)
        Me.ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Macho16p.png"), System.Drawing.Color.Transparent)
        ' Must run after caballo is set and the image list is filled, since it reads the horse id
        ' and assigns ImageIndex values.
        cargoListaHijos()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub cargoListaHijos()
        Dim Parada As GalriRel.CCaballo
        Dim filtro As New GalriRel.MGFiltro
        Dim item As System.Windows.Forms.ListViewItem
        Dim HijosDelCaballo As Collection
        ListaHijos.Items.Clear()
        ' The conditions are joined with OR, so children are found whether this horse is the
        ' father or the mother.
        filtro.agregarCondicion("oidPadre", GalriRel.MGFiltro.Operador.Igual, caballo.oidCaballo)
        filtro.agregarOR()
        filtro.agregarCondicion("oidMadre", GalriRel.MGFiltro.Operador.Igual, caballo.oidCaballo)
        HijosDelCaballo = GalriRel.CCaballo.GetCaballos(filtro)
        ' The count comes from the query result, so it is set even when no rows are added.
        Me.LabelCantHijos.Text = CStr(HijosDelCaballo.Count)
        ListaHijos.BeginUpdate()
        For Each Parada In HijosDelCaballo
            item = New System.Windows.Forms.ListViewItem
            item.Text = Parada.Nombre
            item.Tag = Parada
            item.SubItems.Add(Parada.RP)
            item.SubItems.Add(Parada.BUaMostrar)
            ' A birth date equal to the default Date value is shown as an empty cell.
            If Parada.Nacimiento.Date <> Nothing Then
                item.SubItems.Add(Parada.Nacimiento.Date.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            Else
                item.SubItems.Add("")
            End If
            ' The placeholder text for an unassigned coat is shown as an empty cell.
            If Parada.Pelo <> "--> NO ASIGNADO <--" Then
                item.SubItems.Add(Parada.Pelo)
            Else
                item.SubItems.Add("")
            End If
            'Agrego la información relativa a la historia del hijo
            If Parada.Sexo = "Hembra" Then
                'Es hembra
                item.ImageIndex = 1
            ElseIf Parada.Sexo = "Macho" And Parada.EstaCastrado Then
                'Es macho castrado
                item.ImageIndex = 0
            ElseIf Parada.Sexo = "Macho" Then
                ' Reached only by uncastrated males; a Sexo that is neither "Hembra" nor "Macho"
                ' leaves the item without an icon.
                item.ImageIndex = 2
            End If
            Me.ListaHijos.Items.Add(item)
        Next
        ' The alternating row colours are applied after all rows exist, still inside
        ' BeginUpdate/EndUpdate.
        CommonUI.VentanaBase.IntercalarColoresListView(ListaHijos, Color.WhiteSmoke, Color.White)
        ListaHijos.EndUpdate()
        If ListaHijos.Items.Count = 0 Then
            Me.btnImprimir.Enabled = False
        Else
            Me.btnImprimir.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Wraps each row's Tag horse in a PrintingHorse, keeping the list's current row order; it
    ''' returns an empty collection when the list has no rows.
    ''' </summary>
    Public Function GetListaHijos() As Collection
        Dim lista As New Collection
        Dim caballoImpresion As CRIOReporting.PrintingHorse
        For i As Integer = 0 To Me.ListaHijos.Items.Count - 1
            caballoImpresion = New CRIOReporting.PrintingHorse(CType(Me.ListaHijos.Items.Item(i).Tag, GalriRel.CCaballo))
            lista.Add(caballoImpresion)
        Next
        Return lista
    End Function

    Private Sub btnVOLVER_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVOLVER.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnDatosCompletos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDatosCompletos.Click
        Dim theHorse As GalriRel.CCaballo
        Dim formDC As frmDatosCompletos
        ' Uses only the first selected row; with no selection the click does nothing.
        If ListaHijos.SelectedItems.Count > 0 Then
            theHorse = CType(ListaHijos.SelectedItems(0).Tag, GalriRel.CCaballo)
            formDC = New frmDatosCompletos(theHorse)
            formDC.ShowDialog(Me)
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim i As CRIOReporting.PrintingLogic
        Dim pDialog As System.Windows.Forms.PrintPreviewDialog
        If Me.ListaHijos.Items.Count > 0 Then
            Try
                ' Checks that a printer is installed before building the document; with none, the
                ' printer error message is built instead.
                If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                    i = New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ListadoHijosCaballo, Me.GetListaHijos())
                    i.CaballoEncabezadoDeListado = caballo
                    PageSetupDialog1.Document = i.PrintingDocument
                    ' Forces portrait pages and locks the orientation choice in the setup dialog.
                    Me.PageSetupDialog1.PageSettings.Landscape = False
                    Me.PageSetupDialog1.AllowOrientation = False
                    If Me.PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        pDialog = New System.Windows.Forms.PrintPreviewDialog
                        pDialog.Icon = Me.Icon
                        pDialog.Document = PageSetupDialog1.Document
                        pDialog.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                        MetodosShared.ImprimirDesdeLaVistaPrevia(pDialog)
                        ' The document prints only when the preview dialog returns OK.
                        If pDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            i.PrintingDocument.Print()
                        End If
                    End If
                Else
                    Dim impr As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End If
            Catch
                ' Any exception in the setup, preview or print steps produces the same printer
                ' error message.
                Dim impr As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        Else
            Dim op As New InfoMessage(ANCHO_MSG, "CRIO :: No es posible imprimir", "Este caballo no tiene hijos ingresados.", InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Sub frmListaHijos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim img As System.Drawing.Image
        img = MetodosShared.DatosComprador.GetImagenCabañaVertical()
        ' Fits the logo in a 145-wide or 175-tall box while keeping its proportions: a 300x200
        ' image becomes 145x97, and a 200x400 image becomes 88x175.
        If img.Width >= img.Height Then
            'Está acostada
            Me.PictureBox1.Width = 145
            Me.PictureBox1.Height = CInt(145 * (img.Height / img.Width))
        Else
            'Está parada
            Me.PictureBox1.Width = CInt(175 * (img.Width / img.Height))
            Me.PictureBox1.Height = 175
        End If
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        Me.PictureBox1.Image = img
        'Asigno las imagenes de los botones a través del método
        Me.btnVOLVER.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
        Me.btnDatosCompletos.IconoBoton = MetodosShared.GetEmbeddedImage("Lupa3.png", 30, 30)
        Me.btnImprimir.IconoBoton = MetodosShared.GetEmbeddedImage("print_listado.png", 35, 35)
        ' The column-click handler is attached here at load time, not in the constructor.
        AddHandler ListaHijos.ColumnClick, AddressOf Listas_ColumnClick
    End Sub
End Class
