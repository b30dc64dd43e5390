' Windows Forms screen for entering a horse record: it fills the lookup combos, keeps the
' registration, BU and accordion controls consistent, validates the input and copies the controls
' into the shared caballoActual object before saving it. Save, the parents and pictures buttons
' and the state dialog all work on that one caballoActual field, which is created on demand and
' reset to Nothing by the new-horse button. As a result, a second save after the first updates the
' same object rather than making a new one. The pictures and parents dialogs receive the object
' only after CargoDatosAlCaballo has copied the unsaved screen values into it. Combo selections
' are turned back into stored values by reading the bound DataRowView columns, the category item's
' Tag or, for breeders, the displayed name.
Imports System.Drawing
Imports CommonUI
Imports MetodosShared
Imports GalriRel
Imports System.Resources
Imports PluginInterfaces
Imports ZedGraph
Imports System.Windows.Forms


Partial Public Class frmAgregarCaballo
    Inherits VentanaBase

#Region "Métodos de carga del Form"
   
    ''' <summary>
    ''' Binds the breeds table by name and id. When there is more than one row, the second row
    ''' becomes the default selection rather than the first.
    ''' </summary>
    Private Sub CargarComboRazas()
        Dim dtRazas As DataTable = Raza.GetRazasCombo()
        Me.ComboRazas.DataSource = dtRazas
        Me.ComboRazas.DisplayMember = "Nombre"
        Me.ComboRazas.ValueMember = "idRaza"
        If Me.ComboRazas.Items.Count > 1 Then
            Me.ComboRazas.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Binds associations by display name and id. The save handler later reads the "Nombre" column
    ''' from the selected row, not the id.
    ''' </summary>
    Private Sub CargarComboAsociaciones()
        Dim dtAsociaciones As DataTable = Asociacion.GetAsociacionesCombo
        Me.ComboAsociacion.DataSource = dtAsociaciones
        Me.ComboAsociacion.DisplayMember = "Nombre"
        Me.ComboAsociacion.ValueMember = "idAsociacion"
    End Sub

    ''' <summary>
    ''' Fills the image combo by hand instead of binding it. The first item has empty text, image
    ''' index -1 and a Nothing tag. Every other item carries its Categoria object in Tag, which the
    ''' save code reads back directly.
    ''' </summary>
    Private Sub CargarComboCategorias()
        Dim lstCategorias As Collection = Categoria.GetCategorias(Nothing)
        ComboCategoria.Items.Clear()
        ComboCategoria.Items.Add(New ImageComboItem("", -1, False, Me.ForeColor, Nothing))
        For Each Categoria As Categoria In lstCategorias
            ComboCategoria.Items.Add(New ImageComboItem(Categoria.Nombre, Categoria.IndiceImagen, False, Me.ForeColor, Categoria))
        Next
    End Sub

    ''' <summary>
    ''' The three signs combos come from the same source and differ only by the Tipo filter value
    ''' each loader uses.
    ''' </summary>
    Private Sub CargarCombosSeñas()
        Me.cargarSeñasCabeza()
        Me.cargarSeñasCuerpo()
        Me.cargarSeñasPatas()
    End Sub

    ''' <summary>
    ''' The Tipo = 1 rows feed the body-signs combo. The save code stores the "Senia" text of the
    ''' selected row.
    ''' </summary>
    Private Sub cargarSeñasCuerpo()
        Dim dt As DataTable
        Dim filtro As New MGFiltro
        filtro.agregarCondicion("Tipo", MGFiltro.Operador.IGUAL, 1)
        dt = Senia.GetSeniasCombo(filtro)
        Me.ComboSeñasCuerpo.DataSource = dt
        Me.ComboSeñasCuerpo.DisplayMember = "Senia"
        Me.ComboSeñasCuerpo.ValueMember = "idSenia"
    End Sub

    ''' <summary>
    ''' The Tipo = 2 rows feed the head-signs combo.
    ''' </summary>
    Private Sub cargarSeñasCabeza()
        Dim dt As DataTable
        Dim filtro As New MGFiltro
        filtro.agregarCondicion("Tipo", MGFiltro.Operador.IGUAL, 2)
        dt = Senia.GetSeniasCombo(filtro)
        Me.ComboSeñasCabeza.DataSource = dt
        Me.ComboSeñasCabeza.DisplayMember = "Senia"
        Me.ComboSeñasCabeza.ValueMember = "idSenia"
    End Sub

    ''' <summary>
    ''' The Tipo = 3 rows feed the legs-signs combo.
    ''' </summary>
    Private Sub cargarSeñasPatas()
        Dim dt As DataTable
        Dim filtro As New MGFiltro
        filtro.agregarCondicion("Tipo", MGFiltro.Operador.IGUAL, 3)
        dt = Senia.GetSeniasCombo(filtro)
        Me.ComboSeñasPatas.DataSource = dt
        Me.ComboSeñasPatas.DisplayMember = "Senia"
        Me.ComboSeñasPatas.ValueMember = "idSenia"
    End Sub

    Private Sub CargarComboPelos()
        Dim dt As DataTable = Pelo.GetPelosCombo
        ComboPelos.DataSource = dt
        ComboPelos.DisplayMember = "Nombre"
        ComboPelos.ValueMember = "idPelo"
    End Sub

    ''' <summary>
    ''' Both combos get the same list of breeder names, with an empty entry first so that "none" can
    ''' be chosen. Only names are stored, and the save code maps a name back to a breeder through
    ''' GetCriadorDeNombre.
    ''' </summary>
    Private Sub cargoCombosCriadores()
        ComboCriador.Items.Clear()
        ComboPropietario.Items.Clear()
        ComboCriador.Items.Add("")
        ComboPropietario.Items.Add("")
        For Each crd As CCriador In CCriador.GetCriadores(Nothing)
            ComboCriador.Items.Add(crd.Nombre)
            ComboPropietario.Items.Add(crd.Nombre)
        Next
    End Sub

#End Region

    ''' <summary>
    ''' The BU box and label are enabled only when the horse is registered and the "no BU" box is
    ''' unchecked. In that state the label is bold because BU is then required by chequeoDatos. A
    ''' new Font is built on each change because a font's style cannot be changed in place.
    ''' </summary>
    Private Sub CheckInscripto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckInscripto.CheckedChanged
        If CheckInscripto.Checked Then
            Me.CheckSinBU.Enabled = True
            If CheckSinBU.Checked Then
                TBBU.Enabled = False
                LabelBU.Enabled = False
                LabelBU.Font = New Font(LabelBU.Font, FontStyle.Regular)
            Else
                TBBU.Enabled = True
                LabelBU.Enabled = True
                LabelBU.Font = New Font(LabelBU.Font, FontStyle.Bold)
            End If
        Else
            Me.CheckSinBU.Enabled = False
            TBBU.Enabled = False
            LabelBU.Enabled = False
            LabelBU.Font = New Font(LabelBU.Font, FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' VB's And binds tighter than Or, so the first test reads: name empty, OR (BU empty AND "no
    ''' BU" unchecked), OR no sex selected. None of these operators short-circuit, so every operand
    ''' is evaluated. A breed value of 0 or -1 is also rejected.
    ''' </summary>
    Private Function chequeoDatos() As Boolean
        If TBNombre.Text.Trim.Length = 0 Or TBBU.Text.Trim.Length = 0 And Not CheckSinBU.Checked Or Me.ComboBoxSexo.SelectedValue = "" Then
            Return False
        ElseIf Me.ComboRazas.SelectedValue = 0 Or Me.ComboRazas.SelectedValue = -1 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Allows only letters, digits, control characters (such as backspace), hyphen, space,
    ''' apostrophe and parentheses. Setting Handled to True drops any other keystroke before it
    ''' reaches the box.
    ''' </summary>
    Private Sub TBRP_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBRP.KeyPress
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-" Or e.KeyChar = " " Or e.KeyChar = "'" Or e.KeyChar = "(" Or e.KeyChar = ")") Then
            e.Handled = True
        End If
    End Sub

    Private Sub TBBU_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBBU.KeyPress
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-" Or e.KeyChar = " " Or e.KeyChar = "'" Or e.KeyChar = "(" Or e.KeyChar = ")") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' FindStringExact returns -1 when the typed text matches no item exactly. Assigning that value
    ''' clears the selection, so leaving the box with partial text leaves nothing selected.
    ''' </summary>
    Public Sub AutoCompleteCombo_Leave(ByVal cbo As ComboBox)
        Dim itemId As Integer = cbo.FindStringExact(cbo.Text)
        cbo.SelectedIndex = itemId
    End Sub

    Private Sub ComboPelos_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboPelos.KeyUp
        AutoCompleteCombo_KeyUp(ComboPelos, e)
    End Sub

    Private Sub ComboPelos_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboPelos.Leave
        AutoCompleteCombo_Leave(ComboPelos)
    End Sub

    ''' <summary>
    ''' Inline prefix completion. The typed text is kept and the rest of the first matching item is
    ''' added after it as a selected tail, so the next key typed replaces that tail.
    ''' </summary>
    Public Sub AutoCompleteCombo_KeyUp(ByVal cbo As ComboBox, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' The text entered so far
        Dim input As String

        ' Do nothing for these keys...
        Select Case e.KeyCode
            ' Editing and arrow keys are skipped. Otherwise deleting characters would immediately
            ' bring the completed text back.
            Case Keys.Back, Keys.Left, Keys.Right, Keys.Up, Keys.Delete, Keys.Down
                Exit Sub
        End Select

        ' Find and handle the match
        Dim selectedItem As Object
        Dim selectedString As String
        Dim completionPart As String
        input = cbo.Text
        ' FindString does a case-insensitive prefix search from the start and returns -1 when
        ' nothing matches.
        Dim index As Integer = cbo.FindString(input) 

        ' Did we find the string?
        If index >= 0 Then 
            selectedItem = cbo.Items(index)
            selectedString = cbo.GetItemText(selectedItem)
            ' Example: the input is "ala" and the item is "Alazán". The completion part is "zán",
            ' the text becomes "alazán", and characters 3 to 5 are selected. The casing the user
            ' typed is kept.
            completionPart = selectedString.Substring(input.Length)
            cbo.Text = input & completionPart
            cbo.SelectionStart = input.Length
            cbo.SelectionLength = completionPart.Length
        End If
    End Sub

    Private Sub BotonVOLVER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonVOLVER.Click
        Me.Close()
    End Sub

#Region "Menu de cabecera"

    ''' <summary>
    ''' Dropping caballoActual makes the next save create a new CCaballo instead of updating the
    ''' last one. Every combo goes back to its first item, and the registration checkboxes return to
    ''' their defaults.
    ''' </summary>
    Private Sub BotonNuevoCaballo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BotonNuevoCaballo.Click
        caballoActual = Nothing
        btnAgregarImgs.Enabled = False
        btnAgregarComp.Enabled = False

        TBNombre.Text = ""
        TBRP.Text = ""
        TBBU.Text = ""
        TBADN.Text = ""
        txtMicrochip.Text = ""
        TBCabaña.Text = ""
        TBLocalidad.Text = ""
        TBDescripcion.Text = ""
        Me.ComboSeñasPatas.SelectedIndex = 0
        Me.ComboSeñasCuerpo.SelectedIndex = 0
        Me.ComboSeñasCabeza.SelectedIndex = 0
        ComboPelos.SelectedIndex = 0
        ComboRazas.SelectedIndex = 0
        ComboAsociacion.SelectedIndex = 0
        ComboCategoria.SelectedIndex = 0
        ComboBoxSexo.SelectedIndex = 0
        ' Setting Checked raises the CheckedChanged handlers only if the value actually changes.
        ' The BU controls are re-synced through those handlers.
        CheckInscripto.Checked = True
        CheckSinBU.Checked = False
        CheckFecha.Checked = True
        Me.BotonAgregarCaballo.Enabled = True

        ' Collapses the accordion, then opens the basic-data panel. Its expand handler collapses
        ' the other panels.
        XPanderList1.CollapseAll()
        Me.XPanderList1.Height = Panel1.Height

        XPDatosBasicos.Expand()
        Me.SelectNextControl(CheckInscripto, False, True, True, False)
        TBNombre.Focus()
    End Sub

    ''' <summary>
    ''' Validates, copies the controls into caballoActual, checks that the BU is unique within the
    ''' breed and saves. On failure it builds an InfoMessage with a translated text.
    ''' </summary>
    Private Sub BotonAgregarCaballo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BotonAgregarCaballo.Click
        Dim criador As CCriador
        Dim propietario As CCriador
        Dim imess As InfoMessage
        If chequeoDatos() Then
            If caballoActual Is Nothing Then
                caballoActual = New CCaballo
            End If

            caballoActual.Nombre = TBNombre.Text.Trim
            ' The breeder and owner are found by their displayed name. When nothing is selected or
            ' the lookup returns Nothing, the fixed text "Indefinido" is stored instead of an oid.
            criador = CCriador.GetCriadorDeNombre(CStr(ComboCriador.SelectedItem))
            propietario = CCriador.GetCriadorDeNombre(CStr(ComboPropietario.SelectedItem))
            If criador IsNot Nothing Then
                caballoActual.Criador = criador.oidCriador
            Else
                caballoActual.Criador = "Indefinido"
            End If
            If propietario IsNot Nothing Then
                caballoActual.Propietario = propietario.oidCriador
            Else
                caballoActual.Propietario = "Indefinido"
            End If

            caballoActual.Raza = CType(ComboRazas.SelectedItem, DataRowView).Item("Nombre")
            ' The blank first category item has a Nothing Tag, so choosing it leaves any category
            ' already on the object unchanged.
            If ComboCategoria.SelectedItem IsNot Nothing AndAlso CType(ComboCategoria.SelectedItem, ImageComboItem).Tag Is Nothing = False Then
                caballoActual.Categoria = CType(CType(ComboCategoria.SelectedItem, ImageComboItem).Tag, Categoria)
            End If
            ' BU is "NO" whenever the horse is not registered or has no BU. EstaInscripto is
            ' written in every branch.
            If Not CheckInscripto.Checked Then
                caballoActual.BU = "NO"
                caballoActual.EstaInscripto = False
            Else
                If Not CheckSinBU.Checked Then
                    caballoActual.BU = TBBU.Text
                    caballoActual.EstaInscripto = True
                Else
                    caballoActual.BU = "NO"
                    caballoActual.EstaInscripto = True
                End If
            End If
            caballoActual.RP = TBRP.Text
            ' Pelo is assigned only when a coat is selected. Associacion and the three signs
            ' combos are cast without a null check.
            If ComboPelos.SelectedItem IsNot Nothing Then
                caballoActual.Pelo = CType(ComboPelos.SelectedItem, DataRowView).Item("Nombre")
            End If
            caballoActual.Asociacion = CType(ComboAsociacion.SelectedItem, DataRowView).Item("Nombre")
            caballoActual.SeñasCabeza = CType(Me.ComboSeñasCabeza.SelectedItem, DataRowView).Item("Senia")
            caballoActual.SeñasCuerpo = CType(Me.ComboSeñasCuerpo.SelectedItem, DataRowView).Item("Senia")
            caballoActual.SeñasPatas = CType(Me.ComboSeñasPatas.SelectedItem, DataRowView).Item("Senia")
            caballoActual.Descripcion = Me.TBDescripcion.Text.Trim
            caballoActual.RegistroADN = TBADN.Text.Trim
            caballoActual.EstaPreñada = False
            caballoActual.Sexo = Me.ComboBoxSexo.SelectedValue
            ' Date.MinValue stands for "no birth date" when the date picker is disabled.
            If DateNacim.Enabled Then
                caballoActual.Nacimiento = DateNacim.Value.Date
            Else
                caballoActual.Nacimiento = Date.MinValue
            End If
            caballoActual.Cabaña = TBCabaña.Text
            caballoActual.Localidad = TBLocalidad.Text
            caballoActual.Microchip = Me.txtMicrochip.Text.Trim()

            ' Chequeo que el BU de este caballo y su raza no lo tenga otro caballo
            If Not CCaballo.ExisteCaballoDeBU(caballoActual.BU, caballoActual.Raza) Or caballoActual.BU = "NO" Then
                caballoActual.CrearActualizarRegistro()
                Me.BotonAgregarCaballo.Enabled = False
                Me.btnAgregarPadres.Enabled = True
                Me.btnAgregarImgs.Enabled = True
                Me.btnAgregarComp.Enabled = True
                Me.btnEstadoActual.Enabled = True
            Else
                imess = New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_YaExisteCaballoConElBU_") & " '" & caballoActual.BUaMostrar & "'", InfoMessage.ImagenAMostrar.Information, False, False)
                ' Selects the whole BU text so the user can type a new value over the duplicate.
                TBBU.SelectAll()
            End If
        Else
            imess = New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_CamposObligatoriosNombre-BU-Sexo_"), InfoMessage.ImagenAMostrar.Information, False, False)
        End If
    End Sub


    ''' <summary>
    ''' Creates an empty CCaballo when none exists, so the state dialog always receives an object,
    ''' even before the first save.
    ''' </summary>
    Private Sub btnEstadoActual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstadoActual.Click
        If caballoActual Is Nothing Then
            caballoActual = New CCaballo
        End If
        Dim frm As New frmEstadoActual(caballoActual)
        frm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Passes caballoActual as it stands, without copying the form values first.
    ''' </summary>
    Private Sub btnAgregarComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarComp.Click
        Dim frm As New frmCompetencias(caballoActual)
        frm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Copies the current screen values into the object first, so the pictures dialog sees unsaved
    ''' edits.
    ''' </summary>
    Private Sub btnAgregarImgs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarImgs.Click
        CargoDatosAlCaballo()

        Dim frm As New frmImagenes(caballoActual)
        frm.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Same as the pictures button: the parents dialog gets a horse carrying the current screen
    ''' values.
    ''' </summary>
    Private Sub btnAgregarPadres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarPadres.Click

        CargoDatosAlCaballo()

        Dim frm As New frmSeleccionarPadres(caballoActual)
        frm.ShowDialog(Me)

    End Sub
    ''' <summary>
    ''' Copies the form into caballoActual without saving, so the parents and pictures windows see
    ''' the values currently on screen. Unlike the save handler, it upper-cases the name and leaves
    ''' Microchip untouched.
    ''' </summary>
    Private Sub CargoDatosAlCaballo()
        If caballoActual Is Nothing Then
            caballoActual = New CCaballo
        End If
        caballoActual.Nombre = TBNombre.Text.ToUpper
        Dim criador As CCriador = CCriador.GetCriadorDeNombre(CStr(ComboCriador.SelectedItem))
        Dim propietario As CCriador = CCriador.GetCriadorDeNombre(CStr(ComboPropietario.SelectedItem))
        If criador IsNot Nothing Then
            caballoActual.Criador = criador.oidCriador
        Else
            caballoActual.Criador = "Indefinido"
        End If
        If propietario IsNot Nothing Then
            caballoActual.Propietario = propietario.oidCriador
        Else
            caballoActual.Propietario = "Indefinido"
        End If
        If ComboCategoria.SelectedItem IsNot Nothing AndAlso CType(ComboCategoria.SelectedItem, ImageComboItem).Tag Is Nothing = False Then
            caballoActual.Categoria = CType(CType(ComboCategoria.SelectedItem, ImageComboItem).Tag, Categoria)
        End If
        ' Same three cases as the save handler. Not registered gives BU "NO" and not registered.
        ' Registered without BU gives "NO" and registered. Otherwise the BU box text is used.
        If Not CheckInscripto.Checked Then
            caballoActual.BU = "NO"
            caballoActual.EstaInscripto = False
        ElseIf CheckSinBU.Checked Then
            caballoActual.BU = "NO"
            caballoActual.EstaInscripto = True
        Else
            caballoActual.BU = TBBU.Text
            caballoActual.EstaInscripto = True
        End If
        caballoActual.RP = TBRP.Text
        caballoActual.RegistroADN = TBADN.Text.Trim
        caballoActual.Descripcion = TBDescripcion.Text.Trim
        caballoActual.EstaPreñada = False
        caballoActual.Sexo = ComboBoxSexo.SelectedValue
        If DateNacim.Enabled Then
            caballoActual.Nacimiento = DateNacim.Value.Date
        Else
            caballoActual.Nacimiento = Date.MinValue
        End If
        ' Unlike the save handler, Pelo is read from the combo without checking for a selection.
        caballoActual.Pelo = DirectCast(Me.ComboPelos.SelectedItem, DataRowView).Item("Nombre")
        caballoActual.Asociacion = CType(Me.ComboAsociacion.SelectedItem, DataRowView).Item("Nombre")
        caballoActual.SeñasCabeza = CType(Me.ComboSeñasCabeza.SelectedItem, DataRowView).Item("Senia")
        caballoActual.SeñasCuerpo = CType(Me.ComboSeñasCuerpo.SelectedItem, DataRowView).Item("Senia")
        caballoActual.SeñasPatas = CType(Me.ComboSeñasPatas.SelectedItem, DataRowView).Item("Senia")
        caballoActual.Cabaña = TBCabaña.Text
        caballoActual.Localidad = TBLocalidad.Text
    End Sub
#End Region

    ''' <summary>
    ''' Sets up the accordion, button icons, the date format and the category label from the user's
    ''' settings. It then builds the category images, the tooltips and the initial focus.
    ''' </summary>
    Private Sub frmAgregarCaballo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        XPanderList1.CollapseAll()
        Me.XPanderList1.Height = Panel1.Height
        XPDatosBasicos.Expand()
        Panel1.AutoScroll = False
        XPanderList1.AutoScroll = False
        BotonVOLVER.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        BotonAgregarCaballo.IconoBoton = GetEmbeddedImage("ok.png", 35, 35)
        BotonNuevoCaballo.IconoBoton = GetEmbeddedImage("caballo_nuevo.png", 35, 35)
        pbAdd.Image = GetEmbeddedImage("agregar.png")
        btnAgregarImgs.IconoBoton = GetEmbeddedImage("Preview-128x128.png", 25, 25)
        btnAgregarComp.IconoBoton = GetEmbeddedImage("competencia.png", 25, 25)
        btnAgregarPadres.IconoBoton = GetEmbeddedImage("Padres.png", 25, 25)
        btnCheckNames.IconoBoton = GetEmbeddedImage("validar.png", 18, 18)
        btnCheckNames.Text = ""
        DateNacim.CustomFormat = userConfigSettings.FormatoFecha
        ' A configured category name replaces the label text. When the name is blank, the designer
        ' label stays.
        If userConfigSettings.NombreCategoría.Trim.Length <> 0 Then
            Me.lblCategoria.Text = userConfigSettings.NombreCategoría & ":"
        End If
        cargoImageListCategorias(Me.ImageListCategorias, True)
        CheckFecha.Checked = True
        ' Empties the picker's displayed text after setting CheckFecha, so the form opens with no
        ' date shown.
        DateNacim.Text = ""

        Me.CargarTextosToolTips()

        ' Moves backward in tab order from CheckInscripto, stopping only at tab stops and without
        ' wrapping. Focus is then put explicitly on the name box.
        Me.SelectNextControl(CheckInscripto, False, True, True, False)
        TBNombre.Focus()
    End Sub

#Region "Manejo de los controles que expanden"
    ''' <summary>
    ''' Accordion behaviour: opening one panel collapses the other two. The open panel's CanToggle
    ''' is set to False so the user cannot collapse it, which keeps exactly one panel open.
    ''' </summary>
    Private Sub XPDatosBasicos_XPanderExpanded(ByVal x As XPanderControl.XPander) Handles XPDatosBasicos.XPanderExpanded
        XPDatosBasicos.CanToggle = False
        XPInformacion.Collapse()
        XPInformacion.CanToggle = True
        XPSeñasParticulares.Collapse()
        XPSeñasParticulares.CanToggle = True
    End Sub

    ''' <summary>
    ''' Same rule with the information panel as the open one.
    ''' </summary>
    Private Sub XPInformacion_XPanderExpanded(ByVal x As XPanderControl.XPander) Handles XPInformacion.XPanderExpanded
        XPDatosBasicos.Collapse()
        XPDatosBasicos.CanToggle = True
        XPInformacion.CanToggle = False
        XPSeñasParticulares.Collapse()
        XPSeñasParticulares.CanToggle = True
    End Sub

    ''' <summary>
    ''' Same rule with the signs panel as the open one.
    ''' </summary>
    Private Sub XPSeñasParticulares_XPanderExpanded(ByVal x As XPanderControl.XPander) Handles XPSeñasParticulares.XPanderExpanded
        XPDatosBasicos.Collapse()
        XPDatosBasicos.CanToggle = True
        XPInformacion.Collapse()
        XPInformacion.CanToggle = True
        XPSeñasParticulares.CanToggle = False
    End Sub
#End Region

    ''' <summary>
    ''' Same character filter as the RP and BU boxes.
    ''' </summary>
    Private Sub TBNombre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBNombre.KeyPress
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-" Or e.KeyChar = " " Or e.KeyChar = "'" Or e.KeyChar = "(" Or e.KeyChar = ")") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only toggles the BU controls. It relies on this box being disabled whenever the horse is not
    ''' registered, which the registration handler enforces.
    ''' </summary>
    Private Sub CheckSinBU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSinBU.CheckedChanged
        If CheckSinBU.Checked Then
            TBBU.Enabled = False
            LabelBU.Enabled = False
            LabelBU.Font = New Font(LabelBU.Font, FontStyle.Regular)
        Else
            TBBU.Enabled = True
            LabelBU.Enabled = True
            LabelBU.Font = New Font(LabelBU.Font, FontStyle.Bold)
        End If
    End Sub

#Region "Agregar Raza, Pelo, Criador, Propietario, Asociacion"

    ''' <summary>
    ''' Balloon tooltips are attached only when the user setting asks for them. The texts come from
    ''' translation keys.
    ''' </summary>
    Private Sub CargarTextosToolTips()
        If userConfigSettings.MostrarToolTips Then
            BalloonToolTip1.SetBalloonText(ComboCategoria, Traductor.GetTextFor("_intl_TT_CategoriaDelCaballo_"))
            BalloonToolTip1.SetBalloonText(ComboAsociacion, Traductor.GetTextFor("_intl_TT_AsociacionDelCaballo_"))
            BalloonToolTip1.SetBalloonText(ComboRazas, Traductor.GetTextFor("_intl_TT_RazaDelCaballo_"))
            BalloonToolTip1.SetBalloonText(TBNombre, Traductor.GetTextFor("_intl_TT_NombreDelCaballo_"))
            BalloonToolTip1.SetBalloonText(TBBU, Traductor.GetTextFor("_intl_TT_IDDelCaballo_"))
            BalloonToolTip1.SetBalloonText(TBCabaña, Traductor.GetTextFor("_intl_TT_NombreDelCriaderoDeOrigen_"))
            BalloonToolTip1.SetBalloonText(TBRP, Traductor.GetTextFor("_intl_TT_IDPrivadaDelCaballo_"))
            BalloonToolTip1.SetBalloonText(DateNacim, Traductor.GetTextFor("_intl_TT_FechaNacCaballo_"))
            BalloonToolTip1.SetBalloonText(btnAgregarPadres, Traductor.GetTextFor("_intl_TT_SeleccionarPadres_"))
        End If
    End Sub

    ''' <summary>
    ''' After a breed is added, the combo is reloaded, which resets its default selection. The new
    ''' breed is then selected by its exact display name, and -1 results if it is not found.
    ''' </summary>
    Private Sub btnAddRaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRaza.Click
        Dim frmRaza As New frmAgregarModificarRaza
        If frmRaza.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            CargarComboRazas()
            ComboRazas.SelectedIndex = ComboRazas.FindStringExact(frmRaza.ultimaRaza)
        End If
    End Sub

    ''' <summary>
    ''' Same reload-then-select pattern for associations.
    ''' </summary>
    Private Sub btnAddAsociacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAsociacion.Click
        Dim frmAsoc As New frmAgregarModificarAsociacion
        If frmAsoc.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            CargarComboAsociaciones()
            ComboAsociacion.SelectedIndex = ComboAsociacion.FindStringExact(frmAsoc.UltimaAsociacion)
        End If
    End Sub

    ''' <summary>
    ''' Same reload-then-select pattern for coats.
    ''' </summary>
    Private Sub btnAddPelo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPelo.Click
        Dim frmP As New frmAgregarModificarPelo
        If frmP.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            CargarComboPelos()
            ComboPelos.SelectedIndex = ComboPelos.FindStringExact(frmP.UltimoPelo)
        End If
    End Sub

    ''' <summary>
    ''' Reloading clears both breeder combos, so the owner's current text is saved first and
    ''' selected again afterwards. The new breeder is selected in the breeder combo. For example,
    ''' with owner "X" chosen and "Y" just added, the breeder shows "Y" and the owner still shows
    ''' "X".
    ''' </summary>
    Private Sub btnAgregarCriador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarCriador.Click
        Dim frmC As New frmQuickCriador
        If frmC.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim propietarioPrevio As String = CStr(ComboPropietario.SelectedItem)
            cargoCombosCriadores()
            ComboCriador.SelectedIndex = ComboCriador.FindStringExact(frmC.ultimoCriador)
            ComboPropietario.SelectedIndex = ComboPropietario.FindStringExact(propietarioPrevio)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the add-breeder button. The new entry goes into the owner combo, and the previous
    ''' breeder selection is restored.
    ''' </summary>
    Private Sub btnAgregarPropietario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarPropietario.Click
        Dim frmC As New frmQuickCriador
        If frmC.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim criadorPrevio As String = CStr(ComboCriador.SelectedItem)
            cargoCombosCriadores()
            ComboPropietario.SelectedIndex = ComboPropietario.FindStringExact(frmC.ultimoCriador)
            ComboCriador.SelectedIndex = ComboCriador.FindStringExact(criadorPrevio)
        End If
    End Sub
#End Region

End Class
