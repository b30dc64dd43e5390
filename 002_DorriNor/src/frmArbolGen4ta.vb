''' <summary>
''' Shows a horse's header data and its pedigree of four ancestor generations (2 parents, 4
''' grandparents, 8 great-grandparents and 16 great-great-grandparents, 30 nodes in all), read from
''' the horse on top of stackCaballos. Every change of horse goes through inicializoVentanaArbolGen,
''' which sets the list navigator, clears every node and label, reloads the labels from the stack
''' top and then fills the tree. The stack holds the chain of horses navigated into, while
''' listaDeCaballos and indiceDelCaballo let the arrow buttons step through a list; picking a list
''' entry replaces the stack with that single horse. Printing, image export and the switch to
''' frmArbolGen all work from caballoActual, and clicking any node opens an info window for that
''' node's horse.
''' </summary>
Public Class frmArbolGen4ta
    Implements IArbolGenealogico

    ''' <summary>
    ''' Chain of navigated horses: the top (Peek) is the horse on screen and the bottom is the root.
    ''' Count = 1 means we are at the root and the back button is disabled. The field is Public and
    ''' its reference is handed to frmArbolGen in MgButton1_Click, so both forms then point at the
    ''' same Stack object.
    ''' </summary>
    Public stackCaballos As System.Collections.Stack
    ''' <summary>
    ''' Horse currently displayed; cargoDatosCaballo reassigns it from the stack top on every
    ''' reload, and the tree load, printing and export all read it.
    ''' </summary>
    Public caballoActual As GalriRel.CCaballo
    ''' <summary>
    ''' Entries are ListViewItems whose Tag holds the CCaballo. The constructor leaves it empty;
    ''' with fewer than 2 entries the Load handler hides the navigator, and with 0 entries
    ''' inicializoVentanaArbolGen leaves the navigator as it is.
    ''' </summary>
    Public listaDeCaballos As New ArrayList
    ''' <summary>
    ''' Zero-based position in listaDeCaballos; the labels show it plus one, e.g. index 2 of a
    ''' 5-horse list displays 3 of 5.
    ''' </summary>
    Public indiceDelCaballo As Integer
    ''' <summary>
    ''' While True, each reload disables the list navigator, so the arrows can't replace the
    ''' ancestor chain; btnVolverAnterior sets it back to False once only the root is left on the
    ''' stack.
    ''' </summary>
    Public estoyNavegandoAncestros As Boolean = False

    ''' <summary>
    ''' Seeds the stack with the given horse as root and renders at once. At this point
    ''' listaDeCaballos is still empty, so the navigator is left alone and the Load handler sets up
    ''' the arrows later. Translation runs after the labels have been filled.
    ''' </summary>
    Public Sub New(ByVal horse As GalriRel.CCaballo)
        InitializeComponent()
        Me.stackCaballos = New System.Collections.Stack
        Me.stackCaballos.Push(horse)
        inicializoVentanaArbolGen()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    ''' <summary>
    ''' Switches to entry nroEnLista of the list. The horse comes from the item's Tag, and the
    ''' position label is 1-based. There is no bounds check here; the arrow handlers keep the index
    ''' within 0..Count-1 before calling.
    ''' </summary>
    Private Sub cambioCaballoMostradoA(ByVal nroEnLista As Integer)
        Dim caballo As ListViewItem = DirectCast(Me.listaDeCaballos(nroEnLista), ListViewItem)
        Me.caballoActual = CType(caballo.Tag, GalriRel.CCaballo)
        'Actualizo todas las componentes gráficas
        lblNroCaballo.Text = CStr(nroEnLista + 1)
        'Actualizo el stack de caballos navegados
        Me.stackCaballos.Clear()
        ' Clearing first drops any ancestor chain of the previous horse, so the new horse becomes
        ' a fresh root with Count = 1; otherwise Back would return to an ancestor of a different
        ' horse.
        Me.stackCaballos.Push(Me.caballoActual)
        ' The reload reads caballoActual again from the stack top, which is the horse just pushed.
        inicializoVentanaArbolGen()
    End Sub

    ''' <summary>
    ''' Empties all tree nodes and data labels before a reload. This is needed because
    ''' cargoArbolGenealogico only writes nodes whose ancestor exists, so without it a horse with
    ''' gaps would still show the previous horse's ancestors there.
    ''' </summary>
    Private Sub limpioArbolYDatosDelCaballos()
        'Limpio el árbol
        Dim c As Control
        Dim ucNodo As NodoArbolGenealogico
        For Each c In Panel1.Controls
            ' Nodes are found by comparing runtime type names with UCPadre's, so only controls of
            ' that same type placed directly in Panel1 are reset.
            If c.GetType.Name = Me.UCPadre.GetType.Name Then
                ucNodo = DirectCast(c, NodoArbolGenealogico)
                ' Both references go to Nothing before escriboEnControl, so the node redraws with
                ' nothing in it.
                ucNodo.caballoArbol = Nothing
                ucNodo.caballoHijo = Nothing
                ucNodo.escriboEnControl()
            End If
        Next
        'Limpio los datos del caballo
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
    ''' Fills the header labels from the stack top, which must hold at least one horse, because Peek
    ''' on an empty Stack throws. It also sets caballoActual to that horse, and
    ''' cargoArbolGenealogico then relies on it.
    ''' </summary>
    Private Sub cargoDatosCaballo()
        'Cargo labels de datos generales
        caballoActual = CType(Me.stackCaballos.Peek, GalriRel.CCaballo)
        LabelNombre.Text = caballoActual.Nombre.ToUpper
        LabelBU.Text = caballoActual.BUaMostrar
        LabelRP.Text = caballoActual.RP
        ' Date.MinValue stands for an unknown birth date. In that case the label keeps the empty
        ' text from the clearing step; otherwise the date is formatted with the user's configured
        ' pattern.
        If caballoActual.Nacimiento.Date <> Date.MinValue Then
            LabelFecha.Text = caballoActual.Nacimiento.Date.ToString(MetodosShared.userConfigSettings.FormatoFecha)
        End If
        If caballoActual.Pelo = "" Then
            LabelPelo.Text = ""
        Else
            LabelPelo.Text = caballoActual.Pelo.ToUpper
        End If
        'Cargo el sexo del caballo de la imagen en el nombre
        If caballoActual.Sexo = "Macho" Then
            ' Any Sexo other than exactly "Macho", including an empty value, gets the female icon.
            LabelNombre.Icono = MetodosShared.GetEmbeddedImage("Macho.png", 35, 35)
        Else
            LabelNombre.Icono = MetodosShared.GetEmbeddedImage("Hembra.png", 35, 35)
        End If
        'Cargo labels de Criador, propietario y Raza
        Dim c As GalriRel.CCriador = GalriRel.CCriador.GetCriadorDeOID(Me.caballoActual.Criador)
        ' Breeder and owner are stored as OIDs and resolved through GetCriadorDeOID. When that
        ' returns Nothing, the label keeps the empty text set by limpioArbolYDatosDelCaballos.
        If Not c Is Nothing Then
            LabelCriador.Text = c.Nombre
        End If
        Dim p As GalriRel.CCriador = GalriRel.CCriador.GetCriadorDeOID(Me.caballoActual.Propietario)
        If Not p Is Nothing Then
            LabelPropietario.Text = p.Nombre
        End If

        'Cargo el texto en Raza
        lblRaza.Text = Me.caballoActual.Raza

        'Bloqueo el botón de navegación de caballos si estamos en la raiz de la 
        'Navegación
        If Me.stackCaballos.Count = 1 Then
            btnVolverAnterior.Enabled = False
        Else
            btnVolverAnterior.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Turns the list navigator on or off. When turning it on, each arrow follows the position:
    ''' left only when indiceDelCaballo + 1 &gt; 1 (index ≥ 1), right only below the last index. For
    ''' example, with 3 horses at index 0 left is off and right is on; at index 2 left is on and
    ''' right is off.
    ''' </summary>
    Private Sub HabilitoNavegador(ByVal habilito As Boolean)
        If habilito Then
            PanelListaCaballos.Enabled = True
            Label1.Enabled = True
            lblTotalCaballos.Enabled = True
            lblNroCaballo.Enabled = True
            If Me.indiceDelCaballo + 1 > 1 Then
                btnIzquierda.Enabled = True
            Else
                btnIzquierda.Enabled = False
            End If
            If Me.indiceDelCaballo < Me.listaDeCaballos.Count - 1 Then
                btnDerecha.Enabled = True
            Else
                btnDerecha.Enabled = False
            End If
        Else
            btnDerecha.Enabled = False
            btnIzquierda.Enabled = False
            PanelListaCaballos.Enabled = False
            Label1.Enabled = False
            lblTotalCaballos.Enabled = False
            lblNroCaballo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Walks four ancestor generations from caballoActual. LeerRef is called on each horse before
    ''' its Padre and Madre are read. A node gets caballoHijo as soon as its descendant is known,
    ''' even if its own ancestor turns out missing, but caballoArbol and escriboEnControl only when
    ''' that ancestor exists. A missing ancestor cuts off its whole branch, so those nodes stay as
    ''' the clearing step left them. At each level the sire comes before the dam: Padre/Madre, then
    ''' Abuelo/Abuela P and M, Bisa P1–P4 and M1–M4, Tatara P1–P8 and M1–M8.
    ''' </summary>
    Private Sub cargoArbolGenealogico()
        Dim caballoPadre, caballoAbuelo As GalriRel.CCaballo

        'Leo la referencia al caballo
        caballoActual.LeerRef()

        'Obtengo al padre y a la madre del caballo actual
        caballoPadre = caballoActual.Padre
        ' caballoAbuelo holds the dam (caballoActual.Madre), and the whole maternal half below
        ' starts from it.
        caballoAbuelo = caballoActual.Madre

        'Seteo los bloques del árbol padre y abuelo del caballo actual
        Me.UCPadre.caballoHijo = caballoActual
        ' Both parent nodes get the current horse as descendant before either parent is checked,
        ' so even an empty parent slot knows which horse it belongs to.
        Me.UCMadre.caballoHijo = caballoActual
        'Cargo los datos de los ucControls
        If Not caballoPadre Is Nothing Then
            'Leo la referencia
            caballoPadre.LeerRef()
            ' Paternal half: tatAbPatPaterno is the sire's sire and tatAbPatMaterno is the sire's
            ' dam. The 16 outermost horses are only displayed, so no LeerRef is called on them.
            Dim tatAbPatMaterno, tatAbPatPaterno, BisaPat, tataraPatMaterno, tataraPatPaterno As GalriRel.CCaballo
            tatAbPatMaterno = caballoPadre.Madre
            tatAbPatPaterno = caballoPadre.Padre
            'Seteo en el ArbolGenealogica que mostrará el padre del caballo en cuestión
            Me.UCPadre.caballoArbol = caballoPadre
            Me.UCPadre.escriboEnControl()

            Me.UCAbueloP.caballoHijo = caballoPadre
            Me.UCAbuelaP.caballoHijo = caballoPadre
            ' The sire's sire branch fills UCAbueloP, then UCBisaP1/P2 and ucTataraP1–P4.
            If Not tatAbPatPaterno Is Nothing Then
                'Leo la referencia
                tatAbPatPaterno.LeerRef()
                BisaPat = tatAbPatPaterno.Padre
                ' tataraPatMaterno is the sire's sire's dam; it feeds UCBisaP2 and, through its
                ' own parents, ucTataraP3/P4.
                tataraPatMaterno = tatAbPatPaterno.Madre
                'Seteo en el ArbolGenealogico del tatarabuelo materno
                Me.UCAbueloP.caballoArbol = tatAbPatPaterno
                Me.UCAbueloP.escriboEnControl()

                Me.UCBisaP1.caballoHijo = tatAbPatPaterno
                Me.UCBisaP2.caballoHijo = tatAbPatPaterno
                If Not BisaPat Is Nothing Then
                    'Leo la referencia
                    BisaPat.LeerRef()
                    ' BisaPat is the sire's sire's sire; its parents go straight into
                    ' ucTataraP1/P2 without LeerRef, because their parents are not read.
                    tataraPatPaterno = BisaPat.Padre
                    Dim tataraPatMat As GalriRel.CCaballo = BisaPat.Madre
                    'Seteo en el caballo Padre de un tatarabuelo 
                    Me.UCBisaP1.caballoArbol = BisaPat
                    Me.UCBisaP1.escriboEnControl()

                    Me.ucTataraP1.caballoHijo = BisaPat
                    Me.ucTataraP2.caballoHijo = BisaPat
                    If Not tataraPatPaterno Is Nothing Then
                        'Seteo en el caballo Padre de un tatarabuelo 
                        Me.ucTataraP1.caballoArbol = tataraPatPaterno
                        Me.ucTataraP1.escriboEnControl()
                    End If
                    If Not tataraPatMat Is Nothing Then
                        Me.ucTataraP2.caballoArbol = tataraPatMat
                        Me.ucTataraP2.escriboEnControl()
                    End If
                End If

                ' The sire's sire's dam is handled independently of BisaPat, so a missing UCBisaP1
                ' horse does not prevent UCBisaP2 and ucTataraP3/P4 from filling.
                If Not tataraPatMaterno Is Nothing Then
                    tataraPatMaterno.LeerRef()
                    Dim bisaPatPat As GalriRel.CCaballo = tataraPatMaterno.Padre
                    Dim bisaPatMat As GalriRel.CCaballo = tataraPatMaterno.Madre
                    ' Seteo en el caballo madre de un tatarabuelo
                    Me.UCBisaP2.caballoArbol = tataraPatMaterno
                    Me.UCBisaP2.escriboEnControl()
                    Me.ucTataraP3.caballoHijo = tataraPatMaterno
                    Me.ucTataraP4.caballoHijo = tataraPatMaterno
                    If Not bisaPatPat Is Nothing Then
                        Me.ucTataraP3.caballoArbol = bisaPatPat
                        Me.ucTataraP3.escriboEnControl()
                    End If
                    If Not bisaPatMat Is Nothing Then
                        Me.ucTataraP4.caballoArbol = bisaPatMat
                        Me.ucTataraP4.escriboEnControl()
                    End If
                End If
            End If

            ' The sire's dam branch fills UCAbuelaP, UCBisaP3/P4 and ucTataraP5–P8, and it runs
            ' even when the sire's sire is missing.
            If Not tatAbPatMaterno Is Nothing Then
                'Leo la referencia
                tatAbPatMaterno.LeerRef()
                Dim abMat_patPat, abMat_patMat As GalriRel.CCaballo
                abMat_patPat = tatAbPatMaterno.Padre
                abMat_patMat = tatAbPatMaterno.Madre
                ' Seteo en el caballo madre del padre
                Me.UCAbuelaP.caballoArbol = tatAbPatMaterno
                Me.UCAbuelaP.escriboEnControl()
                Me.UCBisaP3.caballoHijo = tatAbPatMaterno
                Me.UCBisaP4.caballoHijo = tatAbPatMaterno
                If Not abMat_patPat Is Nothing Then
                    'Leo la referencia
                    abMat_patPat.LeerRef()
                    Dim bisaPatMat_PP As GalriRel.CCaballo = abMat_patPat.Padre
                    Dim bisaPatMat_PM As GalriRel.CCaballo = abMat_patPat.Madre
                    'Seteo el caballo padre de una BisabuelaPatMat
                    Me.UCBisaP3.caballoArbol = abMat_patPat
                    Me.UCBisaP3.escriboEnControl()

                    Me.ucTataraP5.caballoHijo = abMat_patPat
                    Me.ucTataraP6.caballoHijo = abMat_patPat
                    If Not bisaPatMat_PP Is Nothing Then
                        Me.ucTataraP5.caballoArbol = bisaPatMat_PP
                        Me.ucTataraP5.escriboEnControl()
                    End If
                    If Not bisaPatMat_PM Is Nothing Then
                        Me.ucTataraP6.caballoArbol = bisaPatMat_PM
                        Me.ucTataraP6.escriboEnControl()
                    End If
                End If
                If Not abMat_patMat Is Nothing Then
                    'Leo la referencia
                    abMat_patMat.LeerRef()
                    Dim bisaPatPat_MP As GalriRel.CCaballo = abMat_patMat.Padre
                    Dim bisaPatPat_MM As GalriRel.CCaballo = abMat_patMat.Madre
                    ' Seteo el caballo madre de una BisabuelaPatMat
                    Me.UCBisaP4.caballoArbol = abMat_patMat
                    Me.UCBisaP4.escriboEnControl()
                    Me.ucTataraP7.caballoHijo = abMat_patMat
                    Me.ucTataraP8.caballoHijo = abMat_patMat
                    If Not bisaPatPat_MP Is Nothing Then

                        Me.ucTataraP7.caballoArbol = bisaPatPat_MP
                        Me.ucTataraP7.escriboEnControl()
                    End If
                    If Not bisaPatPat_MM Is Nothing Then
                        Me.ucTataraP8.caballoArbol = bisaPatPat_MM
                        Me.ucTataraP8.escriboEnControl()
                    End If

                End If
            End If
        End If

        ' The maternal half mirrors the paternal one. abMatPat_AB is the dam's sire (UCAbueloM,
        ' UCBisaM1/M2, ucTataraM1–M4), and abMat_abPat is the dam's dam (UCAbuelaM, UCBisaM3/M4,
        ' ucTataraM5–M8).
        If Not caballoAbuelo Is Nothing Then
            'Leo la referencia
            caballoAbuelo.LeerRef()
            'seteo en la UCMadre el caballo 
            Dim abMat_abPat As GalriRel.CCaballo = caballoAbuelo.Madre
            Dim abMatPat_AB As GalriRel.CCaballo = caballoAbuelo.Padre
            Me.UCMadre.caballoArbol = caballoAbuelo
            Me.UCMadre.escriboEnControl()
            Me.UCAbueloM.caballoHijo = caballoAbuelo
            Me.UCAbuelaM.caballoHijo = caballoAbuelo
            If Not abMatPat_AB Is Nothing Then
                'Leo la referencia
                abMatPat_AB.LeerRef()
                Dim bisaMat_MP As GalriRel.CCaballo = abMatPat_AB.Padre
                Dim bisaMat_MM As GalriRel.CCaballo = abMatPat_AB.Madre
                ' Seteo en el caballo madre del padre
                Me.UCAbueloM.caballoArbol = abMatPat_AB
                Me.UCAbueloM.escriboEnControl()
                Me.UCBisaM1.caballoHijo = abMatPat_AB
                Me.UCBisaM2.caballoHijo = abMatPat_AB
                If Not bisaMat_MP Is Nothing Then
                    'Leo la referencia
                    bisaMat_MP.LeerRef()
                    Dim TatMat_BMP As GalriRel.CCaballo = bisaMat_MP.Padre
                    Dim TatMat_BMM As GalriRel.CCaballo = bisaMat_MP.Madre
                    'Seteo en el caballo padre de una Bisabuela Mat
                    Me.UCBisaM1.caballoArbol = bisaMat_MP
                    Me.UCBisaM1.escriboEnControl()
                    Me.ucTataraM1.caballoHijo = bisaMat_MP
                    Me.ucTataraM2.caballoHijo = bisaMat_MP
                    If Not TatMat_BMP Is Nothing Then
                        Me.ucTataraM1.caballoArbol = TatMat_BMP
                        Me.ucTataraM1.escriboEnControl()
                    End If
                    If Not TatMat_BMM Is Nothing Then
                        Me.ucTataraM2.caballoArbol = TatMat_BMM
                        Me.ucTataraM2.escriboEnControl()
                    End If
                End If
                If Not bisaMat_MM Is Nothing Then
                    'Leo la referencia
                    bisaMat_MM.LeerRef()
                    ' These names repeat the TatMat_BMP/TatMat_BMM declared in the sibling block.
                    ' Each Dim is scoped to its own If block, so they are separate variables
                    ' holding the parents of bisaMat_MM.
                    Dim TatMat_BMP As GalriRel.CCaballo = bisaMat_MM.Padre
                    Dim TatMat_BMM As GalriRel.CCaballo = bisaMat_MM.Madre
                    'Seteo en la Bisabuela ArbolGenealogico en la Bisabuela Mat
                    Me.UCBisaM2.caballoArbol = bisaMat_MM
                    Me.UCBisaM2.escriboEnControl()
                    Me.ucTataraM3.caballoHijo = bisaMat_MM
                    Me.ucTataraM4.caballoHijo = bisaMat_MM
                    If Not TatMat_BMP Is Nothing Then
                        Me.ucTataraM3.caballoArbol = TatMat_BMP
                        Me.ucTataraM3.escriboEnControl()
                    End If
                    If Not TatMat_BMM Is Nothing Then
                        Me.ucTataraM4.caballoArbol = TatMat_BMM
                        Me.ucTataraM4.escriboEnControl()
                    End If
                End If
            End If

            ' Dam's dam branch, checked after the dam's sire branch and independently of it.
            If Not abMat_abPat Is Nothing Then
                'Leo la referencia
                abMat_abPat.LeerRef()
                Dim bisaAbMatPat_P As GalriRel.CCaballo = abMat_abPat.Padre
                Dim bisaAbMatPat_M As GalriRel.CCaballo = abMat_abPat.Madre
                ' Seteo el caballo madre de la abuela materna
                Me.UCAbuelaM.caballoArbol = abMat_abPat
                Me.UCAbuelaM.escriboEnControl()
                Me.UCBisaM3.caballoHijo = abMat_abPat
                Me.UCBisaM4.caballoHijo = abMat_abPat
                If Not bisaAbMatPat_P Is Nothing Then
                    'Leo la referencia
                    bisaAbMatPat_P.LeerRef()
                    Dim TatAbMat_BMP As GalriRel.CCaballo = bisaAbMatPat_P.Padre
                    Dim TatAbMat_BMM As GalriRel.CCaballo = bisaAbMatPat_P.Madre
                    'Seteo en el caballo padre de una Bisabuela
                    'Seteo en el caballo padre de una BisabuelaPatMat
                    Me.UCBisaM3.caballoArbol = bisaAbMatPat_P
                    Me.UCBisaM3.escriboEnControl()
                    Me.ucTataraM5.caballoHijo = bisaAbMatPat_P
                    Me.ucTataraM6.caballoHijo = bisaAbMatPat_P
                    If Not TatAbMat_BMP Is Nothing Then
                        Me.ucTataraM5.caballoArbol = TatAbMat_BMP
                        Me.ucTataraM5.escriboEnControl()
                    End If
                    If Not TatAbMat_BMM Is Nothing Then
                        Me.ucTataraM6.caballoArbol = TatAbMat_BMM
                        Me.ucTataraM6.escriboEnControl()
                    End If
                End If
                If Not bisaAbMatPat_M Is Nothing Then
                    'Leo la referencia
                    bisaAbMatPat_M.LeerRef()
                    Dim tataraM_ApMP As GalriRel.CCaballo = bisaAbMatPat_M.Padre
                    Dim tataraM_ApMM As GalriRel.CCaballo = bisaAbMatPat_M.Madre
                    'Seteo en la Bisabuela ArbolGenealogico en la Bisabuela
                    Me.UCBisaM4.caballoArbol = bisaAbMatPat_M
                    Me.UCBisaM4.escriboEnControl()
                    Me.ucTataraM7.caballoHijo = bisaAbMatPat_M
                    Me.ucTataraM8.caballoHijo = bisaAbMatPat_M
                    If Not tataraM_ApMP Is Nothing Then
                        Me.ucTataraM7.caballoArbol = tataraM_ApMP
                        Me.ucTataraM7.escriboEnControl()
                    End If
                    If Not tataraM_ApMM Is Nothing Then
                        Me.ucTataraM8.caballoArbol = tataraM_ApMM
                        Me.ucTataraM8.escriboEnControl()
                    End If
                End If

            End If
        End If
    End Sub

#Region "Eventos de mi ventana"

    ''' <summary>
    ''' Single entry point that renders whatever horse is on top of the stack; it is also exposed
    ''' through IArbolGenealogico. Clearing must come before loading, because loading only writes
    ''' ancestors that exist. cargoDatosCaballo must come before cargoArbolGenealogico, because it
    ''' sets caballoActual from the stack top.
    ''' </summary>
    Public Sub inicializoVentanaArbolGen() Implements IArbolGenealogico.inicializoVentanaArbolGen
        ' With an empty list, as during the constructor, the navigator's enabled state is left
        ' untouched.
        If Me.listaDeCaballos.Count > 0 Then
            If estoyNavegandoAncestros Then
                HabilitoNavegador(False)
            Else
                HabilitoNavegador(True)
            End If
        End If

        Me.limpioArbolYDatosDelCaballos()
        Me.cargoDatosCaballo()
        Me.cargoArbolGenealogico()
        ' Invalidate(False) asks for a repaint of the form surface only, not of its child
        ' controls.
        Me.Invalidate(False)
    End Sub
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' frmSelTipoArbol reports the choice through its Tag: "0" does nothing, "1" prints the
    ''' standard pedigree and "2" the extended one, each with the dialog's background-colour option.
    ''' The document then goes through a page setup locked to landscape and a preview, and the
    ''' document from m is printed only when the preview returns OK. Exceptions raised while the
    ''' preview is shown or while printing are caught here.
    ''' </summary>
    Private Sub btnImprimirArbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirArbol.Click
        'Cargo la lista del caballo a imprimir
        Dim caballoAImprimir As New CRIOReporting.PrintingHorse(Me.caballoActual)
        Dim c As New Collection
        c.Add(caballoAImprimir)

        'Muestro las opciones de impresión de Genealogy
        Dim selTipo As New frmSelTipoArbol
        selTipo.ShowDialog(Me)
        Dim m As CRIOReporting.PrintingLogic
        If selTipo.Tag <> "0" Then
            If selTipo.Tag = "1" Then
                m = New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ArbolGenealogico, c)
                m.UsarColoresDeFondo = selTipo.usarColores
            ElseIf selTipo.Tag = "2" Then
                m = New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.ArbolGenealogicoExtendido, c)
                m.UsarColoresDeFondo = selTipo.usarColores
            End If
            'Creo el printerObject con el que se hará la impresión
            If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
                'Si existe al menos una impresora, puedo imprimir
                PageSetupDialog1.Document = m.PrintingDocument()
                ' Landscape is forced, and AllowOrientation = False keeps the user from changing
                ' it in the dialog.
                PageSetupDialog1.PageSettings.Landscape = True
                PageSetupDialog1.AllowOrientation = False
                If (PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                    Dim p As New System.Windows.Forms.PrintPreviewDialog()
                    p.Icon = Me.Icon
                    p.Document = PageSetupDialog1.Document()
                    p.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                    ' MetodosShared.ImprimirDesdeLaVistaPrevia gets the preview dialog before it
                    ' opens, and the preview's result is then checked below.
                    MetodosShared.ImprimirDesdeLaVistaPrevia(p)
                    Dim dlgResult As DialogResult
                    Try
                        dlgResult = p.ShowDialog()
                        If dlgResult = Windows.Forms.DialogResult.OK Then
                            m.PrintingDocument().Print()
                        End If
                    Catch ex As Exception
                    End Try

                End If
            Else
                'Sino tiene impresoras no puede imprimir
                Dim msgSinImpresora As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                                           MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), _
                                           InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints the horse's record sheet with the same page setup, preview and print sequence as the
    ''' tree print, but with no type selector and in portrait.
    ''' </summary>
    Private Sub btnImprimirFicha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Cargo la lista del caballo a imprimir
        Dim caballoAImprimir As New CRIOReporting.PrintingHorse(Me.caballoActual)
        Dim c As New Collection
        c.Add(caballoAImprimir)
        'Creo el printerObject con el que se hará la impresión
        Dim m As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.Ficha, c)

        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            'Si existe al menos una impresora, puedo imprimir
            PageSetupDialog1.Document = m.PrintingDocument()
            ' Portrait is fixed and the orientation choice is locked in the dialog.
            PageSetupDialog1.PageSettings.Landscape = False
            PageSetupDialog1.AllowOrientation = False
            If (PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                Dim p As New System.Windows.Forms.PrintPreviewDialog()
                p.Icon = Me.Icon
                p.Document = PageSetupDialog1.Document()
                p.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                MetodosShared.ImprimirDesdeLaVistaPrevia(p)
                Dim dlgResult As DialogResult
                Try
                    dlgResult = p.ShowDialog()
                    If dlgResult = Windows.Forms.DialogResult.OK Then
                        m.PrintingDocument().Print()
                    End If
                Catch ex As Exception
                End Try
            End If
        Else
            'Sino tiene impresoras no puede imprimir
            Dim msgSinImpresora As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), _
                                       MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), _
                                       InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Pops one level of ancestor navigation. The Count &gt; 1 guard keeps the root on the stack,
    ''' so Peek in cargoDatosCaballo still has a horse. Back at the root, estoyNavegandoAncestros is
    ''' cleared so the following reload turns the list navigator on again.
    ''' </summary>
    Private Sub btnVolverAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolverAnterior.Click
        'Escribo el caballo siguiente en el control
        If Me.stackCaballos.Count > 1 Then
            'Paso el caballo actual al Caballo Anterior
            Me.stackCaballos.Pop()
            If Me.stackCaballos.Count = 1 Then
                Me.estoyNavegandoAncestros = False
            End If
            Me.inicializoVentanaArbolGen()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Runs when the form is first shown, after the constructor, so it sees list and index values
    ''' set on the public fields in between. Lists of 0 or 1 horse hide the navigator entirely.
    ''' Otherwise it shows index+1 of Count and disables the arrow at an end; for example, 4 horses
    ''' at index 3 shows 4 of 4 with the right arrow off.
    ''' </summary>
    Private Sub frmArbolGen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Cargo imagenes de botones
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnImprimirArbol.IconoBoton = MetodosShared.GetEmbeddedImage("print_arbol.png", 35, 35)
        btnVolverAnterior.IconoBoton = MetodosShared.GetEmbeddedImage("Izquierda.png", 35, 35)
        btnIzquierda.IconoBoton = MetodosShared.GetEmbeddedImage("Izquierda.png", 34, 34)
        btnDerecha.IconoBoton = MetodosShared.GetEmbeddedImage("Derecha.png", 34, 34)
        MgButton1.IconoBoton = MetodosShared.GetEmbeddedImage("Arbol.png", 25, 25)
        btnExportarComoImagen.IconoBoton = MetodosShared.GetEmbeddedImage("exp-a-imagen.png", 35, 35)

        'Calculo si la lista de caballos es mayor a 1, para saber si muestroNavegador
        If Me.listaDeCaballos.Count < 2 Then
            btnIzquierda.Visible = False
            btnDerecha.Visible = False
            PanelListaCaballos.Visible = False
        Else
            lblNroCaballo.Text = CStr(indiceDelCaballo + 1)
            lblTotalCaballos.Text = CStr(Me.listaDeCaballos.Count)
            ' The ElseIf disables only one arrow. With Count ≥ 2 the last index is at least 1, so
            ' the index can't be both 0 and last.
            If Me.indiceDelCaballo = Me.listaDeCaballos.Count - 1 Then
                btnDerecha.Enabled = False
            ElseIf Me.indiceDelCaballo = 0 Then
                btnIzquierda.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves one entry forward, guarded to stay below Count. cambioCaballoMostradoA resets the
    ''' stack and reloads. Reaching the last entry then disables the right arrow, and after a step
    ''' right the index is at least 1, so left is enabled. For example, with 3 horses, going from 1
    ''' to 2 turns right off.
    ''' </summary>
    Private Sub btnDerecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDerecha.Click
        If Me.indiceDelCaballo < Me.listaDeCaballos.Count - 1 Then
            Me.indiceDelCaballo += 1
            cambioCaballoMostradoA(Me.indiceDelCaballo)
            If Me.indiceDelCaballo = Me.listaDeCaballos.Count - 1 Then
                btnDerecha.Enabled = False
            End If
            btnIzquierda.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Moves one entry back when the index is at least 1. Landing on index 0 disables the left
    ''' arrow, and after a step left there is always a later entry, so right is enabled.
    ''' </summary>
    Private Sub btnIzquierda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIzquierda.Click
        If Me.indiceDelCaballo >= 1 Then
            Me.indiceDelCaballo -= 1
            cambioCaballoMostradoA(Me.indiceDelCaballo)
            If Me.indiceDelCaballo < 1 Then
                btnIzquierda.Enabled = False
            End If
            btnDerecha.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens frmArbolGen for the same horse and hands over the list, the index, the same stack
    ''' object, the navigation flag and the three buttons' enabled states. These are assigned after
    ''' that form's constructor has already run. This form closes once that modal dialog returns.
    ''' </summary>
    Private Sub MgButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MgButton1.Click
        Dim frmArbolGen As New frmArbolGen(Me.caballoActual)
        frmArbolGen.listaDeCaballos = Me.listaDeCaballos
        frmArbolGen.indiceDelCaballo = Me.indiceDelCaballo
        frmArbolGen.stackCaballos = Me.stackCaballos
        frmArbolGen.caballoActual = Me.caballoActual
        frmArbolGen.estoyNavegandoAncestros = Me.estoyNavegandoAncestros
        frmArbolGen.btnVolverAnterior.Enabled = Me.btnVolverAnterior.Enabled
        frmArbolGen.btnIzquierda.Enabled = Me.btnIzquierda.Enabled
        frmArbolGen.btnDerecha.Enabled = Me.btnDerecha.Enabled
        frmArbolGen.ShowDialog(Me)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a pedigree image through PrintingLogic, lets frmConfigExportImagen configure it, then
    ''' asks for a destination folder, starting at the Desktop. Cancelling either dialog exports
    ''' nothing. If saving fails, an error message names the target file.
    ''' </summary>
    Private Sub btnExportarComoImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarComoImagen.Click

        'Cargo la lista del caballo a imprimir
        Dim caballoAImprimir As New CRIOReporting.PrintingHorse(Me.caballoActual)
        Dim c As New Collection
        c.Add(caballoAImprimir)


        'Muestro las opciones de impresión de Genealogy
        Dim m As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImagen.ArbolGenealogico, c)
        Dim selTipo As New frmConfigExportImagen(m)
        If selTipo.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'Pregunto donde quiere guardar la imagen
            Me.FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
            Me.FolderBrowserDialog1.ShowNewFolderButton = True

            Me.FolderBrowserDialog1.Description = MetodosShared.Traductor.GetTextFor("_intl_SeleccionarLaCarpetaDestino_")

            If Me.FolderBrowserDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim carpetaAExportar As String = Me.FolderBrowserDialog1.SelectedPath
                ' The chosen folder is stored in MetodosShared.recentFolder before the save, so it
                ' is kept even when the save then fails.
                MetodosShared.recentFolder = carpetaAExportar
                Dim filename As String
                ' The file name is the horse's name with apostrophes removed, lower-cased, plus
                ' .png, e.g. "Luna's Star" in folder D:\Pedigrees becomes D:\Pedigrees\lunas
                ' star.png.
                filename = carpetaAExportar & IO.Path.DirectorySeparatorChar & caballoActual.Nombre.Replace("'", "").ToLower & ".png"
                Try
                    ' The image is produced and written in one step inside the Try, so a failure
                    ' while rendering or while writing both lead to the error message.
                    m.CaballoExportPedigreeImage().Save(filename, System.Drawing.Imaging.ImageFormat.Png)
                    Dim msgPedExportado As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_ImagenPedigreeExportadaExitosamente_"), caballoActual.Nombre, carpetaAExportar), _
                                                InfoMessage.ImagenAMostrar.Information, False, False)

                Catch ex As Exception
                    Dim msgPedError As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_ErrorGuardandoImagenDeNombre_"), filename), _
                                                InfoMessage.ImagenAMostrar.SomethingWrong, False, False)

                End Try
            End If

        End If

    End Sub

    ''' <summary>
    ''' A single handler for all 30 tree nodes. It opens frmVisorInfo for the clicked node's horse,
    ''' passing this form, and shows it modally.
    ''' </summary>
    Private Sub OnMostrarInformacionCaballo(ByVal caballo As GalriRel.CCaballo, ByVal sender As NodoArbolGenealogico) Handles UCBisaM1.MostrarInformacionCaballo, UCBisaM2.MostrarInformacionCaballo, UCBisaM3.MostrarInformacionCaballo, UCBisaM4.MostrarInformacionCaballo, _
                                                UCBisaP1.MostrarInformacionCaballo, UCBisaP2.MostrarInformacionCaballo, UCBisaP3.MostrarInformacionCaballo, UCBisaP4.MostrarInformacionCaballo, _
                                                UCMadre.MostrarInformacionCaballo, UCPadre.MostrarInformacionCaballo, UCAbueloP.MostrarInformacionCaballo, _
                                                UCAbuelaP.MostrarInformacionCaballo, UCAbueloM.MostrarInformacionCaballo, UCAbuelaM.MostrarInformacionCaballo, _
                                                ucTataraM1.MostrarInformacionCaballo, ucTataraM2.MostrarInformacionCaballo, ucTataraM3.MostrarInformacionCaballo, ucTataraM4.MostrarInformacionCaballo, ucTataraM5.MostrarInformacionCaballo, ucTataraM6.MostrarInformacionCaballo, ucTataraM7.MostrarInformacionCaballo, ucTataraM8.MostrarInformacionCaballo, _
                                                ucTataraP1.MostrarInformacionCaballo, ucTataraP2.MostrarInformacionCaballo, ucTataraP3.MostrarInformacionCaballo, ucTataraP4.MostrarInformacionCaballo, ucTataraP5.MostrarInformacionCaballo, ucTataraP6.MostrarInformacionCaballo, ucTataraP7.MostrarInformacionCaballo, ucTataraP8.MostrarInformacionCaballo
        ' Pongo en foco la ventana de información, la muevo al pointer y la muestro
        Dim infoScreen As New frmVisorInfo(caballo, Me)
        ' Control.MousePosition is in screen coordinates, which matches the Location of a
        ' top-level form, so the window opens at the pointer.
        infoScreen.Location = New Point(Control.MousePosition.X, Control.MousePosition.Y)
        infoScreen.ShowDialog()
    End Sub
End Class
