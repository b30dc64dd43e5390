''' <summary>
''' Lets the user edit a horse record held in a GalriRel.CCaballo object and save it back through
''' that object. The constructor fills the breeder, owner and sex combos; Load fills the remaining
''' lookup combos from GalriRel tables and only then calls cargoDatosCaballo, which copies the
''' horse's fields into the controls, partly by matching item text. guardoCaballo validates through
''' chequeoDatos, writes the control values back into the same object and calls
''' CrearActualizarRegistro. Buttons beside the combos open dialogs that add lookup entries, after
''' which the matching combo is reloaded; other buttons open child forms that receive the same horse
''' object. The three collapsible panels behave as an accordion, with one panel open at a time.
''' </summary>
Public Class frmModificarCaballo

    ''' <summary>
    ''' The horse being edited. It is set once in the constructor, read by cargoDatosCaballo,
    ''' overwritten field by field in guardoCaballo and handed to each child form.
    ''' </summary>
    Private caballo As GalriRel.CCaballo

    Public Sub New(ByRef horse As GalriRel.CCaballo)
        MyBase.New()
        InitializeComponent()
        ' Runs before the horse is assigned. The combos have no selection yet, so the restore step
        ' inside cargoCombosCriadores reselects nothing here.
        cargoCombosCriadores()
        caballo = horse
        MetodosShared.Traductor.TranslateForm(Me)
        ' The sex combo is filled here rather than in Load, so it already holds its values when
        ' cargoDatosCaballo sets SelectedValue from the horse.
        MetodosShared.cargoComboSexo(ComboBoxSexo)
    End Sub

    Private Sub frmModificarCaballo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every panel is collapsed, then the basic-data panel is expanded. Its XPanderExpanded
        ' handler locks that panel open and leaves the other two collapsed.
        Me.XPanderList1.CollapseAll()
        Me.XPanderList1.Height = Me.Panel1.Height
        Me.XPDatosBasicos.Expand()
        Me.Panel1.AutoScroll = False
        Me.XPanderList1.AutoScroll = False

        Me.BotonVOLVER.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
        Me.BotonGuardar.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 35, 35)
        Me.pbModificar.Image = MetodosShared.GetEmbeddedImage("modificar_caballo.png")
        Me.btnAgregarImgs.IconoBoton = MetodosShared.GetEmbeddedImage("Preview-128x128.png", 25, 25)
        Me.btnAgregarComp.IconoBoton = MetodosShared.GetEmbeddedImage("competencia.png", 25, 25)
        Me.btnAgregarPadres.IconoBoton = MetodosShared.GetEmbeddedImage("Padres.png", 25, 25)

        CargarComboRazas()
        CargarCombosSeñas()
        CargarComboPelos()
        CargarComboAsociaciones()
        CargarComboCategorias()
        MetodosShared.cargoImageListCategorias(Me.ImageListCategorias, True)

        Me.DateNacim.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        ' The label keeps its designer text unless the configured category name is non-blank after
        ' trimming. A colon is appended, so a name of "Grupo" shows as "Grupo:".
        If MetodosShared.userConfigSettings.NombreCategoría.Trim.Length <> 0 Then Me.lblCategoria.Text = MetodosShared.userConfigSettings.NombreCategoría & ":"

        ' This must follow all the combo loaders, because cargoDatosCaballo picks breed, category
        ' and association by looking up names in the already-filled lists.
        cargoDatosCaballo()

        CargarTextosToolTips()
    End Sub

    ''' <summary>
    ''' Binds the breed table with Nombre shown and idRaza as the value. chequeoDatos tests
    ''' SelectedValue against 0 and -1, and guardoCaballo stores the Nombre column of the selected
    ''' row.
    ''' </summary>
    Private Sub CargarComboRazas()
        Dim rTable As DataTable = GalriRel.Raza.GetRazasCombo()

        Me.ComboRazas.DataSource = rTable
        Me.ComboRazas.DisplayMember = "Nombre"
        Me.ComboRazas.ValueMember = "idRaza"
    End Sub

    Private Sub CargarTextosToolTips()
        ' When tooltips are turned off in the user settings, no balloon text is attached to any
        ' control.
        If Not MetodosShared.userConfigSettings.MostrarToolTips Then
            Return
        End If

        Me.BalloonToolTip1.SetBalloonText(Me.ComboCategoria, MetodosShared.Traductor.GetTextFor("_intl_TT_CategoriaDelCaballo_"))
        Me.BalloonToolTip1.SetBalloonText(Me.ComboAsociacion, MetodosShared.Traductor.GetTextFor("_intl_TT_AsociacionDelCaballo_"))
        Me.BalloonToolTip1.SetBalloonText(Me.ComboRazas, MetodosShared.Traductor.GetTextFor("_intl_TT_RazaDelCaballo_"))
        Me.BalloonToolTip1.SetBalloonText(Me.TBNombre, MetodosShared.Traductor.GetTextFor("_intl_TT_NombreDelCaballo_"))
        Me.BalloonToolTip1.SetBalloonText(Me.TBBU, MetodosShared.Traductor.GetTextFor("_intl_TT_IDDelCaballo_"))
        Me.BalloonToolTip1.SetBalloonText(Me.TBCabaña, MetodosShared.Traductor.GetTextFor("_intl_TT_NombreDelCriaderoDeOrigen_"))
        Me.BalloonToolTip1.SetBalloonText(Me.TBRP, MetodosShared.Traductor.GetTextFor("_intl_TT_IDPrivadaDelCaballo_"))
        Me.BalloonToolTip1.SetBalloonText(Me.DateNacim, MetodosShared.Traductor.GetTextFor("_intl_TT_FechaNacCaballo_"))
    End Sub

    ''' <summary>
    ''' Each loader queries the marks table filtered to one body area, so the three combos hold
    ''' disjoint lists.
    ''' </summary>
    Private Sub CargarCombosSeñas()
        Me.cargarSeñasCabeza()
        Me.cargarSeñasCuerpo()
        Me.cargarSeñasPatas()
    End Sub

    Private Sub cargarSeñasCuerpo()
        ' The filter keeps only rows whose Tipo equals the integer value of the enum member. The
        ' combo shows the Senia column, which guardoCaballo reads back as the stored text.
        Dim filtro As New GalriRel.MGFiltro
        filtro.agregarCondicion("Tipo", GalriRel.MGFiltro.Operador.igual, CInt(GalriRel.Senia.TipoSenia.Cuerpo))
        Dim sTable As DataTable = GalriRel.Senia.GetSeniasCombo(filtro)
        Me.comboSeñasCuerpo.DataSource = sTable
        Me.comboSeñasCuerpo.DisplayMember = "Senia"
        Me.comboSeñasCuerpo.ValueMember = "idSenia"
    End Sub

    Private Sub cargarSeñasCabeza()
        Dim filtro As New GalriRel.MGFiltro
        filtro.agregarCondicion("Tipo", GalriRel.MGFiltro.Operador.igual, CInt(GalriRel.Senia.TipoSenia.Cabeza))
        Dim sTable As DataTable = GalriRel.Senia.GetSeniasCombo(filtro)
        Me.comboSeñasCabeza.DataSource = sTable
        Me.comboSeñasCabeza.DisplayMember = "Senia"
        Me.comboSeñasCabeza.ValueMember = "idSenia"
    End Sub

    Private Sub cargarSeñasPatas()
        Dim filtro As New GalriRel.MGFiltro
        filtro.agregarCondicion("Tipo", GalriRel.MGFiltro.Operador.igual, CInt(GalriRel.Senia.TipoSenia.Patas))
        Dim sTable As DataTable = GalriRel.Senia.GetSeniasCombo(filtro)
        Me.comboSeñasPatas.DataSource = sTable
        Me.comboSeñasPatas.DisplayMember = "Senia"
        Me.comboSeñasPatas.ValueMember = "idSenia"
    End Sub

    Private Sub CargarComboPelos()
        Dim pTable As DataTable = GalriRel.Pelo.GetPelosCombo()

        Me.ComboPelos.DataSource = pTable
        Me.ComboPelos.DisplayMember = "Nombre"
        Me.ComboPelos.ValueMember = "idPelo"
    End Sub

    ''' <summary>
    ''' Both combos are rebuilt from one list of breeder names, so breeders and owners come from the
    ''' same set. The current selection of each is remembered and reselected by exact name
    ''' afterwards. For example, if "X" was selected and a new breeder "Y" was added, "X" is found
    ''' again at its new index. A remembered name that is no longer listed gives -1, which clears
    ''' the selection.
    ''' </summary>
    Private Sub cargoCombosCriadores()
        Dim criadorPrevio As Object = Me.ComboCriador.SelectedItem
        Dim propietarioPrevio As Object = Me.ComboPropietario.SelectedItem
        Me.ComboCriador.Items.Clear()
        Me.ComboPropietario.Items.Clear()

        ' The blank entry at index 0 stands for no breeder or owner. guardoCaballo stores it as
        ' "Indefinido".
        Me.ComboCriador.Items.Add("")
        Me.ComboPropietario.Items.Add("")

        For Each cr As GalriRel.CCriador In GalriRel.CCriador.GetCriadores(Nothing)
            Me.ComboCriador.Items.Add(cr.Nombre)
            Me.ComboPropietario.Items.Add(cr.Nombre)
        Next
        ' The cast to String holds because only name strings are ever added to these two combos.
        If criadorPrevio IsNot Nothing Then Me.ComboCriador.SelectedIndex = Me.ComboCriador.FindStringExact(CType(criadorPrevio, String))
        If propietarioPrevio IsNot Nothing Then Me.ComboPropietario.SelectedIndex = Me.ComboPropietario.FindStringExact(CType(propietarioPrevio, String))
    End Sub

    Private Sub CargarComboAsociaciones()
        Dim aTable As DataTable = GalriRel.Asociacion.GetAsociacionesCombo()

        Me.ComboAsociacion.DataSource = aTable
        Me.ComboAsociacion.DisplayMember = "Nombre"
        Me.ComboAsociacion.ValueMember = "idAsociacion"
    End Sub

    Private Sub CargarComboCategorias()
        Dim CoL As Collection = GalriRel.Categoria.GetCategorias(Nothing)
        Me.ComboCategoria.Items.Clear()
        ' The blank first row has image index -1 and a Nothing tag. guardoCaballo relies on that
        ' Nothing tag to tell the blank row from a real category.
        Me.ComboCategoria.Items.Add(New System.Windows.Forms.ImageComboItem("", -1, False, Me.ForeColor, Nothing))

        Dim cat As GalriRel.Categoria
        For Each cat In CoL
            ' Each row carries its Categoria object in the tag, so saving can take the object back
            ' without a second lookup.
            Me.ComboCategoria.Items.Add(New System.Windows.Forms.ImageComboItem(cat.Nombre, cat.IndiceImagen, False, Me.ForeColor, cat))
        Next
    End Sub


    Private Sub cargoDatosCaballo()
        ' "Indefinido" marks a missing breeder. Otherwise the stored value is an OID, which is
        ' resolved to a breeder so the combo can show that breeder's name.
        If caballo.Criador <> "Indefinido" Then Me.ComboCriador.Text = GalriRel.CCriador.GetCriadorDeOID(caballo.Criador).Nombre
        If caballo.Propietario <> "Indefinido" Then Me.ComboPropietario.Text = GalriRel.CCriador.GetCriadorDeOID(caballo.Propietario).Nombre
        Me.TBNombre.Text = caballo.Nombre
        Me.ComboPelos.Text = caballo.Pelo
        Me.TBRP.Text = caballo.RP
        Me.TBBU.Text = caballo.BUaMostrar
        ' This relies on cargoComboSexo having run in the constructor. A value not in the list
        ' leaves the combo unselected, and chequeoDatos then refuses to save.
        Me.ComboBoxSexo.SelectedValue = caballo.Sexo
        ' A horse with no birth date gets a disabled picker and a checked CheckFecha.
        ' guardoCaballo decides whether to save a date only from the picker's Enabled state, so
        ' these two settings must stay paired.
        If caballo.Nacimiento = Nothing Then
            Me.DateNacim.Text = ""
            Me.DateNacim.Enabled = False
            Me.CheckFecha.Checked = True
        Else
            Me.DateNacim.Enabled = True
            Me.CheckFecha.Checked = False
            Me.DateNacim.Value = caballo.Nacimiento
        End If

        Me.comboSeñasCabeza.Text = caballo.SeñasCabeza
        Me.comboSeñasCuerpo.Text = caballo.SeñasCuerpo
        Me.comboSeñasPatas.Text = caballo.SeñasPatas

        Me.TBDescripcion.Text = caballo.Descripcion
        Me.TBADN.Text = caballo.RegistroADN

        ' Changing Checked raises CheckedChanged, which runs seteoChecksDeBU. For an unregistered
        ' horse the BU box is then filled with "No", so it is non-blank and chequeoDatos still
        ' accepts it.
        Me.CheckInscripto.Checked = caballo.EstaInscripto
        If Not caballo.EstaInscripto Then
            Me.TBBU.Text = "No"
            Me.TBBU.Enabled = False
        End If

        Me.TBCabaña.Text = caballo.Cabaña
        Me.TBLocalidad.Text = caballo.Localidad


        Dim i As Integer = Me.ComboRazas.FindStringExact(caballo.Raza)
        ' FindStringExact matches the whole name, without regard to case. A match at index 0 and
        ' no match (-1) both end on index 0, the leading blank row.
        If i > 0 Then
            Me.ComboRazas.SelectedItem = Me.ComboRazas.Items(i)
        Else
            Me.ComboRazas.SelectedIndex = 0
        End If

        ' A horse with no category, or with a category name not found in the list, falls back to
        ' the blank row at index 0.
        If Not caballo.Categoria Is Nothing Then
            i = Me.ComboCategoria.FindStringExact(caballo.Categoria.Nombre)
            If i > 0 Then
                Me.ComboCategoria.SelectedItem = Me.ComboCategoria.Items(i)
            Else
                Me.ComboCategoria.SelectedIndex = 0
            End If
        Else
            Me.ComboCategoria.SelectedIndex = 0
        End If

        ' The association is matched by name in the same way as the breed, with index 0 as the
        ' fallback.
        i = Me.ComboAsociacion.FindStringExact(caballo.Asociacion)
        If i > 0 Then
            Me.ComboAsociacion.SelectedItem = Me.ComboAsociacion.Items(i)
        Else
            Me.ComboAsociacion.SelectedIndex = 0
        End If

        Me.txtMicrochip.Text = caballo.Microchip
    End Sub

    'El método devuelve false si hay error en el ingreso de los datos,
    'de lo contrario devuelve True cuando se grabó correctamente.
    'Funciona para modificar un caballo como  para crear uno nuevo.
    Public Function guardoCaballo() As Boolean
        Dim _infoMessage As InfoMessage

        ' Fields are copied only after validation passes. Once every field has been set, the
        ' record is persisted, and True is returned without any check of that persistence call.
        If chequeoDatos() Then
            ' The name is trimmed and upper-cased, so " mora " is stored as "MORA".
            Me.caballo.Nombre = Me.TBNombre.Text.Trim.ToUpper
            ' In this late-bound comparison, a selection of Nothing compares equal to "" just like
            ' the blank row does, so both store "Indefinido". Any other selected name is resolved
            ' to its breeder's OID.
            If Me.ComboCriador.SelectedItem <> "" Then
                Me.caballo.Criador = GalriRel.CCriador.GetCriadorDeNombre(CType(Me.ComboCriador.SelectedItem, String)).oidCriador
            Else
                Me.caballo.Criador = "Indefinido"
            End If
            If Me.ComboPropietario.SelectedItem <> "" Then
                Me.caballo.Propietario = GalriRel.CCriador.GetCriadorDeNombre(CType(Me.ComboPropietario.SelectedItem, String)).oidCriador
            Else
                Me.caballo.Propietario = "Indefinido"
            End If

            ' Three outcomes: not registered stores BU "NO" with EstaInscripto False; registered
            ' without BU stores "NO" with True; registered with BU stores the box text untrimmed,
            ' with True.
            If Not Me.CheckInscripto.Checked Then
                Me.caballo.BU = "NO"
                Me.caballo.EstaInscripto = False
            Else
                If Not Me.CheckSinBU.Checked Then
                    Me.caballo.BU = Me.TBBU.Text
                    Me.caballo.EstaInscripto = True
                Else
                    Me.caballo.BU = "NO"
                    Me.caballo.EstaInscripto = True
                End If

            End If

            ' The blank row's tag is Nothing, so choosing it leaves the horse's existing Categoria
            ' as it was.
            If CType(Me.ComboCategoria.SelectedItem, System.Windows.Forms.ImageComboItem).Tag IsNot Nothing Then
                Me.caballo.Categoria = CType(CType(Me.ComboCategoria.SelectedItem, System.Windows.Forms.ImageComboItem).Tag, GalriRel.Categoria)
            End If

            Me.caballo.RP = Me.TBRP.Text.Trim
            ' Pelo, association, marks and breed are each read from a column of the selected
            ' DataRowView. chequeoDatos has already ensured that a pelo is selected.
            Me.caballo.Pelo = CType(CType(Me.ComboPelos.SelectedItem, DataRowView)("Nombre"), String)
            Me.caballo.Asociacion = CType(CType(Me.ComboAsociacion.SelectedItem, DataRowView)("Nombre"), String)
            Me.caballo.Cabaña = Me.TBCabaña.Text.Trim
            Me.caballo.Localidad = Me.TBLocalidad.Text.Trim
            Me.caballo.Descripcion = Me.TBDescripcion.Text.Trim
            Me.caballo.RegistroADN = Me.TBADN.Text.Trim
            Me.caballo.Sexo = CType(Me.ComboBoxSexo.SelectedValue, String)
            ' A date is saved only while the picker is enabled, that is while CheckFecha is
            ' unchecked. .Date drops the time part.
            If Me.DateNacim.Enabled Then
                Me.caballo.Nacimiento = DateNacim.Value.Date
            Else
                Me.caballo.Nacimiento = Nothing
            End If
            Me.caballo.SeñasCabeza = CType(CType(Me.comboSeñasCabeza.SelectedItem, DataRowView)("Senia"), String)
            Me.caballo.SeñasCuerpo = CType(CType(Me.comboSeñasCuerpo.SelectedItem, DataRowView)("Senia"), String)
            Me.caballo.SeñasPatas = CType(CType(Me.comboSeñasPatas.SelectedItem, DataRowView)("Senia"), String)
            Me.caballo.Raza = CType(CType(Me.ComboRazas.SelectedItem, DataRowView)("Nombre"), String)
            Me.caballo.Microchip = Me.txtMicrochip.Text.Trim
            ' Persistence runs last, after every field on the object has been assigned from the
            ' form.
            Me.caballo.CrearActualizarRegistro()
            Return True

        Else
            ' The message names the required fields. False is returned, so BotonGuardar_Click
            ' leaves the form open.
            _infoMessage = New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_CamposObligatoriosNombre-BU-Sexo_"), InfoMessage.ImagenAMostrar.Information, False, False)

            Return False
        End If
    End Function

    ''' <summary>
    ''' Requires a non-blank BU and name, a chosen sex, a breed value other than 0 or -1, and a
    ''' selected pelo. The VB Or does not short-circuit, so every test in a condition is evaluated.
    ''' For example, a name of "   " trims to length 0 and gives False.
    ''' </summary>
    Private Function chequeoDatos() As Boolean
        If Me.TBBU.Text.Trim.Length = 0 Or Me.TBNombre.Text.Trim.Length = 0 Or Me.ComboBoxSexo.SelectedValue Is Nothing Then
            Return False
        ElseIf Me.ComboRazas.SelectedValue = 0 Or Me.ComboRazas.SelectedValue = -1 Then
            'chequear que esté seleccionada
            Return False
        ElseIf Me.ComboPelos.SelectedItem Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function


    Private Sub BotonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonGuardar.Click
        ' The dialog closes with OK only after a successful save. If validation fails, the form
        ' stays open with the user's input intact.
        If guardoCaballo() Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BotonVOLVER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonVOLVER.Click
        ' Closes with Cancel without calling guardoCaballo, so no field of the horse is written
        ' from the form.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' SelectedIndex is set to the exact, case-insensitive match of the typed text. Text that
    ''' matches no item gives -1, which clears the selection, so chequeoDatos then rejects the pelo.
    ''' </summary>
    Public Sub AutoCompleteCombo_Leave(ByVal cbo As ComboBox)
        Dim index As Integer = cbo.FindStringExact(cbo.Text)
        cbo.SelectedIndex = index
    End Sub

    Private Sub ComboPelos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboPelos.KeyUp
        AutoCompleteCombo_KeyUp(Me.ComboPelos, e)
    End Sub

    Private Sub ComboPelos_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboPelos.Leave
        AutoCompleteCombo_Leave(Me.ComboPelos)
    End Sub

    ''' <summary>
    ''' Keys used for moving or deleting are ignored, so the user can edit freely. Any other key
    ''' completes the text from the first item that starts with what was typed. The added tail is
    ''' selected, so the next keystroke overwrites it.
    ''' </summary>
    Public Sub AutoCompleteCombo_KeyUp(ByVal cbo As ComboBox, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim oVal As Object
        Dim sTextToFind As String
        Dim sFullTextFound As String
        Dim sRestOfTextFound As String
        Dim lIdx As Integer

        'Backspace
        If e.KeyCode = Keys.Back Then ' 8
            'AutoComplete is not useful, we left user do what he wants

            'Left    Backspace
        ElseIf e.KeyCode = Keys.Left Or e.KeyCode = Keys.Back Then ' 37  8 
            'Right
        ElseIf e.KeyCode = Keys.Right Then '39
            'Up
        ElseIf e.KeyCode = Keys.Up Then ' 38
            'Delete
        ElseIf e.KeyCode = Keys.Delete Then '46
            'Down
        ElseIf e.KeyCode = Keys.Down Then '40
        Else
            'Search the string in the list
            sTextToFind = cbo.Text
            ' FindString matches a prefix without regard to case and returns the first such item,
            ' or -1 when there is none.
            lIdx = cbo.FindString(sTextToFind)

            If lIdx >= 0 Then
                oVal = cbo.Items(lIdx)

                sFullTextFound = cbo.GetItemText(oVal)
                ' Worked example: typed "ala" and found "Alazán". The tail is "zán", the text
                ' becomes "alazán", and the selection starts at 3 with length 3. The user's own
                ' casing of the typed part is kept.
                sRestOfTextFound = sFullTextFound.Substring(sTextToFind.Length)
                cbo.Text = sTextToFind + sRestOfTextFound
                cbo.SelectionStart = sTextToFind.Length
                cbo.SelectionLength = sRestOfTextFound.Length
            End If
        End If
    End Sub

    Private Sub TBRP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBRP.KeyPress
        ' Accepts letters, digits, control characters such as backspace, hyphen, space, apostrophe
        ' and parentheses. Setting Handled discards any other key. TBBU and TBNombre use the same
        ' rule.
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-" Or e.KeyChar = " " Or e.KeyChar = "'" Or e.KeyChar = "(" Or e.KeyChar = ")") Then
            e.Handled = True
        End If

    End Sub

    Private Sub TBBU_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBBU.KeyPress
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-" Or e.KeyChar = " " Or e.KeyChar = "'" Or e.KeyChar = "(" Or e.KeyChar = ")") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Accordion rule: the panel just opened cannot be toggled shut, while the other two are
    ''' collapsed and made toggleable again. The next two handlers apply the same rule for their own
    ''' panels.
    ''' </summary>
    Private Sub XPDatosBasicos_XPanderExpanded(ByVal x As XPanderControl.XPander) Handles XPDatosBasicos.XPanderExpanded
        XPDatosBasicos.CanToggle = False
        XPInformacion.Collapse()
        XPInformacion.CanToggle = True
        XPSeñasParticulares.Collapse()
        XPSeñasParticulares.CanToggle = True
    End Sub

    Private Sub XPInformacion_XPanderExpanded(ByVal x As XPanderControl.XPander) Handles XPInformacion.XPanderExpanded
        XPDatosBasicos.Collapse()
        XPDatosBasicos.CanToggle = True
        XPInformacion.CanToggle = False
        XPSeñasParticulares.Collapse()
        XPSeñasParticulares.CanToggle = True
    End Sub

    Private Sub XPSeñasParticulares_XPanderExpanded(ByVal x As XPanderControl.XPander) Handles XPSeñasParticulares.XPanderExpanded
        XPDatosBasicos.Collapse()
        XPDatosBasicos.CanToggle = True
        XPInformacion.Collapse()
        XPInformacion.CanToggle = True
        XPSeñasParticulares.CanToggle = False
    End Sub

    Private Sub btnEstadoActual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstadoActual.Click
        ' Each child form receives this same horse object and is shown modally over this form.
        Dim estadoActualFrm As New frmEstadoActual(Me.caballo)

        estadoActualFrm.ShowDialog(Me)
    End Sub

    Private Sub btnAgregarComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarComp.Click
        Dim competenciasFrm As New frmCompetencias(Me.caballo)

        competenciasFrm.ShowDialog(Me)
    End Sub

    Private Sub btnAgregarImgs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarImgs.Click
        Dim imagenesFrm As New frmImagenes(Me.caballo)

        imagenesFrm.ShowDialog(Me)
    End Sub

    Private Sub btnAgregarPadres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarPadres.Click
        Dim padresFrm As New frmSeleccionarPadres(Me.caballo)

        padresFrm.ShowDialog(Me)
    End Sub

    Private Sub CheckInscripto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckInscripto.CheckedChanged
        seteoChecksDeBU()
    End Sub

    ''' <summary>
    ''' The BU box is enabled only when the horse is registered and CheckSinBU is clear. The label
    ''' is shown bold when the box is enabled and regular otherwise, with a new Font built from the
    ''' label's current one. CheckSinBU itself is disabled for an unregistered horse.
    ''' </summary>
    Private Sub seteoChecksDeBU()
        If Me.CheckInscripto.Checked Then
            Me.CheckSinBU.Enabled = True

            If CheckSinBU.Checked Then
                Me.TBBU.Enabled = False
                Me.LabelBU.Enabled = False
                Me.LabelBU.Font = New Font(Me.LabelBU.Font, FontStyle.Regular)
            Else
                Me.TBBU.Enabled = True
                Me.LabelBU.Enabled = True
                Me.LabelBU.Font = New Font(Me.LabelBU.Font, FontStyle.Bold)

            End If

        Else
            Me.CheckSinBU.Enabled = False
            Me.TBBU.Enabled = False
            Me.LabelBU.Enabled = False
            Me.LabelBU.Font = New Font(Me.LabelBU.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub TBNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBNombre.KeyPress
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-" Or e.KeyChar = " " Or e.KeyChar = "'" Or e.KeyChar = "(" Or e.KeyChar = ")") Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnAddRaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRaza.Click
        Dim ar As New frmAgregarModificarRaza

        ' After a breed is added, the list is reloaded and the new breed is selected by the name
        ' the dialog returns. A name that is not found gives index -1 and clears the selection.
        If ar.ShowDialog(Me) = DialogResult.OK Then
            CargarComboRazas()
            Me.ComboRazas.SelectedIndex = Me.ComboRazas.FindStringExact(ar.ultimaRaza)
        End If
    End Sub

    Private Sub btnAddAsociacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAsociacion.Click
        Dim aa As New frmAgregarModificarAsociacion

        If aa.ShowDialog(Me) = DialogResult.OK Then
            CargarComboAsociaciones()
            Me.ComboAsociacion.SelectedIndex = Me.ComboAsociacion.FindStringExact(aa.UltimaAsociacion)
        End If
    End Sub

    Private Sub btnAddPelo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPelo.Click
        Dim ap As New frmAgregarModificarPelo

        If ap.ShowDialog(Me) = DialogResult.OK Then
            CargarComboPelos()
            Me.ComboPelos.SelectedIndex = Me.ComboPelos.FindStringExact(ap.UltimoPelo)
        End If
    End Sub

    Private Sub btnAgregarCriador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarCriador.Click
        Dim nuevoCriador As New frmQuickCriador

        If nuevoCriador.ShowDialog(Me) = DialogResult.OK Then
            ' Both breeder combos are rebuilt. Only the combo whose button was pressed gets the
            ' new name; the other keeps its earlier selection through the restore step in
            ' cargoCombosCriadores.
            cargoCombosCriadores()
            Me.ComboCriador.SelectedIndex = Me.ComboCriador.FindStringExact(nuevoCriador.ultimoCriador)
        End If
    End Sub

    Private Sub btnAgregarPropietario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarPropietario.Click
        Dim nuevoCriador As New frmQuickCriador

        If nuevoCriador.ShowDialog(Me) = DialogResult.OK Then
            cargoCombosCriadores()
            Me.ComboPropietario.SelectedIndex = Me.ComboPropietario.FindStringExact(nuevoCriador.ultimoCriador)
        End If
    End Sub

    Private Sub btnAddCategorias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCategorias.Click
        Dim AgregarModificarCate As New frmAgregarModificarCategoria

        If AgregarModificarCate.ShowDialog(Me) = DialogResult.OK Then
            CargarComboCategorias()
            Me.ComboCategoria.SelectedIndex = Me.ComboCategoria.FindStringExact(AgregarModificarCate.UltimaCategoria)
        End If
    End Sub

    Private Sub CheckSinBU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSinBU.CheckedChanged
        ' Repeats the inner branch of seteoChecksDeBU. It needs no CheckInscripto test because
        ' CheckSinBU is disabled while the horse is unregistered.
        If CheckSinBU.Checked Then
            Me.TBBU.Enabled = False
            Me.LabelBU.Enabled = False
            Me.LabelBU.Font = New Font(Me.LabelBU.Font, FontStyle.Regular)
        Else
            Me.TBBU.Enabled = True
            Me.LabelBU.Enabled = True
            Me.LabelBU.Font = New Font(Me.LabelBU.Font, FontStyle.Bold)
        End If
    End Sub

    Private Sub CheckFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckFecha.CheckedChanged
        ' The picker's Enabled state set here is what guardoCaballo reads to decide between saving
        ' the date and saving Nothing.
        If CheckFecha.Checked Then
            Me.DateNacim.Enabled = False
        Else
            Me.DateNacim.Enabled = True
        End If
    End Sub

    Private Sub btnAddSeñas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSeñasPatas.Click, btnAddSeñasCuerpo.Click, btnAddSeñasCabeza.Click
        Dim tipoSeniaSelec As GalriRel.Senia.TipoSenia

        ' One handler serves all three buttons. The sender decides which body area the new mark
        ' belongs to.
        If sender Is Me.btnAddSeñasCabeza Then
            tipoSeniaSelec = GalriRel.Senia.TipoSenia.Cabeza
        ElseIf sender Is Me.btnAddSeñasCuerpo Then
            tipoSeniaSelec = GalriRel.Senia.TipoSenia.Cuerpo
        ElseIf sender Is Me.btnAddSeñasPatas Then
            tipoSeniaSelec = GalriRel.Senia.TipoSenia.Patas
        End If

        Dim aa As New frmAgregarModificarSeniasParticulares(tipoSeniaSelec)
        ' Only the combo for that body area is reloaded. Unlike the other add buttons, nothing is
        ' selected afterwards.
        If aa.ShowDialog(Me) = DialogResult.OK Then
            If tipoSeniaSelec = GalriRel.Senia.TipoSenia.Cabeza Then
                cargarSeñasCabeza()

            ElseIf tipoSeniaSelec = GalriRel.Senia.TipoSenia.Cuerpo Then
                cargarSeñasCuerpo()

            ElseIf tipoSeniaSelec = GalriRel.Senia.TipoSenia.Patas Then
                cargarSeñasPatas()
            End If
        End If
    End Sub
End Class
