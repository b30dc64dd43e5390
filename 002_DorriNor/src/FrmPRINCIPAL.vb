' Main window of a horse-management desktop application. It also hosts the Main entry point that
' runs it. Main restarts the form whenever an exception escapes the message loop. The constructor
' loads user settings and the translator, creates the data folders, decrements a usage counter on
' trial builds and fixes the thread culture. Load then translates the form, sets up plugins, the
' task notifier and button handlers, shows the trial, end-of-trial or license dialogs, and may
' import horses named on the command line. Hover handlers fill descripcion and tituloDescripcion,
' which OnPaintBackground reads to draw a help box. Two hash tables tie each plugin menu item or
' button to its plugin and function ID.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Reflection
Imports System.Globalization
Imports System.IO
Imports System.Security.Permissions
Imports System.Drawing.Drawing2D
Imports GalriRel
Imports CRIOReporting

Public Class FrmPRINCIPAL

    ''' <summary>
    ''' Set by the constructor when CheckTrial reports no uses left; Load reads it to show the
    ''' end-of-trial dialog and exit instead of the normal start.
    ''' </summary>
    Dim TengoQueCerrar As Boolean = False 'Variable para saber si tengo que cerrar la aplicación
    Public Shared usuario As String
    Public ThreadSplash As Thread
    ''' <summary>
    ''' Stretched over the whole client area on every background paint, on top of the gradient;
    ''' imageDesc is drawn at 64x64 inside the hover description box.
    ''' </summary>
    Public imageP As Bitmap = CType(GetEmbeddedImage("fondo_negro.png"), Bitmap)
    Public imageDesc As Bitmap = CType(GetEmbeddedImage("Question.png"), Bitmap)
    ''' <summary>
    ''' Written by MouseEntrando and cleared by MouseSaliendo; OnPaintBackground draws the
    ''' description box only while this text is not blank after trimming.
    ''' </summary>
    Public descripcion As String = ""
    Public tituloDescripcion As String = ""
    ''' <summary>
    ''' X coordinate shared by the right-hand button column: ClientSize.Width - 30 -
    ''' btnBuscador.Width, so a 1000 px wide client with 150 px buttons gives 820.
    ''' </summary>
    Public posBotones As Int32
    Public posTareas As Int32
    ''' <summary>
    ''' Hover box, 250 px wide, whose right edge sits 20 px left of the button column (X =
    ''' posBotones - 270, 550 for the example above). It runs from the top of btnBuscador to the
    ''' bottom of btnCentroDeEntrenamiento and is the only area repainted on hover.
    ''' </summary>
    Public recDescripcion As Rectangle
    ''' <summary>
    ''' Remaining uses returned by CheckTrial; 0 closes the program, any other value is shown by
    ''' frmTrial.
    ''' </summary>
    Public execCounter As Integer
    ''' <summary>
    ''' Location of the lowest button in the right column; each plugin button is placed below it and
    ''' then becomes the new value.
    ''' </summary>
    Private ultimoBoton As Point
    ''' <summary>
    ''' Both tables use the same key, the plugin's menu item or button, and are filled together in
    ''' ConfiguroFuncionesPlugin; this one yields the plugin instance, the next one the function ID,
    ''' and MenuItemPlugin_Click reads both.
    ''' </summary>
    Private hashItemsPlugin As New Hashtable
    Private hashItemsFuncionesPlugin As New Hashtable

    <STAThread()> _
    Shared Sub Main()
        Dim done As Boolean = False
        While Not done

            Try
                Application.EnableVisualStyles()
                Application.DoEvents()
                ' Removing before adding keeps exactly one ThreadException handler attached across
                ' loop passes, because removing a handler that is not attached does nothing.
                RemoveHandler Application.ThreadException, AddressOf UnhandledExceptionCatcher
                AddHandler Application.ThreadException, AddressOf UnhandledExceptionCatcher
                Application.Run(New FrmPRINCIPAL)
                done = True
            Catch ex As Exception
                ' Builds the fatal-error message with the support mail, then logs the exception
                ' before the loop starts a new form.
                Dim msgError As New InfoMessage(450, "Error", "Se ha detectado un error grave y el sistema debe cerrarse." + Environment.NewLine + "Contáctese con el Servicio Técnico a: " + DatosComprador.MailDorriNor + Environment.NewLine + "Disculpe las molestias.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                EscribirBitacora(ex)
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Handles exceptions thrown on the UI thread: it builds the same fatal-error message and logs
    ''' it, and with a handler attached WinForms keeps the message loop running instead of ending
    ''' Application.Run.
    ''' </summary>
    Private Shared Sub UnhandledExceptionCatcher(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        Dim msgError As New InfoMessage(450, "Error", "Se ha detectado un error grave y el sistema debe cerrarse." + Environment.NewLine + "Contáctese con el Servicio Técnico a: " + DatosComprador.MailDorriNor + Environment.NewLine + "Disculpe las molestias.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        EscribirBitacora(e.Exception)
    End Sub

    ''' <summary>
    ''' The order here matters: settings and the translator must exist before Load calls
    ''' Traductor.TranslateForm, and the culture is set last so everything from Load on parses and
    ''' formats numbers and dates with it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()


        CargoConfiguracionDelUsuario()

        XPanderList1.CollapseAll()

        'Valor de la versión de DB
        lblVersion.Text = "db: 3.0.2"

        ' Double buffering with all painting in WM_PAINT and user paint lets the gradient and
        ' full-size image from OnPaintBackground redraw without flicker; ResizeRedraw repaints the
        ' whole form on every resize.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)


        ' One Try covers all four folders, so a failure on one skips the remaining ones and shows
        ' a single permission message.
        Try
            If Not System.IO.Directory.Exists(DIR_IMG) Then
                System.IO.Directory.CreateDirectory(DIR_IMG)
            End If

            If Not System.IO.Directory.Exists(DIR_PLUGINS) Then
                System.IO.Directory.CreateDirectory(DIR_PLUGINS)
            End If

            If Not System.IO.Directory.Exists(DIR_ADJUNTOS) Then
                System.IO.Directory.CreateDirectory(DIR_ADJUNTOS)
            End If

            If Not System.IO.Directory.Exists(DIR_RESPALDOS) Then
                System.IO.Directory.CreateDirectory(DIR_RESPALDOS)
            End If
        Catch ex As Exception
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", "No fue posible crear algunas de las carpetas necesarias, verifique que tiene los permisos necasarios para crear carpetas.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End Try

        ' Only trial builds count executions; a counter of 0 means no uses are left.
        If DatosComprador.EsVersionDePrueba Then
            execCounter = CheckTrial()

            If execCounter = 0 Then
                TengoQueCerrar = True
            End If
        End If

        Dim updater As New DBUpdateScripts(3.0) 'Esto es para el cliente que tiene una BD mas vieja

        'Cambio el formato numérico para que sea más fácil parsear
        'False esta hardcodeado para buscar en UY porque corresponde al formato de exportación aunque el sist. este en otro idioma.
        System.Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("es-UY", False)
        ' useUserOverride False in both cultures ignores any number or date customisations the
        ' user made in the operating system.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("es-UY", False)
    End Sub

    Private Sub CopiarArchivosANuevaUbicacion()
    End Sub

    ''' <summary>
    ''' Runs after the constructor. The button column must be positioned before ultimoBoton is read,
    ''' and plugins must be loaded before the task notifier and handlers are wired. Only then does
    ''' it pick which startup dialog to show.
    ''' </summary>
    Private Sub FrmPRINCIPAL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Translation of the controls needs the Traductor created in the constructor.
        Traductor.TranslateForm(Me)
        MenuItem4.Visible = False
        ' Trial builds take a translated title; licensed builds show the buyer's name and lose the
        ' database-cleaning menu item, so that item is reachable only in trial builds.
        If DatosComprador.EsVersionDePrueba Then
            Me.Text = Traductor.GetTextFor("_intl_MainTitle_")

            MenuItem4.Visible = False

        Else
            Me.Text = "CRIO :: " & DatosComprador.GetNombreCabaña

            mnuHelpTop.MenuItems.Remove(mnuItemLimpiarBD)
        End If

        mnuHelp.Visible = False

        MgPicture1.Imagen = DatosComprador.GetImagenCabañaHorizontal

        ' The splash thread is aborted before any modal dialog is shown below, so the splash does
        ' not stay over it.
        ThreadSplash = New Thread(AddressOf Me.llamoSpash)

        ' Mono's legacy AutoScaleBaseSize scaling resizes the form (raising OnSizeChanged) before
        ' it scales the buttons, so the column lands past the right edge: place it again.
        OnSizeChanged(EventArgs.Empty)
        ' Read after OnSizeChanged has moved the column, so plugin buttons stack under
        ' btnGastosYEntradas where it now sits rather than where the designer put it.
        ultimoBoton = btnGastosYEntradas.Location

        CargoPlugins()
        CargarNotificadorDeTareas()
        ValidarVersion()
        AgregarHANDLERSBotones()
        CargoIconosEnBotones()
        TraduzcoMenu()
        ' Same formulas as OnSizeChanged, applied once with the final layout.
        posBotones = Me.ClientSize.Width - 30 - btnBuscador.Width
        posTareas = PanelTareas.Location.X + PanelTareas.Size.Width
        recDescripcion = New Rectangle(posBotones - 20 - 250, btnBuscador.Location.Y, 250, btnCentroDeEntrenamiento.Size.Height + btnCentroDeEntrenamiento.Location.Y - btnBuscador.Location.Y)

        'Chequeo si se abrió el progama haciendo click sobre un archivo CRIOC
        Dim archivoCRIOC As String = ""
        ' GetCommandLineArgs also returns the executable path; the extension is compared in upper
        ' case, and when several .CRIOC files are passed the last one wins.
        For Each archivo As String In System.Environment.GetCommandLineArgs
            If Path.GetExtension(archivo).ToUpper = ".CRIOC" Then
                archivoCRIOC = archivo
            End If
        Next

        ' End of trial: the splash is stopped, frmTrialEnd is shown with the contact web and mail,
        ' and the program exits.
        If TengoQueCerrar Then
            Dim frmTrialEnd As New frmTrialEnd(DatosComprador.WebDorriNor, DatosComprador.MailDorriNor)
            If Not ThreadSplash Is Nothing Then
                ThreadSplash.Abort()
            End If
            frmTrialEnd.ShowDialog(Me)
            ' Mono applies the Maximized state after Load, on the handle that Application.Exit has
            ' disposed; the exception would start the program again, with the trial end again.
            Me.WindowState = FormWindowState.Normal
            Application.Exit()
        Else

            ' Trial builds always show frmTrial with the remaining uses; licensed builds show the
            ' license form only when CheckConfig.ValidateConfig returns False.
            If DatosComprador.EsVersionDePrueba Then
                'Muestro los mensajes de que es la version de prueba, etc 
                Dim frmTrial As New frmTrial(execCounter, DatosComprador.TiempoTrialForm)
                If Not ThreadSplash Is Nothing Then
                    ThreadSplash.Abort()
                End If
                frmTrial.ShowDialog(Me)
            Else
                Dim check As New CheckConfig()
                If Not check.ValidateConfig() Then
                    Dim formLicense As New frmLicense
                    If Not ThreadSplash Is Nothing Then
                        ThreadSplash.Abort()
                    End If
                    formLicense.ShowDialog(Me)
                End If

            End If

            ' Command-line import. For any version other than the full one, the version enum's
            ' numeric value is the horse limit. The import is refused only when the current count
            ' is already greater than it: with a limit of 100, 100 horses still import but 101 do
            ' not.
            If archivoCRIOC <> "" Then
                If ThreadSplash IsNot Nothing AndAlso ThreadSplash.IsAlive Then ThreadSplash.Abort()
                'Cargo los caballos del archivo .CRIOC
                If DatosComprador.TipoDeVersion <> CustomMediaData.UserInfo.VersionDorriNor.BRAVETRO_FULL Then
                    Dim maxCaballos As Integer = CType(DatosComprador.TipoDeVersion, Integer)
                    If CCaballo.GetCantidadDeCaballos > maxCaballos Then
                        Dim msg As New InfoMessage(300, "CRIO", String.Format(Traductor.GetTextFor("_intl_LimiteCantCaballosAlcanzado_"), maxCaballos.ToString), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                    Else
                        MetodosLoader.CargoCaballosDeArchivoCRIOC(archivoCRIOC)
                    End If
                Else
                    MetodosLoader.CargoCaballosDeArchivoCRIOC(archivoCRIOC)
                End If
            Else
                If ThreadSplash IsNot Nothing AndAlso ThreadSplash.IsAlive Then ThreadSplash.Abort()
            End If

        End If

        'Inicializo al CrioReporting
        CRIOReporting.PrintingLogicCommon.DIR_IMG = DIR_IMG
        ' Hands the reporting library its shared settings (image folder, buyer data, translator,
        ' date format, footer, category name, assembly); this runs on every path, including the
        ' one that has just called Application.Exit.
        CRIOReporting.PrintingLogicCommon.PrintDatosComprador = DatosComprador
        CRIOReporting.PrintingLogicCommon.PrintTranslator = Traductor
        CRIOReporting.PrintingLogicCommon.PrintFormatoFecha = userConfigSettings.FormatoFecha
        CRIOReporting.PrintingLogicCommon.PrintFooterReporteCustom = userConfigSettings.CustomReportFootertext
        CRIOReporting.PrintingLogicCommon.PrintNombreCategoria = userConfigSettings.NombreCategoría
        CRIOReporting.PrintingLogicCommon.CrioAssembly = System.Reflection.Assembly.GetExecutingAssembly
    End Sub

    ''' <summary>
    ''' Keeps a use counter under the current user's registry hive. On the first run it creates the
    ''' key, stores CantidadDeUsos - 1 and returns CantidadDeUsos. Later runs read the stored value,
    ''' raise a negative one to 0, store one less and return what was read. With 30 uses, the first
    ''' run returns 30 and stores 29. When 0 is read it returns 0, and every later run also returns
    ''' 0.
    ''' </summary>
    Private Function CheckTrial() As Integer
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser

        Dim Key2 As Microsoft.Win32.RegistryKey

        Dim i As Integer
        i = DatosComprador.CantidadDeUsos

        Key2 = key.OpenSubKey("SOFTWARE\MireRoCC60", True)

        'Si no existe la entrada la creo
        If Key2 Is Nothing Then
            key = key.CreateSubKey("SOFTWARE\MireRoCC60")

            key.SetValue("pony60", i - 1)
            key.Close()
        Else
            'Busco la cantidad de ejecuciones
            i = CInt(Key2.GetValue("pony60"))

            If i < 0 Then i = 0

            Key2.SetValue("pony60", i - 1)
            Key2.Close()

        End If
        Return i
    End Function


    Private Sub ValidarVersion()
    End Sub

    Private Sub mnuExtensiones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExtensiones.Click
        Dim newF As New frmFunciones
        newF.ShowDialog(Me)
    End Sub

    Private Sub mnuIngresoMasivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIngresoMasivo.Click
        Dim a As New ARULoader
        a.ShowDialog(Me)
    End Sub


    ''' <summary>
    ''' Close raises the closing events; the explicit Dispose then releases the form's resources
    ''' right away.
    ''' </summary>
    Private Sub MnuSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSalir.Click
        Me.Close()
        Me.Dispose(True)
    End Sub

    Private Sub MnuConfigGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuConfigGeneral.Click

        Dim newF As New frmPreferenciasDeUsuario
        newF.ShowDialog(Me)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim f As New frmAbout
        f.ShowDialog(Me)

    End Sub

    Private Sub mnuEstablos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEstablos.Click
        Dim f As New frmABMEstablos
        f.ShowDialog(Me)

    End Sub

    Private Sub mnuConfigRazas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfigRazas.Click
        Dim a As New frmABMRazas
        ' Shown without an owner, unlike the other configuration dialogs.
        a.ShowDialog()
    End Sub

    Private Sub mnuCriadores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCriadores.Click
        Dim b As New frmListadoCriadores
        b.ShowDialog(Me)
    End Sub

    Private Sub mnuConfigRubros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfigRubros.Click
        Dim r As New frmABMRubros
        r.ShowDialog(Me)
    End Sub

    Private Sub mnuConfigGrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfigGrupos.Click
        Dim n As New frmABMGrupos
        n.ShowDialog(Me)
    End Sub

    Private Sub mnuAlimentaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlimentaciones.Click
        Dim a As New frmAlimentacion
        a.ShowDialog(Me)
    End Sub

    Private Sub mnuPelajes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPelajes.Click
        Dim a As New frmABMPelos
        a.ShowDialog(Me)
    End Sub

    Private Sub mnuSeñas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSeñas.Click
        Dim a As New frmABMSeniasParticulares
        a.ShowDialog(Me)
    End Sub

    Private Sub mnuTipoCompetencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTipoCompetencia.Click
        Dim a As New frmABMTipoCompetencias
        a.ShowDialog(Me)
    End Sub

    Private Sub mnuAsociaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAsociaciones.Click
        Dim a As New frmABMAsociaciones
        a.ShowDialog(Me)
    End Sub

    Private Sub mnuItemLimpiarBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemLimpiarBD.Click
        ' Cleaning runs only when the user answers Yes; a failure shows an error message and is
        ' not logged.
        Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_MSG_LimpiarBD_"), InfoMessage.ImagenAMostrar.Question, True, True)
        If msg.DialogResult = DialogResult.Yes Then
            Dim updater As New DBUpdateScripts()
            Try
                updater.LimpiarBaseDeDatosDEMO()
                Dim msgOK As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_MSG_BDLimpiaDeDatosDePrueba_"), InfoMessage.ImagenAMostrar.OK, False, True)
            Catch ex As Exception
                Dim msgFail As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_MSG_ErrorLimpiandoBD_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        End If

    End Sub

    Private Sub mnuCategorias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCategorias.Click
        Dim newF As New frmABMCategoria
        newF.ShowDialog(Me)

    End Sub

    Private Sub mnuItemVerDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemVerDatos.Click
        ' Opens the application's base data folder with the desktop shell.
        AbrirConElEscritorio(CStr(GetBaseFolder()))
    End Sub

    ''' <summary>
    ''' AccessibleDescription and AccessibleName hold translation keys, not text. MouseEntrando
    ''' translates them on each hover, so a change of language takes effect without rewiring.
    ''' btnSalir gets only a Click handler and therefore shows no hover box.
    ''' </summary>
    Private Sub AgregarHANDLERSBotones()
        AddHandler btnAgregar.MouseEntra, AddressOf MouseEntrando
        AddHandler btnAgregar.MouseSale, AddressOf MouseSaliendo
        AddHandler btnAgregar.Click, AddressOf ClickBoton
        btnAgregar.AccessibleDescription = "_intl_MAIN_DescripcionAGREGAR_"
        btnAgregar.AccessibleName = "_intl_MAIN_TituloDescripcionAGREGAR_"

        AddHandler btnTareas.MouseEntra, AddressOf MouseEntrando
        AddHandler btnTareas.MouseSale, AddressOf MouseSaliendo
        AddHandler btnTareas.Click, AddressOf ClickBoton
        btnTareas.AccessibleDescription = "_intl_MAIN_DescripcionTAREAS_"
        btnTareas.AccessibleName = "_intl_MAIN_TituloDescripcionTAREAS_"

        AddHandler btnSalir.Click, AddressOf ClickBoton

        AddHandler btnBuscador.MouseEntra, AddressOf MouseEntrando
        AddHandler btnBuscador.MouseSale, AddressOf MouseSaliendo
        AddHandler btnBuscador.Click, AddressOf ClickBoton
        btnBuscador.AccessibleDescription = "_intl_MAIN_DescripcionBUSCADOR_"
        btnBuscador.AccessibleName = "_intl_MAIN_TituloDescripcionBUSCADOR_"

        AddHandler btnCentroDeEntrenamiento.MouseEntra, AddressOf MouseEntrando
        AddHandler btnCentroDeEntrenamiento.MouseSale, AddressOf MouseSaliendo
        AddHandler btnCentroDeEntrenamiento.Click, AddressOf ClickBoton
        btnCentroDeEntrenamiento.AccessibleDescription = "_intl_MAIN_DescripcionCentEntrenam_"
        btnCentroDeEntrenamiento.AccessibleName = "_intl_MAIN_TituloDescripcionCentEntrenam_"

        AddHandler btnExportar.MouseEntra, AddressOf MouseEntrando
        AddHandler btnExportar.MouseSale, AddressOf MouseSaliendo
        AddHandler btnExportar.Click, AddressOf ClickBoton
        btnExportar.AccessibleDescription = "_intl_MAIN_DescripcionEXPORTACION_"
        btnExportar.AccessibleName = "_intl_MAIN_TituloDescripcionEXPORTACION_"

        AddHandler btnIngServicios.MouseEntra, AddressOf MouseEntrando
        AddHandler btnIngServicios.MouseSale, AddressOf MouseSaliendo
        AddHandler btnIngServicios.Click, AddressOf ClickBoton
        btnIngServicios.AccessibleDescription = "_intl_MAIN_DescripcionSERVICIOS_"
        btnIngServicios.AccessibleName = "_intl_MAIN_TituloDescripcionSERVICIOS_"

        AddHandler btnQuickIng.MouseEntra, AddressOf MouseEntrando
        AddHandler btnQuickIng.MouseSale, AddressOf MouseSaliendo
        AddHandler btnQuickIng.Click, AddressOf ClickBoton
        btnQuickIng.AccessibleDescription = "_intl_MAIN_DescripcionINGRESORAPIDO_"
        btnQuickIng.AccessibleName = "_intl_MAIN_TituloDescripcionINGRESORAPIDO_"


        AddHandler btnGastosYEntradas.MouseEntra, AddressOf MouseEntrando
        AddHandler btnGastosYEntradas.MouseSale, AddressOf MouseSaliendo
        AddHandler btnGastosYEntradas.Click, AddressOf ClickBoton
        btnGastosYEntradas.AccessibleDescription = "_intl_MAIN_DescripcionGASTOS_"
        btnGastosYEntradas.AccessibleName = "_intl_MAIN_TituloDescripcionGASTOS_"

        AddHandler btnEstablos.MouseEntra, AddressOf MouseEntrando
        AddHandler btnEstablos.MouseSale, AddressOf MouseSaliendo
        AddHandler btnEstablos.Click, AddressOf ClickBoton
        btnEstablos.AccessibleDescription = "_intl_MAIN_DescripcionEstablos_"
        btnEstablos.AccessibleName = "_intl_MAIN_TituloDescripcionEstablos_"


    End Sub

    ''' <summary>
    ''' Passing False invalidates only the box area of the form, not its child controls, so the
    ''' hover does not repaint the buttons.
    ''' </summary>
    Private Sub MouseSaliendo(ByVal sender As Object)
        descripcion = ""
        tituloDescripcion = ""
        Me.Invalidate(recDescripcion, False)
    End Sub

    Private Sub MouseEntrando(ByVal sender As Object)
        descripcion = Traductor.GetTextFor(CType(sender, CommonUI.MGButton).AccessibleDescription)
        tituloDescripcion = Traductor.GetTextFor(CType(sender, CommonUI.MGButton).AccessibleName)
        Me.Invalidate(recDescripcion, False)
    End Sub

    ''' <summary>
    ''' Picks the action by comparing the sender's reference with each button. Dialogs opened from
    ''' tasks, search and training center can change tasks, so the notifier is reloaded after them.
    ''' After export a full garbage collection runs. The wait cursor covers the modal dialog and is
    ''' reset after the final repaint.
    ''' </summary>
    Private Sub ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs)
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        If sender Is btnAgregar Then
            Dim newF As New frmAgregarCaballo
            newF.ShowDialog(Me)
        ElseIf sender Is btnTareas Then
            Dim newF As New frmTareas
            newF.ShowDialog(Me)
            CargarNotificadorDeTareas()
        ElseIf sender Is btnSalir Then
            Me.Close()
        ElseIf sender Is btnBuscador Then
            Dim newF As New frmBuscador()
            newF.ShowDialog(Me)
            CargarNotificadorDeTareas()
        ElseIf sender Is btnCentroDeEntrenamiento Then
            Dim newF As New frmTrainingCenterMain()
            newF.ShowDialog(Me)
            CargarNotificadorDeTareas()
        ElseIf sender Is btnExportar Then
            Dim newF As New frmExportacion()
            newF.ShowDialog(Me)
            GC.Collect(GC.MaxGeneration)
        ElseIf sender Is btnIngServicios Then
            Dim newF As New frmIngresarServicio()
            newF.ShowDialog(Me)
        ElseIf sender Is btnQuickIng Then
            Dim newF As New frmIngresoRapidoCaballos()
            newF.ShowDialog(Me)
        ElseIf sender Is btnGastosYEntradas Then
            Dim newF As New frmReporteGastosEntradas()
            newF.ShowDialog(Me)
        ElseIf sender Is btnEstablos Then
            Dim newF As New frmSeleccionarPotEst(Me)
            newF.ShowDialog(Me)
        End If
        Invalidate()
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub CargoIconosEnBotones()
        ' Icon sizes differ by button: 25 px for search, 35 px for exit and 30 px for the rest.
        btnBuscador.IconoBoton = CType(GetEmbeddedImage("Lupa3.png", 25, 25), Image)
        btnSalir.IconoBoton = CType(GetEmbeddedImage("PuertaExit.png", 35, 35), Image)
        btnEstablos.IconoBoton = CType(GetEmbeddedImage("establo.png", 30, 30), Image)
        btnAgregar.IconoBoton = CType(GetEmbeddedImage("agregar.png", 30, 30), Image)
        btnTareas.IconoBoton = CType(GetEmbeddedImage("agenda_tareas.png", 30, 30), Image)
        btnCentroDeEntrenamiento.IconoBoton = CType(GetEmbeddedImage("entrenamiento.png", 30, 30), Image)
        btnExportar.IconoBoton = CType(GetEmbeddedImage("exportar_caballo.png", 30, 30), Image)
        btnIngServicios.IconoBoton = CType(GetEmbeddedImage("Servicio.png", 30, 30), Image)
        btnQuickIng.IconoBoton = CType(GetEmbeddedImage("ingreso_rapido.png", 30, 30), Image)
        btnGastosYEntradas.IconoBoton = CType(GetEmbeddedImage("resumenCuenta.png", 30, 30), Image)
    End Sub

    ''' <summary>
    ''' Each plugin is configured inside its own Try, so one failing plugin does not stop the
    ''' others; a single message reports that at least one failed.
    ''' </summary>
    Private Sub CargoPlugins()
        Dim fallo As Boolean = False
        Host.FindPlugins(DIR_PLUGINS)
        For Each foundPlugin As DorriNor.PluginTypes.PluginInstance In Host.AvailablesPlugins
            Try
                ConfiguroFuncionesPlugin(foundPlugin)

            Catch ex As Exception
                fallo = True
            End Try
        Next
        If fallo Then
            Dim msgFail As New InfoMessage(ANCHO_MSG, "CRIO :: Extensiones", "No fue posible configurar por lo menos una de las extensiones instaladas.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Adds one submenu named after the plugin, then walks its function rows. Ubicacion 1 becomes
    ''' an owner-drawn submenu item and Ubicacion 3 a button in the right column; other values add
    ''' nothing. MenuEx1 is re-attached after each row and refreshed once at the end.
    ''' </summary>
    Private Sub ConfiguroFuncionesPlugin(ByVal foundPlugin As DorriNor.PluginTypes.PluginInstance)
        'Esto crea el item para cada plugin:
        Dim mnuPlugin As MenuItem = mnuExtensionesRaiz.MenuItems.Add(foundPlugin.Instance.Name)

        'Agrego el mnuPlugin al menuEX
        MenuEx1.Attach(mnuExtensionesRaiz.MenuItems)

        'Agrego las funciones adicionales que ofrece este plugin
        For Each f As PluginInterfaces.PluginConfigDS.FuncionesRow In foundPlugin.Configuration.Funciones.Rows
            If f.Ubicacion = 1 Then
                'Voy a cargar esta función como enlace del menu
                Dim menuItemPlugin As MenuItem = mnuPlugin.MenuItems.Add(f.Texto)
                menuItemPlugin.OwnerDraw = True
                ' Each new menu item or button is a fresh key, so Hashtable.Add never meets a
                ' duplicate here.
                hashItemsPlugin.Add(menuItemPlugin, foundPlugin.Instance)
                hashItemsFuncionesPlugin.Add(menuItemPlugin, f.idFuncion)
                AddHandler menuItemPlugin.Click, AddressOf MenuItemPlugin_Click

            ElseIf f.Ubicacion = 3 Then
                'Voy a agregar este item en el appbar
                Dim btn As New CommonUI.MGButton
                btn.Text = f.Texto
                btn.Font = btnGastosYEntradas.Font
                btn.Size = btnGastosYEntradas.Size
                btn.ColorBorde = btnGastosYEntradas.ColorBorde
                btn.ColorBordeDisabled = btnGastosYEntradas.ColorBordeDisabled
                btn.ColorBordeFocus = btnGastosYEntradas.ColorBordeFocus
                btn.ColorFinal = btnGastosYEntradas.ColorFinal
                btn.ColorFinalDisabled = btnGastosYEntradas.ColorFinalDisabled
                btn.ColorFinalOver = btnGastosYEntradas.ColorFinalOver
                btn.ColorInicial = btnGastosYEntradas.ColorInicial
                btn.ColorInicialDisabled = btnGastosYEntradas.ColorInicialDisabled
                btn.ColorInicialOver = btnGastosYEntradas.ColorInicialOver

                If foundPlugin.Instance.PluginIcon IsNot Nothing Then
                    Dim img As Image = foundPlugin.Instance.PluginIcon
                    ' The plugin's own icon is reduced to 32x32; without one, the embedded
                    ' Plugins.png is used at the same size.
                    btn.IconoBoton = img.GetThumbnailImage(32, 32, Nothing, IntPtr.Zero)
                Else
                    btn.IconoBoton = CType(GetEmbeddedImage("Plugins.png", 32, 32), Image)
                End If
                ' Stacks 10 px below the previous button: with ultimoBoton.Y = 400 and a 40 px
                ' height the new button lands at Y 450, the next at 500.
                btn.Location = New Point(ultimoBoton.X, ultimoBoton.Y + 10 + btnGastosYEntradas.Size.Height)
                btn.Anchor = btnGastosYEntradas.Anchor
                ultimoBoton = btn.Location

                AddHandler btn.MouseEntra, AddressOf MouseEntrando
                AddHandler btn.MouseSale, AddressOf MouseSaliendo


                btn.AccessibleDescription = f.Descripcion
                btn.AccessibleName = f.Texto
                hashItemsPlugin.Add(btn, foundPlugin.Instance)
                hashItemsFuncionesPlugin.Add(btn, f.idFuncion)

                AddHandler btn.Click, AddressOf MenuItemPlugin_Click

                ' OnSizeChanged moves only the built-in buttons by name; these plugin buttons rely
                ' on the copied Anchor for resizes.
                Me.Controls.Add(btn)
            End If

            MenuEx1.Attach(mnuPlugin.MenuItems)
        Next f
        MenuEx1.RefreshBar()
    End Sub

    ''' <summary>
    ''' Finds the plugin and function ID by the clicked control and gives the plugin a new
    ''' HostServices on every call. Any exception, including a failed lookup leaving myPlugin empty,
    ''' ends in one generic message.
    ''' </summary>
    Private Sub MenuItemPlugin_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim myPlugin As PluginInterfaces.IPlugin = CType(hashItemsPlugin(sender), PluginInterfaces.IPlugin)
            Dim fID As String = CType(hashItemsFuncionesPlugin(sender), String)
            myPlugin.Host = New HostServices
            myPlugin.ExecuteFunction(fID)
        Catch ex As Exception
            Dim msgFail As New InfoMessage(ANCHO_MSG, "CRIO :: Error al ejecutar extensión.", "Se ha producido un error al ejecutar esta funcionalidad externa. Por favor contáctese con el autor de la misma.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on ThreadSplash; ShowDialog blocks that thread until the splash closes or the thread is
    ''' aborted from Load.
    ''' </summary>
    Private Sub llamoSpash()
        Dim frmSpash As New frmSplash
        frmSpash.ShowDialog()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Settings come from the roaming user store. The stored language is matched exactly against
    ''' three names; anything else falls back to Spanish and shows a notice.
    ''' </summary>
    Private Sub CargoConfiguracionDelUsuario()
        'Inicio el repositorio para los settings
        userConfigSettings = New dorriNorSettings(vbUserSettings.UserStorageOption.Roaming)
        RestoreSettings()
        'Asigno el idioma que tengo en el repositorio
        If userConfigSettings.Idioma = "Español" Then
            Traductor = New FormTranslator.Translator(FormTranslator.Translator.Language.Español, CStr(GetBaseFolder()))
        ElseIf userConfigSettings.Idioma = "Ingles" Then
            Traductor = New FormTranslator.Translator(FormTranslator.Translator.Language.Ingles, CStr(GetBaseFolder()))
        ElseIf userConfigSettings.Idioma = "Portugues" Then
            Traductor = New FormTranslator.Translator(FormTranslator.Translator.Language.Portugues, CStr(GetBaseFolder()))
        Else
            Traductor = New FormTranslator.Translator(FormTranslator.Translator.Language.Español, CStr(GetBaseFolder()))
            Dim msgFail As New InfoMessage(ANCHO_MSG, "CRIO :: Idioma", "Hubo un error al leer el idioma actual. Por defecto se mostrará en Español.", InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Re-applies translated text to the buttons, menu and expander captions with the current
    ''' Traductor. It reloads the task notifier so the empty-list labels are re-translated too.
    ''' </summary>
    Public Sub TraducirMainForm()
        Dim t As FormTranslator.Translator = Traductor
        ' Licensed builds keep the buyer-name title set in Load, so only trial builds get a
        ' translated one.
        If DatosComprador.EsVersionDePrueba Then
            Me.Text = t.GetTextFor("_intl_MainTitle_")
        End If
        btnSalir.Text = t.GetTextFor("_intl_MAIN_Salir_")
        btnQuickIng.Text = t.GetTextFor("_intl_MAIN_IngresoRapido_")
        btnTareas.Text = t.GetTextFor("_intl_MAIN_AgendaTareas_")
        btnIngServicios.Text = t.GetTextFor("_intl_MAIN_Servicios_")
        btnExportar.Text = t.GetTextFor("_intl_MAIN_ExportarCaballosAArchivo_")
        btnEstablos.Text = t.GetTextFor("_intl_MAIN_Establos_")
        btnBuscador.Text = t.GetTextFor("_intl_MAIN_Buscador_")
        btnAgregar.Text = t.GetTextFor("_intl_MAIN_IngresarCaballos_")
        btnGastosYEntradas.Text = t.GetTextFor("_intl_MAIN_EntradasYSalidas_")
        btnCentroDeEntrenamiento.Text = t.GetTextFor("_intl_MAIN_CentroDeEntrenamiento_")
        TraduzcoMenu()
        XPander1.CaptionText = t.GetTextFor("_intl_TareasParaHOY_")
        XPander2.CaptionText = t.GetTextFor("_intl_Proximas_")
        XPander3.CaptionText = t.GetTextFor("_intl_Atrasadas_")

        CargarNotificadorDeTareas()

        t = Nothing
    End Sub

    Private Sub TraduzcoMenu()

        Dim t As FormTranslator.Translator = Traductor

        mnuArchivoTop.Text = t.GetTextFor("_intl_MNU_Archivo_")
        MnuSalir.Text = t.GetTextFor("_intl_MNU_Salir_")

        mnuHerramientasTop.Text = t.GetTextFor("_intl_MNU_Herramientas_")
        mnuCriadores.Text = t.GetTextFor("_intl_MAIN_ListadoCriadores_")
        mnuItemVerDatos.Text = t.GetTextFor("_intl_MAIN_VerCarpetaDeDatos..._")

        mnuConfiguracion.Text = t.GetTextFor("_intl_MNU_Configuracion_")
        MnuConfigGeneral.Text = t.GetTextFor("_intl_MNU_ConfigGeneral..._")
        mnuEstablos.Text = t.GetTextFor("_intl_MNU_Establos..._")
        mnuConfigRazas.Text = t.GetTextFor("_intl_MNU_ConfigRazas..._")
        mnuConfigRubros.Text = t.GetTextFor("_intl_CONFIG_Rubros_")
        mnuConfigGrupos.Text = t.GetTextFor("_intl_CONFIG_GruposDeCaballos_")
        mnuAlimentaciones.Text = t.GetTextFor("_intl_CONFIG_Alimentaciones_")
        mnuPelajes.Text = t.GetTextFor("_intl_CONFIG_Pelos_")
        mnuSeñas.Text = t.GetTextFor("_intl_CONFIG_SeñasParticulares_")
        mnuTipoCompetencia.Text = t.GetTextFor("_intl_CONFIG_TiposDeCompetencias_")
        mnuAsociaciones.Text = t.GetTextFor("_intl_CONFIG_Asociaciones..._")
        mnuCategorias.Text = t.GetTextFor("_intl_CONFIG_Categorias..._")

        mnuExtensionesRaiz.Text = t.GetTextFor("_intl_MNU_Extensiones_")
        mnuExtensiones.Text = t.GetTextFor("_intl_MNU_FuncionesExtra_")

        mnuHelpTop.Text = t.GetTextFor("_intl_MNU_Ayuda_")
        mnuAbout.Text = t.GetTextFor("_intl_MNU_SobredorriNor_")
        mnuHelp.Text = t.GetTextFor("_intl_MNU_Ayuda..._")
        mnuItemLimpiarBD.Text = t.GetTextFor("_intl_MNU_LimpiarDB..._")
        ' Adding and removing a throwaway top-level item changes the main menu's item collection,
        ' which makes the menu bar be rebuilt with the new captions.
        Dim dumb As New MenuItem("dummy")
        MainMenu1.MenuItems.Add(dumb)
        MainMenu1.MenuItems.Remove(dumb)


        t = Nothing
    End Sub


    ''' <summary>
    ''' Paints the whole background in code (UserPaint is on). It draws a vertical gradient, then
    ''' imageP stretched over it, then the hover box when there is text. Since this runs before
    ''' child controls paint, the box sits behind any control that overlaps it.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)

        Dim bound As Rectangle

        ' LinearGradientBrush throws for a rectangle with zero width or height, as when the form
        ' is minimised, so a 1x1 rectangle stands in.
        If Me.ClientSize.Width > 0 And Me.ClientSize.Height > 0 Then
            bound = New Rectangle(0, 0, Me.ClientSize.Width, Me.ClientSize.Height)
        Else
            bound = New Rectangle(0, 0, 1, 1)
        End If

        Dim b As New LinearGradientBrush(bound, Color.BurlyWood, Color.Moccasin, LinearGradientMode.Vertical)

        ' Factor 0 is BurlyWood and 1 is Moccasin, so the band is BurlyWood at top and bottom,
        ' Moccasin at mid-height, with linear blends at the quarter points.
        Dim factors() As Single = New Single() {0.0F, 0.5F, 1.0F, 0.5F, 0.0F}
        Dim Positions() As Single = New Single() {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        Dim MyBlend As New Blend()
        MyBlend.Factors = factors
        MyBlend.Positions = Positions

        b.Blend = MyBlend
        pevent.Graphics.FillRectangle(b, bound)
        b.Dispose()

        Dim anchoImagen As Int32 = Me.ClientSize.Width
        Dim altoImagen As Int32 = Me.ClientSize.Height

        Dim x As Int32 = 0
        Dim y As Int32 = 0

        pevent.Graphics.DrawImage(imageP, x, y, anchoImagen, altoImagen)

        If descripcion.Trim.Length > 0 Then
            DrawDescriptionBox(pevent)
        End If


    End Sub


    ''' <summary>
    ''' Draws a rounded outline over recDescripcion, a 30 px Sienna title strip with centred title
    ''' text inset by 10 and 5 px, the description text and the question icon. With recDescripcion
    ''' at (550,100) and 250x300, the text area is 220x240 at (565,145) and the icon is drawn at
    ''' (565,325).
    ''' </summary>
    Private Sub DrawDescriptionBox(ByRef pevent As PaintEventArgs)
        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        Dim fontTitulo As New Font("Verdana", 10, FontStyle.Bold)
        Dim fontDescripcion As New Font("Verdana", 8)

        Dim rectTitulo As Rectangle = recDescripcion
        rectTitulo.Height = 30
        CRIOReporting.PrintingLogicCommon.DrawFilledHalfRoundedRect(pevent.Graphics, Pens.Sienna, recDescripcion.X, recDescripcion.Y, recDescripcion.Width - 1, recDescripcion.Height - 1, 15, Color.WhiteSmoke, Color.Transparent, Drawing.Drawing2D.LinearGradientMode.Vertical, CRIOReporting.PrintingLogicCommon.TipoDeRectangulo.Redondeado)
        Dim rectTituloTexto As New RectangleF(rectTitulo.X, rectTitulo.Y, rectTitulo.Width - 20, rectTitulo.Height - 10)
        rectTituloTexto.Offset(10, 5)

        pevent.Graphics.FillRectangle(Brushes.Sienna, rectTitulo)
        pevent.Graphics.DrawString(tituloDescripcion, fontTitulo, Brushes.WhiteSmoke, rectTituloTexto, sf)

        Dim rectDescripcion As New RectangleF(recDescripcion.X, recDescripcion.Y + 30, recDescripcion.Width - 30, recDescripcion.Height - 60)

        rectDescripcion.Offset(15, 15)
        pevent.Graphics.DrawImage(imageDesc, rectDescripcion.X, rectDescripcion.Y + rectDescripcion.Height - 60, 64, 64)

        pevent.Graphics.DrawString(descripcion, fontDescripcion, Brushes.Black, rectDescripcion)
        ' Fonts and the string format are created on every paint, so they are disposed here to
        ' avoid leaking GDI handles.
        fontTitulo.Dispose()
        fontDescripcion.Dispose()
        sf.Dispose()

    End Sub

    ''' <summary>
    ''' Rebuilds the three task lists and sizes the task panel. Today's list comes from
    ''' filtroPendientes (not done, date equal to today). The next list comes from filtroHoy (not
    ''' done, today up to but excluding seven days on). Overdue is not done and before today. Tasks
    ''' due today therefore show in both the first two lists.
    ''' </summary>
    Public Sub CargarNotificadorDeTareas()

        XPanderList1.AutoScroll = False
        PanelTareas.AutoScroll = False
        XPander4.CanToggle = False

        Dim SizeOriginal As Integer

        Dim xp As XPanderControl.XPander
        ' Each expander's content is padded 30 px from the top to leave room for its caption.
        For Each xp In XPanderList1.Controls
            xp.DockPadding.Top = 30
            xp.DockPadding.Bottom = 5
            xp.DockPadding.Left = 5
            xp.DockPadding.Right = 5
        Next

        'Traigo las tareas de hoy, pendientes y atrasadas
        Dim filtroHoy As New MGFiltro
        Dim filtroPendientes As New MGFiltro
        Dim filtroAtrasadas As New MGFiltro

        filtroPendientes.agregarCondicion("Realizada", MGFiltro.Operador.Igual, False)
        filtroPendientes.agregarCondicion("Fecha", MGFiltro.Operador.Igual, Date.Today)

        filtroHoy.agregarCondicion("Realizada", MGFiltro.Operador.Igual, False)
        filtroHoy.agregarCondicion("Fecha", MGFiltro.Operador.MayorIgual, Date.Today)
        filtroHoy.agregarCondicion("Fecha", MGFiltro.Operador.Menor, Date.Today.AddDays(7))

        filtroAtrasadas.agregarCondicion("Realizada", MGFiltro.Operador.Igual, False)
        filtroAtrasadas.agregarCondicion("Fecha", MGFiltro.Operador.Menor, Date.Today)

        Dim tareasHOY As New Collection
        ' Only the query for today is guarded: a failure logs and leaves an empty collection,
        ' while failures in the other two queries propagate to the caller.
        Try
            tareasHOY = CTarea.GetTareas(filtroPendientes)
        Catch ex As Exception
            Dim d As String = ex.Message
            EscribirBitacora(ex)
        End Try

        Dim tareasProximas As Collection = CTarea.GetTareas(filtroHoy)
        Dim tareasAtrasadas As Collection = CTarea.GetTareas(filtroAtrasadas)

        ' Layout is suspended while the panels are cleared and refilled, so docking runs once per
        ' panel at ResumeLayout.
        Me.PanelTareasHOY.SuspendLayout()
        Me.PanelTareasAtrasadas.SuspendLayout()
        Me.PanelTareasPendientes.SuspendLayout()

        Me.PanelTareasHOY.Controls.Clear()
        For Each tar As CTarea In tareasHOY
            Dim notif As New NotificacionTarea
            notif.SetValues(tar)
            AddHandler notif.ClickNotificacion, AddressOf OnClickTarea
            Me.PanelTareasHOY.Controls.Add(notif)
            notif.Dock = DockStyle.Top
        Next

        Me.PanelTareasPendientes.Controls.Clear()
        For Each tar As CTarea In tareasProximas
            Dim notif As New NotificacionTarea
            notif.SetValues(tar)

            ' Appends day and month without leading zeros, so a task on 5 March reads "(5/3)".
            notif.lblDescripcionTarea.Text = notif.lblDescripcionTarea.Text & "(" & tar.Fecha.Day & "/" & tar.Fecha.Month & ")"

            AddHandler notif.ClickNotificacion, AddressOf OnClickTarea
            Me.PanelTareasPendientes.Controls.Add(notif)
            notif.Dock = DockStyle.Top
        Next

        Me.PanelTareasAtrasadas.Controls.Clear()
        For Each tar As CTarea In tareasAtrasadas
            Dim notif As New NotificacionTarea
            notif.SetValues(tar)
            AddHandler notif.ClickNotificacion, AddressOf OnClickTarea
            Me.PanelTareasAtrasadas.Controls.Add(notif)
            notif.Dock = DockStyle.Top
        Next

        Me.PanelTareasHOY.ResumeLayout()
        Me.PanelTareasAtrasadas.ResumeLayout()
        Me.PanelTareasPendientes.ResumeLayout()

        'Dock PANEL 1
        If tareasHOY.Count > 0 Then
            XPander1.Expand()
            SizeOriginal = XPander1.Height
        ElseIf tareasAtrasadas.Count > 0 Then
            XPander3.Expand()
            SizeOriginal = XPander3.Height
        ElseIf tareasProximas.Count > 0 Then
            XPander2.Expand()
            SizeOriginal = XPander2.Height
        Else
            XPander1.Expand()
            SizeOriginal = XPander1.Height
        End If

        ' Placeholder labels are added only to empty lists, after the expander choice above.
        If tareasHOY.Count = 0 Then
            Dim lbl As New Label
            lbl.Text = Traductor.GetTextFor("_intl_TASK_NoHayTareasParaHOY_")
            lbl.TextAlign = ContentAlignment.MiddleCenter
            lbl.Dock = DockStyle.Top
            Me.PanelTareasHOY.Controls.Add(lbl)
        End If

        If tareasAtrasadas.Count = 0 Then
            Dim lbl As New Label
            lbl.Text = Traductor.GetTextFor("_intl_TASK_NoHayTareasAtrasadas_")
            lbl.TextAlign = ContentAlignment.MiddleCenter
            lbl.Dock = DockStyle.Top
            Me.PanelTareasAtrasadas.Controls.Add(lbl)
        End If

        If tareasProximas.Count = 0 Then
            Dim lbl As New Label
            lbl.Text = Traductor.GetTextFor("_intl_TASK_NoHayTareasParaProximaSemana_")
            lbl.TextAlign = ContentAlignment.MiddleCenter
            lbl.Dock = DockStyle.Top
            Me.PanelTareasPendientes.Controls.Add(lbl)
        End If

        XPander4.CaptionText = DateTime.Today.ToString(userConfigSettings.FormatoFecha)
        ' The panel fits the expanded section plus the captions of XPander2, XPander3 and
        ' XPander4; an expanded height of 200 with 25 px captions gives 275.
        Me.PanelTareas.Height = SizeOriginal + XPander2.CaptionHeight + XPander3.CaptionHeight + XPander4.CaptionHeight

    End Sub

    ''' <summary>
    ''' The task comes from the Tag of the notification's PictBoxVerTarea. After the dialog closes,
    ''' the lists are rebuilt because the task may have changed.
    ''' </summary>
    Public Sub OnClickTarea(ByVal sender As Object)

        Dim frmTar As New frmMostrarTarea(CType((CType(sender, NotificacionTarea)).PictBoxVerTarea.Tag, CTarea))
        frmTar.ShowDialog()
        CargarNotificadorDeTareas()

    End Sub

    ''' <summary>
    ''' Keeps the list as an accordion with one section open. The expanded one cannot be toggled, so
    ''' it cannot be closed to leave none open, and its inner panel scrolls. Every other one
    ''' collapses, stops scrolling and becomes toggleable again. Each expander's first child is
    ''' taken to be a Panel.
    ''' </summary>
    Private Sub NotificadorTareas_XPanderExpanded(ByVal x As XPanderControl.XPander) Handles XPander1.XPanderExpanded, XPander2.XPanderExpanded, XPander3.XPanderExpanded

        Dim x1 As XPanderControl.XPander

        For Each x1 In XPanderList1.Controls
            If x1 IsNot x Then
                If x1.Controls.Count > 0 Then
                    CType(x1.Controls(0), Panel).AutoScroll = False
                End If
                x1.Collapse()
                x1.CanToggle = True
            Else
                x1.CanToggle = False
                If x1.Controls.Count > 0 Then
                    CType(x1.Controls(0), Panel).AutoScroll = True
                End If
            End If
        Next x1

        ' Set after the loop so XPander4 stays non-toggleable whatever the loop changed.
        XPander4.CanToggle = False

    End Sub

    ''' <summary>
    ''' Moves every built-in button to the posBotones column, keeping its Y. The exit button is
    ''' pinned 30 px above the bottom edge. The hover box is rebuilt and the whole form repainted,
    ''' since the gradient depends on the client size. Load also calls this directly once.
    ''' </summary>
    Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
        MyBase.OnSizeChanged(e)
        Dim marginX As Integer = 30

        posBotones = Me.ClientSize.Width - marginX - btnBuscador.Width

        btnBuscador.Location = New Point(posBotones, btnBuscador.Location.Y)
        btnEstablos.Location = New Point(posBotones, btnEstablos.Location.Y)
        btnAgregar.Location = New Point(posBotones, btnAgregar.Location.Y)
        btnTareas.Location = New Point(posBotones, btnTareas.Location.Y)
        btnCentroDeEntrenamiento.Location = New Point(posBotones, btnCentroDeEntrenamiento.Location.Y)
        btnIngServicios.Location = New Point(posBotones, btnIngServicios.Location.Y)
        btnQuickIng.Location = New Point(posBotones, btnQuickIng.Location.Y)
        btnExportar.Location = New Point(posBotones, btnExportar.Location.Y)
        btnGastosYEntradas.Location = New Point(posBotones, btnGastosYEntradas.Location.Y)
        btnSalir.Location = New Point(posBotones, Me.ClientSize.Height - btnSalir.Height - marginX)

        recDescripcion = New Rectangle(posBotones - 20 - 250, btnBuscador.Location.Y, 250, btnCentroDeEntrenamiento.Size.Height + btnCentroDeEntrenamiento.Location.Y - btnBuscador.Location.Y)
        Me.Invalidate()
    End Sub

#Region "NoActivos"
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim newF As New frmSincronizar
            newF.ShowDialog(Me)
        Catch ex As Exception
            Dim msgError As New InfoMessage(450, "Error", "Se ha detectado un error grave al momento de sincronizar con sitio web." + Environment.NewLine + "Contáctese con el Servicio Técnico a: " + DatosComprador.MailDorriNor + Environment.NewLine + "Disculpe las molestias.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            EscribirBitacora(ex)
        End Try
    End Sub
#End Region
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim a As New frmPotreros
        a.ShowDialog(Me)
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim newTestForm As New VentanaDePruebas()
        newTestForm.ShowDialog()
    End Sub


    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim ds As DataSet = CCaballo.GetDatasetCaballos(New MGFiltro())
        Dim qty As Integer = 5
        Dim selectedReportColumns() As Integer = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16}

        Dim exportador As New HelperFunctions.CSVExport
        exportador.ExportDetails(ds.Tables(0), selectedReportColumns, HelperFunctions.CSVExport.ExportFormat.AllAvailableColumns, "c:\prueba.csv")
    End Sub

    ''' <summary>
    ''' Imports horses from a chosen .crioC file. The Finally block deletes the file's ".tmp"
    ''' companion even when loading throws; File.Delete does not throw when that file does not
    ''' exist.
    ''' </summary>
    Private Sub mnuItemImportar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuItemImportar.Click
        OpenFileDialog1.Filter = "Archivos CRIO | *.crioC"
        Dim Archivo As String = New String("")
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            Archivo = OpenFileDialog1.FileName
            If Archivo <> "" Then  'Si hay caballito para importar...
                Try
                    MetodosLoader.CargoCaballosDeArchivoCRIOC(Archivo)
                Finally
                    System.IO.File.Delete(Archivo + ".tmp")
                    Archivo = ""
                    Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub
End Class
