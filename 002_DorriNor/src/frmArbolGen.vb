' Shows one horse's pedigree. Its own data goes into labels, and three generations of ancestors go
' into fourteen NodoArbolGenealogico controls. The form can also print the tree, export it as a
' PNG and hand the view over to frmArbolGen4ta. The horse on screen is the top of stackCaballos.
' Every redraw goes through inicializoVentanaArbolGen, which clears the panel, reads the top horse
' into caballoActual and then builds the tree from it. Two kinds of navigation share that stack:
' the left and right arrows step through listaDeCaballos and reset the stack, while the back
' button pops one level.
Imports System.IO
Imports System.Reflection.Assembly
Imports CRIOReporting
Imports CommonUI
Imports GalriRel
Imports GalriRel.AppContext
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports HelperFunctions.udtHtmlColor

''' <summary>
''' Implements IArbolGenealogico through inicializoVentanaArbolGen, the public redraw entry that
''' rebuilds the whole window from the current stack top.
''' </summary>
Public Class frmArbolGen
    Inherits CommonUI.VentanaBase
    Implements IArbolGenealogico

    ''' <summary>
    ''' Horses being browsed. Peek gives the one displayed, and the bottom entry is the horse passed
    ''' to the constructor or last picked from the list. A count above one enables the back button.
    ''' </summary>
    Public stackCaballos As Stack
    ''' <summary>
    ''' Horse whose data and tree are on screen. It is reassigned from the stack top on every redraw
    ''' and is the source for printing, image export and the frmArbolGen4ta hand-off.
    ''' </summary>
    Public caballoActual As CCaballo
    ''' <summary>
    ''' Holds ListViewItem entries whose Tag is a CCaballo, and is filled from outside after
    ''' construction. With fewer than two entries the Load handler hides the left/right navigator
    ''' entirely.
    ''' </summary>
    Public listaDeCaballos As New ArrayList
    ''' <summary>
    ''' Zero-based position in listaDeCaballos; lblNroCaballo and the Load handler show it plus one.
    ''' </summary>
    Public indiceDelCaballo As Integer
    ''' <summary>
    ''' While True, inicializoVentanaArbolGen disables the list navigator instead of enabling it.
    ''' The back button resets it to False once the stack is down to a single horse.
    ''' </summary>
    Public estoyNavegandoAncestros As Boolean = False

    ''' <summary>
    ''' Seeds the stack with the given horse and draws it at once. listaDeCaballos is still empty
    ''' here, so the navigator is left alone until Load configures it. Translation runs after this
    ''' first draw.
    ''' </summary>
    Public Sub New(ByVal horse As CCaballo)
        MyBase.New()
        InitializeComponent()
        stackCaballos = New Stack
        stackCaballos.Push(horse)
        inicializoVentanaArbolGen()
        Traductor.TranslateForm(Me)
    End Sub

#Region "Metodos de Navegacion"

    ''' <summary>
    ''' Shows the list entry at nroEnLista. For example, index 2 takes the third item, sets
    ''' lblNroCaballo to 3 and makes its horse the stack's only entry. Any ancestor browsing of the
    ''' previous horse is dropped, and cargoDatosCaballo then disables the back button.
    ''' </summary>
    Private Sub cambioCaballoMostradoA(ByVal nroEnLista As Integer)
        Dim item As ListViewItem = listaDeCaballos.Item(nroEnLista)
        caballoActual = CType(item.Tag, CCaballo)
        lblNroCaballo.Text = nroEnLista + 1
        'BORRO EL STACK Y DEJO SEPARADO LO QUE CORRESPONDE AL HORSE SELECCIONADO DESDE AFUERA
        stackCaballos.Clear()
        stackCaballos.Push(caballoActual)
        inicializoVentanaArbolGen()
    End Sub


#End Region


    ''' <summary>
    ''' Blanks every tree node and data label before a redraw. The tree step only writes nodes whose
    ''' ancestor exists, and the data step skips a missing date, breeder or owner. Without this
    ''' clearing, a horse with an unknown sire would keep the previous horse's ancestors on screen.
    ''' </summary>
    Private Sub limpioArbolYDatosDelCaballos()
        Dim miControl As Control
        Dim pala As NodoArbolGenealogico
        For Each miControl In Panel1.Controls
            ' Picks out the tree nodes by comparing runtime type names with UCPadre's, so other
            ' kinds of control inside Panel1 are skipped.
            If (miControl.GetType().Name = UCPadre.GetType().Name) Then
                pala = miControl
                pala.caballoArbol = Nothing
                pala.escriboEnControl()
            End If
        Next
        LabelBU.Text = ""
        LabelCriador.Text = ""
        LabelFecha.Text = ""
        LabelNombre.Text = ""
        LabelPelo.Text = ""
        lblRaza.Text = ""
        LabelPropietario.Text = ""
        LabelRP.Text = ""
    End Sub

    ''' <summary>
    ''' Reads the stack top into caballoActual and fills the labels. The birth date appears only
    ''' when it differs from DateTime.MinValue, formatted with the user's date format. Breeder and
    ''' owner are looked up by OID and left blank when the lookup returns Nothing.
    ''' </summary>
    Private Sub cargoDatosCaballo()
        caballoActual = CType(stackCaballos.Peek, CCaballo)
        LabelNombre.Text = caballoActual.Nombre.ToUpper()
        LabelBU.Text = caballoActual.BUaMostrar
        LabelRP.Text = caballoActual.RP
        If (caballoActual.Nacimiento.Date <> System.DateTime.MinValue) Then
            LabelFecha.Text = caballoActual.Nacimiento.Date.ToString(userConfigSettings.FormatoFecha)
        End If
        If (caballoActual.Pelo = "") Then
            LabelPelo.Text = ""
        Else
            LabelPelo.Text = caballoActual.Pelo.ToUpper()
        End If

        'Manejo la imagen del sexo del caballo
        If caballoActual.Sexo = "Macho" Then LabelNombre.Icono = GetEmbeddedImage("Macho.png", 35, 35) Else LabelNombre.Icono = GetEmbeddedImage("Hembra.png", 35, 35)
        Dim criador As CCriador = CCriador.GetCriadorDeOID(caballoActual.Criador)
        If Not criador Is Nothing Then
            LabelCriador.Text = criador.Nombre
        End If
        Dim propietario As CCriador = CCriador.GetCriadorDeOID(caballoActual.Propietario)
        If Not propietario Is Nothing Then
            LabelPropietario.Text = propietario.Nombre
        End If
        lblRaza.Text = caballoActual.Raza
        ' The back button needs something to pop to: a single stacked horse disables it, and two
        ' or more enable it.
        If stackCaballos.Count = 1 Then
            btnVolverAnterior.Enabled = False
        Else
            btnVolverAnterior.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the list navigator on or off. When on, each arrow is enabled only if a neighbour
    ''' exists. With three horses, index 0 enables just the right arrow, index 1 enables both, and
    ''' index 2 enables just the left.
    ''' </summary>
    Private Sub HabilitoNavegador(ByVal habilito As Boolean)

        If habilito = True Then
            'habilito labels informativos
            PanelListaCaballos.Enabled = True
            Label1.Enabled = True
            lblTotalCaballos.Enabled = True
            lblNroCaballo.Enabled = True
            'Habilito los botones
            If indiceDelCaballo + 1 > 1 Then btnIzquierda.Enabled = True Else btnIzquierda.Enabled = False
            If indiceDelCaballo < listaDeCaballos.Count - 1 Then btnDerecha.Enabled = True Else btnDerecha.Enabled = False
        Else
            btnDerecha.Enabled = False
            btnIzquierda.Enabled = False
            'Deshabilito labels
            PanelListaCaballos.Enabled = False
            Label1.Enabled = False
            lblTotalCaballos.Enabled = False
            lblNroCaballo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fills the fourteen nodes from caballoActual, father's side first and then mother's. LeerRef
    ''' is called on each horse before its Padre and Madre are read. A node gets caballoHijo
    ''' whenever its child is known, even if the ancestor is missing. caballoArbol and
    ''' escriboEnControl are applied only to ancestors that exist, so empty slots keep the blank
    ''' state from limpioArbolYDatosDelCaballos.
    ''' </summary>
    Private Sub cargoArbolGenealogico()
        caballoActual.LeerRef()
        Dim padre, madre, aux As CCaballo
        'Hijo directo
        padre = caballoActual.Padre
        madre = caballoActual.Madre
        UCPadre.caballoHijo = caballoActual
        UCMadre.caballoHijo = caballoActual

        If (Not padre Is Nothing) Then
            UCPadre.caballoArbol = padre
            UCPadre.escriboEnControl()
            'Abuelo Paterno
            padre.LeerRef()
            ' Here aux holds the father's mother; the maternal block below overwrites it with the
            ' mother's mother.
            aux = padre.Madre
            Dim ap As CCaballo = padre.Padre
            UCAbueloP.caballoHijo = padre
            UCAbuelaP.caballoHijo = padre
            If (Not ap Is Nothing) Then
                ap.LeerRef()
                'guardo el padre del padre (bisAbuelo Paterno1)
                Dim bp1 As CCaballo = ap.Padre
                'guardo la madre del padre (bisabuela Paterna1)
                Dim bp2 As CCaballo = ap.Madre
                ' UCBisaP1 and UCBisaP2 take the parents of the paternal grandfather, while
                ' UCBisaP3 and UCBisaP4 further down take those of the paternal grandmother.
                UCAbueloP.caballoArbol = ap
                UCAbueloP.escriboEnControl()
                UCBisaP1.caballoHijo = ap
                UCBisaP2.caballoHijo = ap
                If (Not bp1 Is Nothing) Then
                    UCBisaP1.caballoArbol = bp1
                    UCBisaP1.escriboEnControl()
                End If
                If (Not bp2 Is Nothing) Then
                    UCBisaP2.caballoArbol = bp2
                    UCBisaP2.escriboEnControl()
                End If
            End If
            'Abuela Paterna
            If Not aux Is Nothing Then
                aux.LeerRef()
                'guardo el padre de la madre (bisAbuelo Paterno3)
                Dim bp3 As CCaballo = aux.Padre
                'guardo la madre de la madre (bisAbuela Paterna4)
                Dim bp4 As CCaballo = aux.Madre
                UCAbuelaP.caballoArbol = aux
                UCAbuelaP.escriboEnControl()
                UCBisaP3.caballoHijo = aux
                UCBisaP4.caballoHijo = aux
                If Not bp3 Is Nothing Then
                    UCBisaP3.caballoArbol = bp3
                    UCBisaP3.escriboEnControl()
                End If
                If Not bp4 Is Nothing Then
                    UCBisaP4.caballoArbol = bp4
                    UCBisaP4.escriboEnControl()
                End If
            End If

        End If
        If Not madre Is Nothing Then
            madre.LeerRef()

            'Aqui casacada es para el lado de la madre
            'Abuela Madre
            aux = madre.Madre
            'Abuelo Materno
            Dim amadr As CCaballo = madre.Padre
            ' The maternal side mirrors the paternal one: UCAbueloM and UCAbuelaM take the
            ' mother's parents, UCBisaM1/M2 the parents of her father, and UCBisaM3/M4 the parents
            ' of her mother.
            UCMadre.caballoArbol = madre
            UCMadre.escriboEnControl()
            UCAbueloM.caballoHijo = madre
            UCAbuelaM.caballoHijo = madre
            If Not amadr Is Nothing Then
                amadr.LeerRef()
                'Recupero el padre del padre de la madre (bisabuelo materno1)
                Dim bm1 As CCaballo = amadr.Padre
                'Recupero la madre del padre de la madre (bisabuela materna2)
                Dim bm2 As CCaballo = amadr.Madre
                UCAbueloM.caballoArbol = amadr
                UCAbueloM.escriboEnControl()
                UCBisaM1.caballoHijo = amadr
                UCBisaM2.caballoHijo = amadr
                If Not bm1 Is Nothing Then
                    UCBisaM1.caballoArbol = bm1
                    UCBisaM1.escriboEnControl()
                End If
                If Not bm2 Is Nothing Then
                    UCBisaM2.caballoArbol = bm2
                    UCBisaM2.escriboEnControl()
                End If
            End If
            'Abuela Materna
            If Not aux Is Nothing Then
                aux.LeerRef()
                'Guardo el padre de la madre del lado de la madre (bisabuelo materno3)
                Dim bm3 As CCaballo = aux.Padre
                'Guardo la madre de la madre del lado de la madre (bisabuela materna4)
                Dim bm4 As CCaballo = aux.Madre
                UCAbuelaM.caballoArbol = aux
                UCAbuelaM.escriboEnControl()
                UCBisaM3.caballoHijo = aux
                UCBisaM4.caballoHijo = aux
                If Not bm3 Is Nothing Then
                    UCBisaM3.caballoArbol = bm3
                    UCBisaM3.escriboEnControl()
                End If
                If Not bm4 Is Nothing Then
                    UCBisaM4.caballoArbol = bm4
                    UCBisaM4.escriboEnControl()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Redraw path for the constructor, list stepping and the back button. The navigator is only
    ''' touched when a list exists. Clearing, loading the data and filling the tree must run in this
    ''' order, because the data step sets caballoActual from the stack and the tree step reads it.
    ''' </summary>
    Public Sub inicializoVentanaArbolGen() Implements IArbolGenealogico.inicializoVentanaArbolGen
        If listaDeCaballos.Count > 0 Then
            If estoyNavegandoAncestros = True Then
                HabilitoNavegador(False)
            Else
                HabilitoNavegador(True)
            End If
        End If
        limpioArbolYDatosDelCaballos()
        cargoDatosCaballo()
        cargoArbolGenealogico()
        'Esto es un hack para los labels para que se repinten bien
        Me.Invalidate(False)

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks frmSelTipoArbol for the layout. Tag "0" skips printing, "1" builds the ArbolGenealogico
    ''' print and "2" the ArbolGenealogicoExtendido one, each taking the dialog's usarColores
    ''' choice. The page is forced to landscape with orientation locked. The document prints only if
    ''' the preview returns OK, and any exception there is swallowed.
    ''' </summary>
    Private Sub btnImprimirArbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirArbol.Click

        Dim pHorse As New PrintingHorse(caballoActual)

        Dim col As New Collection
        col.Add(pHorse)

        Dim fr As New frmSelTipoArbol


        fr.ShowDialog(Me)

        Dim pr As PrintingLogic
        If fr.Tag <> "0" Then

            If fr.Tag = "1" Then
                pr = New PrintingLogic(PrintingLogic.TipoImpresion.ArbolGenealogico, col)
                pr.UsarColoresDeFondo = fr.usarColores
            ElseIf fr.Tag = "2" Then
                pr = New PrintingLogic(PrintingLogic.TipoImpresion.ArbolGenealogicoExtendido, col)
                pr.UsarColoresDeFondo = fr.usarColores

            End If

            ' With no installed printer, page setup and preview are skipped and an InfoMessage is
            ' built from the printer error texts.
            If PrinterSettings.InstalledPrinters.Count > 0 Then
                'Set document of dialog to our stored document printing
                PageSetupDialog1.Document = pr.PrintingDocument

                'Force a landscape fit
                PageSetupDialog1.PageSettings.Landscape = True
                PageSetupDialog1.AllowOrientation = False

                'Run dialog and if it is ok run the preview
                If PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    Dim preview As New PrintPreviewDialog
                    preview.Icon = Me.Icon
                    preview.Document = PageSetupDialog1.Document
                    preview.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                    ImprimirDesdeLaVistaPrevia(preview)


                    Try
                        If preview.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            pr.PrintingDocument.Print()
                        End If
                    Catch
                        'Do not print
                    End Try
                End If
            Else
                'Si no hay impresoras instaladas salir por error!
                Dim msgInfo As InfoMessage = New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prints the PrintingLogic Ficha type for caballoActual. It follows the same page setup,
    ''' preview and print sequence as the tree, but in portrait with orientation locked and without
    ''' a layout choice.
    ''' </summary>
    Private Sub btnImprimirFicha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim pHorse As New PrintingHorse(caballoActual)
        Dim col As New Collection
        col.Add(pHorse)
        Dim pr As New PrintingLogic(PrintingLogic.TipoImpresion.Ficha, col)

        If PrinterSettings.InstalledPrinters.Count > 0 Then
            'Set document of dialog to our stored document printing
            PageSetupDialog1.Document = pr.PrintingDocument

            'Do not force a landscape fit
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.AllowOrientation = False

            'Run dialog and if it is ok run the preview
            If PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                Dim preview As New PrintPreviewDialog
                preview.Icon = Me.Icon
                preview.Document = PageSetupDialog1.Document
                preview.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                ImprimirDesdeLaVistaPrevia(preview)


                Try
                    If preview.ShowDialog() = Windows.Forms.DialogResult.OK Then pr.PrintingDocument.Print()
                Catch
                    'Do not print
                End Try
            End If
        Else
            'Si no hay impresoras instaladas salir por error!
            Dim msgInfo As InfoMessage = New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub

    'Este último caballo no lo agrego al stack de caballos. Como son siempre los padres los que agrego al stack si luego quiero regresar al último, voy a los padres. Entonces uso este método para regresar.
    'Notar que nunca va a llamar a este método cuando solo haya un caballo.
    Private Sub btnVolverAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolverAnterior.Click
        'Para regresar voy a necesitar por lo menos 2 caballos apilados.
        If stackCaballos.Count > 1 Then
            ' Dropping the top makes the horse beneath it current again. With three horses
            ' stacked, one click shows the second. A second click leaves one horse, clears
            ' estoyNavegandoAncestros and lets inicializoVentanaArbolGen re-enable the navigator.
            stackCaballos.Pop()
            If stackCaballos.Count = 1 Then
                estoyNavegandoAncestros = False
            End If
            inicializoVentanaArbolGen()
        End If
    End Sub

    Private Sub ValidarVersion()
    End Sub

    ''' <summary>
    ''' Sets the button icons and sets up the navigator. With fewer than two horses it is hidden.
    ''' Otherwise position and total are shown: index 3 of 4 displays 4 of 4 and disables the right
    ''' arrow, while index 0 disables the left arrow.
    ''' </summary>
    Private Sub frmArbolGen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ValidarVersion()

        Me.btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        Me.btnImprimirArbol.IconoBoton = GetEmbeddedImage("print_arbol.png", 35, 35)
        Me.btnVolverAnterior.IconoBoton = GetEmbeddedImage("Izquierda.png", 35, 35)
        Me.btnIzquierda.IconoBoton = GetEmbeddedImage("Izquierda.png", 34, 34)
        Me.btnDerecha.IconoBoton = GetEmbeddedImage("Derecha.png", 34, 34)
        Me.MgButton1.IconoBoton = GetEmbeddedImage("Arbol.png", 25, 25)
        Me.btnExportarComoImagen.IconoBoton = GetEmbeddedImage("exp-a-imagen.png", 35, 35)


        If Me.listaDeCaballos.Count < 2 Then
            btnIzquierda.Visible = False
            btnDerecha.Visible = False
            PanelListaCaballos.Visible = False
        Else
            lblNroCaballo.Text = indiceDelCaballo + 1
            lblTotalCaballos.Text = listaDeCaballos.Count
            If indiceDelCaballo = listaDeCaballos.Count - 1 Then
                'estoyEnUltimoCaballo
                btnDerecha.Enabled = False
            ElseIf indiceDelCaballo = 0 Then
                btnIzquierda.Enabled = False
            End If
        End If


    End Sub

    ''' <summary>
    ''' Steps to the next list horse; cambioCaballoMostradoA resets the stack to it and redraws.
    ''' Reaching index Count - 1 disables the right arrow, and the left arrow is enabled because a
    ''' previous horse now exists.
    ''' </summary>
    Private Sub btnDerecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDerecha.Click
        'Si no estoy en el último elemento siempre puedo avanzar
        If indiceDelCaballo < Me.listaDeCaballos.Count - 1 Then
            'Entonces avanzo
            indiceDelCaballo += 1
            cambioCaballoMostradoA(indiceDelCaballo)
            'Este es el caso en que vine de la derecha y acabo de llegar al último elemento => desahilito
            If indiceDelCaballo = listaDeCaballos.Count - 1 Then btnDerecha.Enabled = False
            'Habilito porque si haya elem a la izq
            btnIzquierda.Enabled = True
        Else
            'No puedo moverme a la derecha... ya estoy al final de la lista
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the right arrow: steps back one and redraws. It disables the left arrow on
    ''' reaching index 0 and re-enables the right one.
    ''' </summary>
    Private Sub btnIzquierda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIzquierda.Click
        'Si no estoy en el primer elemento siempre puedo regresar + de 1
        If indiceDelCaballo >= 1 Then
            'Entonces retrocedo
            indiceDelCaballo -= 1
            cambioCaballoMostradoA(indiceDelCaballo)
            'Deshabilito el boton izquierdo si llegue al primer caballo
            If indiceDelCaballo < 1 Then btnIzquierda.Enabled = False
            btnDerecha.Enabled = True

        Else
            'Estoy en el primer elemento de la lista
        End If
    End Sub

    ''' <summary>
    ''' Hands the browsing state to frmArbolGen4ta: the same list and stack objects, the index, the
    ''' horse, the ancestor flag and the enabled state of the back and arrow buttons. This form
    ''' stays hidden while the other runs modally, then closes itself, so it does not reappear
    ''' afterwards.
    ''' </summary>
    Private Sub MgButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MgButton1.Click
        Dim arbol As New frmArbolGen4ta(caballoActual)
        arbol.listaDeCaballos = listaDeCaballos
        arbol.indiceDelCaballo = indiceDelCaballo
        arbol.stackCaballos = stackCaballos
        arbol.caballoActual = caballoActual
        arbol.estoyNavegandoAncestros = estoyNavegandoAncestros

        arbol.btnVolverAnterior.Enabled = btnVolverAnterior.Enabled
        arbol.btnIzquierda.Enabled = btnIzquierda.Enabled
        arbol.btnDerecha.Enabled = btnDerecha.Enabled

        Me.Visible = False

        arbol.ShowDialog(Me)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Exports the tree as a PNG into a folder the user picks, after frmConfigExportImagen supplies
    ''' ImageSize. A value of 1.5 divides both sides by 1.5 and adds _M, 2 halves them and adds _P,
    ''' and anything else keeps full size with _G. For example, 1200x900 becomes 800x600 or 600x450.
    ''' The file name is the horse's name, lower-cased, with apostrophes removed.
    ''' </summary>
    Private Sub btnExportarComoImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarComoImagen.Click
        Dim pHorse As New PrintingHorse(caballoActual)
        Dim col As New Collection
        col.Add(pHorse)
        Dim pr As New PrintingLogic(PrintingLogic.TipoImagen.ArbolGenealogico, col)

        Dim frmConfigExportImage As New frmConfigExportImagen(pr)
        Dim dockW As Single
        Dim fileName As String

        If frmConfigExportImage.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            dockW = frmConfigExportImage.ImageSize
            ' FolderBrowserDialog only lets the user browse inside RootFolder, here the desktop, which
            ' holds every drive and folder.
            FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
            FolderBrowserDialog1.ShowNewFolderButton = True
            FolderBrowserDialog1.Description = Traductor.GetTextFor("_intl_SeleccionarLaCarpetaDestino_")

            If FolderBrowserDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim path As String = FolderBrowserDialog1.SelectedPath

                ' Stores the chosen folder in the shared MetodosShared.recentFolder.
                MetodosShared.recentFolder = path

                ' Any exception while building, scaling or saving the image is caught and shown as
                ' an error InfoMessage formatted with fileName, rather than propagating.
                Try
                    Dim img As Image = pr.CaballoExportPedigreeImage()

                    'HACK PARA QUE NO SE VAYA DEMACIADO GRANDE
                    If dockW = 1.5 Then
                        fileName = path & IO.Path.DirectorySeparatorChar & caballoActual.Nombre.Replace("'", "").ToLower & "_M" & ".png"
                        img = img.GetThumbnailImage(CInt(img.Width / dockW), CInt(img.Height / dockW), Nothing, IntPtr.Zero)
                    ElseIf dockW = 2 Then
                        fileName = path & IO.Path.DirectorySeparatorChar & caballoActual.Nombre.Replace("'", "").ToLower & "_P" & ".png"
                        img = img.GetThumbnailImage(CInt(img.Width / dockW), CInt(img.Height / dockW), Nothing, IntPtr.Zero)
                    Else
                        fileName = path & IO.Path.DirectorySeparatorChar & caballoActual.Nombre.Replace("'", "").ToLower & "_G" & ".png"
                    End If
                    img.Save(fileName, System.Drawing.Imaging.ImageFormat.Png)
                    Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_ImagenPedigreeExportadaExitosamente_"), caballoActual.Nombre, path), InfoMessage.ImagenAMostrar.Information, False, False)
                Catch ex As Exception
                    Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_ErrorGuardandoImagenDeNombre_"), fileName), InfoMessage.ImagenAMostrar.SomethingWrong, False, False)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles MostrarInformacionCaballo from all fourteen tree nodes. It opens frmVisorInfo
    ''' modally for the node's horse and passes this form along.
    ''' </summary>
    Private Sub OnMostrarInformacionCaballo(ByVal caballo As GalriRel.CCaballo, ByVal sender As NodoArbolGenealogico) Handles UCMadre.MostrarInformacionCaballo, UCPadre.MostrarInformacionCaballo, UCAbueloP.MostrarInformacionCaballo, UCAbuelaP.MostrarInformacionCaballo, UCAbueloM.MostrarInformacionCaballo, UCAbuelaM.MostrarInformacionCaballo, UCBisaP1.MostrarInformacionCaballo, UCBisaP4.MostrarInformacionCaballo, UCBisaM1.MostrarInformacionCaballo, UCBisaM2.MostrarInformacionCaballo, UCBisaM3.MostrarInformacionCaballo, UCBisaM4.MostrarInformacionCaballo, UCBisaP3.MostrarInformacionCaballo, UCBisaP2.MostrarInformacionCaballo
        Dim frmVisorDeInfo As New frmVisorInfo(caballo, Me)
        ' MousePosition is in screen coordinates, which matches Location for a top-level form, so
        ' the viewer opens at the cursor.
        frmVisorDeInfo.Location = New Point(MousePosition.X, MousePosition.Y)
        frmVisorDeInfo.ShowDialog()
    End Sub

End Class
