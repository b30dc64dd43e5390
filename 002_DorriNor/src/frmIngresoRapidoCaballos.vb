''' <summary>
''' A Windows Forms dialog for quickly registering a horse by name, sex, breed, category and
''' optional BU, RP and birth date. The default constructor keeps the form open and clears it after
''' each save. The two-argument constructor presets and locks the sex, preselects the breed and
''' closes after one save, leaving the horse in nuevoPadre for the caller. Saving runs chequeoDatos,
''' builds a CCaballo, rejects a BU already used in the same breed, then persists it. A name lookup
''' opens one similar-horses window, kept in frmSimilares and closed when a new lookup runs or this
''' form closes.
''' </summary>
Public Class frmIngresoRapidoCaballos


#Region "Variables"
    ''' <summary>
    ''' Set only after a successful save, so it stays Nothing if the user exits without saving; the
    ''' caller reads it once the form has closed.
    ''' </summary>
    Public nuevoPadre As GalriRel.CCaballo
    ''' <summary>
    ''' True only from the two-argument constructor; after a save it chooses between closing the
    ''' form and clearing it for another entry.
    ''' </summary>
    Public deboCerrar As Boolean
    ''' <summary>
    ''' At most one similar-horses window is kept; each lookup and the form's Closed handler close
    ''' the previous one.
    ''' </summary>
    Private frmSimilares As frmCaballosSimilares
#End Region


#Region "Métodos"
    ''' <summary>
    ''' Translation runs after InitializeComponent because the controls exist only then. Any
    ''' TipoDeVersion other than 10000 is used as the maximum horse count, and saving is disabled
    ''' only when the count is above it: with 50, a database holding 51 horses disables saving, but
    ''' one holding 50 does not.
    ''' </summary>
    Public Sub New() 'Constructor por defecto
        MyBase.New()

        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()


        'Traducimos
        Traductor.TranslateForm(Me)

        CargarComboRazas()
        CargarComboCategorias()

        cargoComboSexo(ComboQuickSexo)
        deboCerrar = False

        If DatosComprador.TipoDeVersion <> 10000 Then
            Dim cantMaxima As Integer = DatosComprador.TipoDeVersion
            If GalriRel.CCaballo.GetCantidadDeCaballos() > cantMaxima Then
                Dim oMsg As InfoMessage = New InfoMessage(300, "CRIO", String.Format(Traductor.GetTextFor("_intl_LimiteCantCaballosAlcanzado_"), cantMaxima.ToString), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                btnGuardar.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' "Madre" or "Hembra" selects Hembra and "Padre" or "Macho" selects Macho; any other value
    ''' leaves the sex as loaded, but the combo is locked either way.
    ''' </summary>
    Public Sub New(ByVal pGenero As String, ByVal pRaza As String)
        MyBase.New()

        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()


        'Traducimos
        Traductor.TranslateForm(Me)

        deboCerrar = True

        CargarComboRazas()
        CargarComboCategorias()

        cargoComboSexo(ComboQuickSexo)

        If pGenero = "Madre" Or pGenero = "Hembra" Then
            ComboQuickSexo.SelectedValue = "Hembra"
        ElseIf pGenero = "Padre" Or pGenero = "Macho" Then
            ComboQuickSexo.SelectedValue = "Macho"
        End If

        ' A blank breed falls back to the first row and leaves the breed combo enabled so the user
        ' can pick one.
        If pRaza.Trim() = "" Then
            ComboRaza.SelectedIndex = 0
            ComboRaza.Enabled = True
        Else
            ' FindStringExact matches the whole name, ignoring case, and returns -1 when nothing
            ' matches. A match at index 0 lands on the same item as the fallback.
            Dim pos As Integer = ComboRaza.FindStringExact(pRaza)
            If pos > 0 Then
                ComboRaza.SelectedItem = ComboRaza.Items(pos)
            Else
                ComboRaza.SelectedIndex = 0
            End If
        End If

        ' The sex stays locked so the caller's requested role cannot be changed here.
        ComboQuickSexo.Enabled = False

        If DatosComprador.TipoDeVersion <> 10000 Then
            Dim cantMaxima As Integer = DatosComprador.TipoDeVersion
            If GalriRel.CCaballo.GetCantidadDeCaballos() > cantMaxima Then
                Dim oMsg As InfoMessage = New InfoMessage(300, "CRIO", String.Format(Traductor.GetTextFor("_intl_LimiteCantCaballosAlcanzado_"), cantMaxima.ToString), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                btnGuardar.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebinding resets the selection, so callers that reload the list must select an item again
    ''' afterwards.
    ''' </summary>
    Private Sub CargarComboRazas()
        Dim dt As DataTable = GalriRel.Raza.GetRazasCombo()
        ComboRaza.DataSource = dt
        ComboRaza.DisplayMember = "Nombre"
        ComboRaza.ValueMember = "idRaza"
    End Sub
    ''' <summary>
    ''' The category table is bound with idCategoria as the value that btnGuardar_Click compares
    ''' against -1.
    ''' </summary>
    Private Sub CargarComboCategorias()
        Dim dt As DataTable = GalriRel.Categoria.GetCategoriasCombo()
        ComboQuickCategoria.DataSource = dt
        ComboQuickCategoria.DisplayMember = "Nombre"
        ComboQuickCategoria.ValueMember = "idCategoria"
    End Sub


    ''' <summary>
    ''' BU and RP are required only while their "unknown" boxes are unchecked; with checkBU checked,
    ''' an empty BU still passes. The category is not checked here.
    ''' </summary>
    Private Function chequeoDatos() As Boolean
        Dim chequeoOK As Boolean
        Dim chequeoREAL As Boolean = Not (checkBU.Checked)
        Dim chequeoRP As Boolean = Not (checkRP.Checked)
        Dim chequeoNac As Boolean = Not (checkNacimiento.Checked)

        chequeoOK = True

        If chequeoREAL Then
            If TBQuickBU.Text.Trim() = "" Then chequeoOK = False
        End If
        If chequeoRP Then
            If TBQuickRP.Text.Trim() = "" Then chequeoOK = False
        End If
        If TBQuickNombre.Text.Trim() = "" Then chequeoOK = False
        If ComboQuickSexo.SelectedValue Is Nothing Then chequeoOK = False

        'Chequeo la raza vacía y los guiones
        If ComboRaza.SelectedItem Is Nothing OrElse CType(CType(ComboRaza.SelectedItem, DataRowView).Item("Nombre"), String).Trim = "" OrElse CType(CType(ComboRaza.SelectedItem, DataRowView).Item("Nombre"), String).Trim.StartsWith("---") Then chequeoOK = False

        Return chequeoOK
    End Function

    ''' <summary>
    ''' Setting Handled swallows the key, so only letters, digits, control keys such as backspace,
    ''' hyphen, space, apostrophe and parentheses reach the box.
    ''' </summary>
    Private Sub TBQuickNombre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBQuickNombre.KeyPress
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-" Or e.KeyChar = " " Or e.KeyChar = "'" Or e.KeyChar = "(" Or e.KeyChar = ")") Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Uses the same allowed characters as the name box.
    ''' </summary>
    Private Sub TBQuickBU_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBQuickBU.KeyPress
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-" Or e.KeyChar = " " Or e.KeyChar = "'" Or e.KeyChar = "(" Or e.KeyChar = ")") Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Uses the same allowed characters as the name box.
    ''' </summary>
    Private Sub TBQuickRP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBQuickRP.KeyPress
        If Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-" Or e.KeyChar = " " Or e.KeyChar = "'" Or e.KeyChar = "(" Or e.KeyChar = ")") Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Nothing is built or saved unless chequeoDatos passes; otherwise a missing-data message is
    ''' shown.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        'Agregar un caballo
        If chequeoDatos() Then
            Dim nuevoCrio As New GalriRel.CCaballo

            ' Names are stored in upper case whatever the user typed.
            nuevoCrio.Nombre = TBQuickNombre.Text.ToUpper()
            nuevoCrio.Sexo = ComboQuickSexo.SelectedValue
            ' The breed is stored by its display name, not by idRaza.
            nuevoCrio.Raza = CType(ComboRaza.SelectedItem, DataRowView).Item("Nombre")

            ' A checked box stores the literal "No" as BU and marks the horse as not registered;
            ' the duplicate check below relies on that value.
            If checkBU.Checked = False Then
                nuevoCrio.BU = TBQuickBU.Text
                nuevoCrio.EstaInscripto = True
            Else
                nuevoCrio.BU = "No"
                nuevoCrio.EstaInscripto = False
            End If
            ' The blank first row (id -1) leaves the horse without a category.
            If CInt(ComboQuickCategoria.SelectedValue) <> -1 Then nuevoCrio.Categoria = New GalriRel.Categoria(CInt(ComboQuickCategoria.SelectedValue))

            If checkRP.Checked = False Then
                nuevoCrio.RP = TBQuickRP.Text
            Else
                nuevoCrio.RP = ""
            End If

            ' Only the date part is kept; a checked box leaves the birth date as Nothing.
            If checkNacimiento.Checked = False Then
                nuevoCrio.Nacimiento = CDate(dtpNacimiento.Value.Date)
            Else
                nuevoCrio.Nacimiento = Nothing
            End If

            'Asigno las señas vacías

            nuevoCrio.SeñasCabeza = ""
            nuevoCrio.SeñasCuerpo = ""
            nuevoCrio.SeñasPatas = ""

            ' The duplicate check is scoped to BU plus breed. Horses whose BU is "No" are saved
            ' even when others share that value, so many unregistered horses can coexist.
            If Not (GalriRel.CCaballo.ExisteCaballoDeBU(nuevoCrio.BU, nuevoCrio.Raza)) Or nuevoCrio.BU = "No" Then
                'Grabamos el nuevo Padre
                nuevoCrio.CrearActualizarRegistro()

                'Uso esta variable para capturar el nuevo padre y retornarla
                nuevoPadre = nuevoCrio

                'Le digo al formulario que creo este que cierre...

                If deboCerrar Then
                    Me.Close()
                Else
                    'Limpio el form
                    TBQuickBU.Text = ""
                    TBQuickNombre.Text = ""
                    TBQuickRP.Text = ""
                    ComboQuickSexo.SelectedIndex = 0
                    ComboQuickCategoria.SelectedIndex = 0
                    ComboRaza.SelectedIndex = 0
                End If

            Else
                ' The message quotes BUaMostrar, not the raw BU text.
                Dim oMsg As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_YaExisteCaballoConElBU_") & " '" & nuevoCrio.BUaMostrar & "'", InfoMessage.ImagenAMostrar.Information, False, False)
            End If
        Else
            'Falta algún dato...
            Dim oMsg As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-FaltanDatos_"), Traductor.GetTextFor("_intl_DatosFaltantes_"), InfoMessage.ImagenAMostrar.Information, False, False)

        End If

    End Sub


    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A checked box means the birth date is unknown: the picker is disabled and the label loses
    ''' its bold, which marks required fields.
    ''' </summary>
    Private Sub checkNacimiento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkNacimiento.CheckedChanged
        If (checkNacimiento.Checked) Then
            dtpNacimiento.Enabled = False
            lblNacimiento.Font = New Font(lblNacimiento.Font, FontStyle.Regular)
        Else
            dtpNacimiento.Enabled = True
            lblNacimiento.Font = New Font(lblNacimiento.Font, FontStyle.Bold)
        End If
    End Sub


    ''' <summary>
    ''' A checked box means the BU is unknown; the text box is disabled and chequeoDatos stops
    ''' requiring it.
    ''' </summary>
    Private Sub checkBU_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBU.CheckedChanged
        If (checkBU.Checked) Then
            TBQuickBU.Enabled = False
            lblBU.Font = New Font(lblBU.Font, FontStyle.Regular)
        Else
            TBQuickBU.Enabled = True
            lblBU.Font = New Font(lblBU.Font, FontStyle.Bold)
        End If
    End Sub

    ''' <summary>
    ''' A checked box means the RP is unknown; the text box is disabled and an empty RP is saved.
    ''' </summary>
    Private Sub checkRP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkRP.CheckedChanged
        If (checkRP.Checked) Then
            TBQuickRP.Enabled = False
            lblRP.Font = New Font(lblRP.Font, FontStyle.Regular)
        Else
            TBQuickRP.Enabled = True
            lblRP.Font = New Font(lblRP.Font, FontStyle.Bold)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The date format comes from the user's settings; the category label is renamed only when a
    ''' non-blank custom name is configured.
    ''' </summary>
    Private Sub frmIngresoRapidoCaballos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnGuardar.IconoBoton = GetEmbeddedImage("ok.png", 35, 35)
        btnCheckNames.IconoBoton = GetEmbeddedImage("validar.png", 18, 18)
        btnCheckNames.Text = ""
        dtpNacimiento.CustomFormat = userConfigSettings.FormatoFecha

        If userConfigSettings.NombreCategoría.Trim.Length <> 0 Then
            lblCategoria.Text = userConfigSettings.NombreCategoría & ":"
        End If
    End Sub

    ''' <summary>
    ''' After a breed is added, the list is reloaded and the new one is selected by name. If the
    ''' name is not found, FindStringExact gives -1, leaving no selection, which chequeoDatos then
    ''' rejects.
    ''' </summary>
    Private Sub btnAddRaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRaza.Click
        Dim frmRazas As New frmAgregarModificarRaza
        If frmRazas.ShowDialog(Me) = DialogResult.OK Then
            CargarComboRazas()
            ComboRaza.SelectedIndex = ComboRaza.FindStringExact(frmRazas.ultimaRaza)
        End If
    End Sub

    ''' <summary>
    ''' Reloads categories and selects the new one by name, as the breed button does.
    ''' </summary>
    Private Sub btnAddCategoria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddCategoria.Click
        Dim frmCats As New frmAgregarModificarCategoria
        If frmCats.ShowDialog(Me) = DialogResult.OK Then
            CargarComboCategorias()
            ComboQuickCategoria.SelectedIndex = ComboQuickCategoria.FindStringExact(frmCats.UltimaCategoria)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same three-character minimum that TBNombre_TextChanged applies to enable the
    ''' button.
    ''' </summary>
    Private Sub btnCheckNames_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheckNames.Click
        If TBQuickNombre.Text.Trim.Length >= 3 Then
            'Validar nombres existentes

            Dim txtNombre As String = TBQuickNombre.Text.Trim().Replace("'", "''")
            ' The user's * becomes a % wildcard and a trailing % makes it a prefix match: "Sol*a"
            ' becomes the pattern "Sol%a%".
            txtNombre = txtNombre.Replace("*", "%")
            Dim caballos As Collection

            Dim oFiltro As New GalriRel.MGFiltro
            oFiltro.agregarCondicion("Nombre", GalriRel.MGFiltro.Operador.OperadorLike, txtNombre & "%")

            caballos = GalriRel.CCaballo.GetCaballos(oFiltro)

            ' The previous window is closed before the result is known, so an empty result leaves
            ' no stale list on screen.
            If Not frmSimilares Is Nothing Then frmSimilares.Close()

            If caballos Is Nothing OrElse caballos.Count = 0 Then
                Dim oMsg As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_MSG_AunNoExisteCaballoConEseNombre_"), InfoMessage.ImagenAMostrar.Information, False, False)

            ElseIf caballos.Count >= 1 Then
                frmSimilares = New frmCaballosSimilares(caballos)
                frmSimilares.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles this form's own Closed event so the similar-horses window does not outlive it.
    ''' </summary>
    Private Sub frmAgregarCaballo_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If Not frmSimilares Is Nothing Then frmSimilares.Close()
    End Sub

    ''' <summary>
    ''' Enables the lookup only at three or more non-blank characters, the same threshold
    ''' btnCheckNames_Click checks.
    ''' </summary>
    Private Sub TBNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBQuickNombre.TextChanged
        If TBQuickNombre.Text.Trim.Length >= 3 Then
            btnCheckNames.Enabled = True
        Else
            btnCheckNames.Enabled = False
        End If
    End Sub

End Class
