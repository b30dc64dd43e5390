' Shows and edits the user preferences kept in MetodosShared.userConfigSettings and applies them.
' Load fills the language and date-format combos, translates the form, then copies each stored
' setting into its control. The language button applies the chosen language at once to the shared
' translator, to this form and to the owning main form, and saves. The save button writes every
' other field back, saves, copies three values into CRIOReporting.PrintingLogicCommon and closes.
' Changing the language needs the form to be shown with a FrmPRINCIPAL as its Owner.
Imports FormTranslator
Imports HelperFunctions

Public Class frmPreferenciasDeUsuario

    Public Sub New()
        MyBase.New()

        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Closes without writing any field. Only a language change, which saves itself, survives
    ''' leaving this way.
    ''' </summary>
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies and saves only the language. The other fields stay unsaved until the save button is
    ''' used.
    ''' </summary>
    Private Sub btnCambiarIdioma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarIdioma.Click

        ' Stays Nothing when the selected value matches none of the three branches. The selection
        ' is then reset to Nothing after the refill.
        Dim idiomaASetear As String

        If ddlIdioma.SelectedValue = "Español" Then
            MetodosShared.Traductor.CurrentLanguage = Translator.Language.Español
            idiomaASetear = "Español"


        ElseIf ddlIdioma.SelectedValue = "Ingles" Then
            MetodosShared.Traductor.CurrentLanguage = Translator.Language.Ingles
            idiomaASetear = "Ingles"

        ElseIf ddlIdioma.SelectedValue = "Portugues" Then
            MetodosShared.Traductor.CurrentLanguage = Translator.Language.Portugues
            idiomaASetear = "Portugues"

        End If

        ' Stored straight from the combo, so the setting changes even when no branch above
        ' matched.
        MetodosShared.userConfigSettings.Idioma = ddlIdioma.SelectedValue
        Dim formatoFechaActual As Object = ddlFormatoFecha.SelectedValue

        MetodosShared.cargoComboIdiomas(ddlIdioma)
        MetodosShared.cargoComboFormatosFecha(ddlFormatoFecha)

        ' Refilling the combos resets both selections, so the chosen language and the shown date
        ' format are put back here. The language was also stored before the refill for the same reason.
        ddlIdioma.SelectedValue = idiomaASetear
        ddlFormatoFecha.SelectedValue = formatoFechaActual

        ' Retranslates this form by key, then the main form. The CType fails if Owner is Nothing
        ' or is not a FrmPRINCIPAL.
        ReTraducirPantalla()
        CType(Me.Owner, FrmPRINCIPAL).TraducirMainForm()

        ' Saving here keeps the new language even if the user then leaves through btnSalir.
        MetodosShared.userConfigSettings.Save()


    End Sub

    ''' <summary>
    ''' Resets each visible caption from the translator's current language by key. A control added
    ''' to the form stays in the old language after a switch unless it is listed here. Label1 and
    ''' lblActual share one key, as do the two Yes and the two No buttons.
    ''' </summary>
    Private Sub ReTraducirPantalla()

        With MetodosShared.Traductor

            btnSalir.Text = .GetTextFor("_intl_CONFIG_VOLVER_")
            btnCambiarIdioma.Text = .GetTextFor("_intl_CONFIG_CambiarIdioma_")
            btnGuardarConfiguracion.Text = .GetTextFor("_intl_CONFIG_Guardar_")
            lblCantGeneraciones.Text = .GetTextFor("_intl_CONFIG_GeneracionesArbol_")
            radio3raGeneracion.Text = .GetTextFor("_intl_CONFIG_3raGen_")
            radio5taGeneracion.Text = .GetTextFor("_intl_CONFIG_5taGen_")
            lblTituloGeneral.Text = .GetTextFor("_intl_CONFIG_General_")
            lblSimboloMoneda.Text = .GetTextFor("_intl_CONFIG_SeleccioneElSimboloMoneda:_")
            lblUsarTooltip.Text = .GetTextFor("_intl_CONFIG_MostrarToolTips:_")
            rbToolTipSi.Text = .GetTextFor("_intl_crioC_Si_")
            rbToolTipNo.Text = .GetTextFor("_intl_crioC_No_")
            lblFormatoFechas.Text = .GetTextFor("_intl_CONFIG_SeleccioneFormatoFechas:_")
            lblEstadoPersonalizado1.Text = .GetTextFor("_intl_CONFIG_EstadoPersonalizado1:_")
            lblEstadoPersonalizado2.Text = .GetTextFor("_intl_CONFIG_EstadoPersonalizado2:_")
            lblActual.Text = .GetTextFor("_intl_CONFIG_Actual_")
            lblTituloEstadosPersonalizados.Text = .GetTextFor("_intl_CONFIG_EstadosPersonalizados_")
            lblTituloCategorias.Text = .GetTextFor("_intl_CONFIG_Categorias_")
            Label5.Text = .GetTextFor("_intl_CONFIG_NombreCategoria:_")
            Label2.Text = .GetTextFor("_intl_CONFIG_MostrarCategoriaEnPedigrees:_")
            Label1.Text = .GetTextFor("_intl_CONFIG_Actual_")
            rbCategoriaSi.Text = .GetTextFor("_intl_crioC_Si_")
            rbCategoriaNo.Text = .GetTextFor("_intl_crioC_No_")
            lblTituloHerrajes.Text = .GetTextFor("_intl_CONFIG_Herrajes_")
            lblIntervaloEntreHerrajes.Text = .GetTextFor("_intl_CONFIG_IntervaloEntreHerraje:_")
            lblDias.Text = .GetTextFor("_intl_CONFIG_dias_")
            lblTituloReportes.Text = .GetTextFor("_intl_CONFIG_Reportes_")
            lblPieDePagina.Text = .GetTextFor("_intl_CONFIG_PieDePaginaReporte:_")

        End With

    End Sub

    Private Sub btnGuardarConfiguracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarConfiguracion.Click


        ' Any state where the 3rd-generation radio is not checked stores 5.
        If radio3raGeneracion.Checked = True Then
            MetodosShared.userConfigSettings.GeneracionArbol = 3
        Else
            MetodosShared.userConfigSettings.GeneracionArbol = 5
        End If

        If rbToolTipSi.Checked = True Then
            MetodosShared.userConfigSettings.MostrarToolTips = True
        Else
            MetodosShared.userConfigSettings.MostrarToolTips = False
        End If

        ' Text values are trimmed, so input that is only spaces is saved as an empty string.
        MetodosShared.userConfigSettings.SimboloMoneda = txbSimboloDeMoneda.Text.Trim
        ' Reads the combo's current value, which the language button restores after refilling the
        ' list.
        MetodosShared.userConfigSettings.FormatoFecha = ddlFormatoFecha.SelectedValue
        MetodosShared.userConfigSettings.NombreEstadoCustom1 = txbNombreCustom1.Text.Trim
        MetodosShared.userConfigSettings.NombreEstadoCustom2 = txbNombreCustom2.Text.Trim

        If rbCategoriaSi.Checked = True Then
            MetodosShared.userConfigSettings.MostrarCategoriaEnPedigrees = True
        Else
            MetodosShared.userConfigSettings.MostrarCategoriaEnPedigrees = False
        End If

        MetodosShared.userConfigSettings.NombreCategoría = txtNombreCategoria.Text.Trim
        ' NumericUpDown.Value is a Decimal, and CType rounds it to an Integer.
        MetodosShared.userConfigSettings.DiasEntreHerrajes = CType(nupDiasEntreHerraje.Value, Integer)
        MetodosShared.userConfigSettings.CustomReportFootertext = txtPiePaginaReporte.Text.Trim

        ' The reporting fields below are filled from the saved settings object, so they match what
        ' was just written.
        MetodosShared.userConfigSettings.Save()

        ' The reporting module keeps its own copies of these three values. Without these lines,
        ' printing would keep using the old name, date format and footer.
        CRIOReporting.PrintingLogicCommon.PrintNombreCategoria = MetodosShared.userConfigSettings.NombreCategoría
        CRIOReporting.PrintingLogicCommon.PrintFormatoFecha = MetodosShared.userConfigSettings.FormatoFecha
        CRIOReporting.PrintingLogicCommon.PrintFooterReporteCustom = MetodosShared.userConfigSettings.CustomReportFootertext

        Me.Close()

    End Sub

    ''' <summary>
    ''' Order matters here. The combos must be filled before their SelectedValue is set at the end,
    ''' and TranslateForm runs before the settings fill the text fields and labels.
    ''' </summary>
    Private Sub frmPreferenciasDeUsuario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnGuardarConfiguracion.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 35, 35)
        MetodosShared.cargoComboIdiomas(ddlIdioma)
        MetodosShared.cargoComboFormatosFecha(ddlFormatoFecha)

        MetodosShared.Traductor.TranslateForm(Me)

        ' Read into locals before any control is set, then applied to the combos only at the end.
        Dim tempIdioma As String
        tempIdioma = MetodosShared.userConfigSettings.Idioma

        Dim tempFormatoFecha As String
        tempFormatoFecha = MetodosShared.userConfigSettings.FormatoFecha

        ' Any stored value other than 3 checks the 5th-generation radio.
        If MetodosShared.userConfigSettings.GeneracionArbol = 3 Then
            radio3raGeneracion.Checked = True
        Else
            radio5taGeneracion.Checked = True
        End If

        If MetodosShared.userConfigSettings.MostrarToolTips = True Then
            rbToolTipSi.Checked = True
        Else
            rbToolTipNo.Checked = True
        End If


        txbSimboloDeMoneda.Text = MetodosShared.userConfigSettings.SimboloMoneda
        txbNombreCustom1.Text = MetodosShared.userConfigSettings.NombreEstadoCustom1
        txbNombreCustom2.Text = MetodosShared.userConfigSettings.NombreEstadoCustom2
        txtNombreCategoria.Text = MetodosShared.userConfigSettings.NombreCategoría
        ' Shows the current name between quotes with padding spaces. For example, a stored name X
        ' displays as ` " X " `.
        lblNombreCustom1.Text = " "" " & MetodosShared.userConfigSettings.NombreEstadoCustom1 & " "" "
        lblNombreCustom2.Text = " "" " & MetodosShared.userConfigSettings.NombreEstadoCustom2 & " "" "
        lblCategoriaActual.Text = " "" " & MetodosShared.userConfigSettings.NombreCategoría & " "" "

        If MetodosShared.userConfigSettings.MostrarCategoriaEnPedigrees = True Then
            rbCategoriaSi.Checked = True
        Else
            rbCategoriaNo.Checked = True
        End If

        txtPiePaginaReporte.Text = MetodosShared.userConfigSettings.CustomReportFootertext

        ddlIdioma.SelectedValue = tempIdioma
        ddlFormatoFecha.SelectedValue = tempFormatoFecha

        ' A NumericUpDown throws an ArgumentOutOfRangeException if the stored number is outside
        ' its Minimum to Maximum range.
        nupDiasEntreHerraje.Value = MetodosShared.userConfigSettings.DiasEntreHerrajes

    End Sub


End Class
