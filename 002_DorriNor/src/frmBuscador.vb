' Partial form class holding the setup of a search window over a list of horses. The constructor
' initializes the designer controls, runs chequeoContraseña, translates the form, loads three
' embedded images into ImageList1 and shows a vertical image from DatosComprador in MgPicture1.
' Dispose releases the designer component container before handing off to the base window. The
' fields below hold the controls plus shared state for a search thread, a checked-item count,
' plugin toolbar bookkeeping and a table of loaded horses.
Partial Public Class frmBuscador
    Inherits CommonUI.VentanaBase

#Region " Windows Form Designer generated code "

    Public Sub New()
        ' Runs the VentanaBase constructor first, so base window setup is done before any control
        ' here is created or touched.
        MyBase.New()
        ' For CORRECT WORKING DO NOT MOVE THIS LINE 
        InitializeComponent()
        ' Runs only after InitializeComponent has created the controls. If it throws, the form is
        ' never fully constructed, and the translation and image loading below are skipped.
        chequeoContraseña()

        ' AGREGADO
        '************************************************************************
        Traductor.TranslateForm(Me)

        'Logo Cabaña
        ImageListHelper.AddFromImage(GetEmbeddedImage("MachoCastrado16p.png"), Me.ImageList1)
        ' The images are added in a fixed order. Any code that picks an image by its position in
        ' ImageList1 depends on this order staying the same.
        ImageListHelper.AddFromImage(GetEmbeddedImage("Macho16p.png"), Me.ImageList1)
        ImageListHelper.AddFromImage(GetEmbeddedImage("Hembra16p.png"), Me.ImageList1)

        ' The image is read once, when the form is built. Later changes to what DatosComprador
        ' returns are not shown until a new form is created.
        Dim bmp As Image = Nothing
        bmp = DatosComprador.GetImagenCabañaVertical()
        Me.MgPicture1.Imagen = bmp
        '*************************************************************************
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on an explicit Dispose (disposing True). On the
        ' finalizer path, other managed objects may already be finalized and must not be touched.
        If disposing Then
            ' components stays Nothing when the designer created no container-owned components, so
            ' the check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base window always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a different object to one
    ''' of these fields moves those handlers to the new object. Friend makes the controls reachable
    ''' from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents ImgListMenu As System.Windows.Forms.ImageList
    Friend WithEvents toolbarAdjuntos As CommonUI.MGButton
    Friend WithEvents pnlSelección As CommonUI.MGRoundPanel
    Friend WithEvents lblDescToolbar As System.Windows.Forms.Label
    Friend WithEvents btnModificar As CommonUI.MGButton
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents btnAdjuntos As CommonUI.MGButton
    Friend WithEvents mnuConfirmarPreñez As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAdjuntos As System.Windows.Forms.MenuItem
    Friend WithEvents toolbarHerrajes As CommonUI.MGButton
    Friend WithEvents btnReproduccion As CommonUI.MGButton
    Friend WithEvents MgPicture1 As CommonUI.MGPicture
    Friend WithEvents toolbarReproduccion As CommonUI.MGButton
    Friend WithEvents mnuCopiar As System.Windows.Forms.MenuItem
    Friend WithEvents toolbarMedidas As CommonUI.MGButton
    Friend WithEvents toolbarEstado As CommonUI.MGButton
    Friend WithEvents mnuEstadoActual As System.Windows.Forms.MenuItem
    Friend WithEvents toolbarAlimentacion As CommonUI.MGButton
    Friend WithEvents MgRoundPanel1 As CommonUI.MGRoundPanel
    Friend WithEvents toolbarCuenta As CommonUI.MGButton
    Friend WithEvents toolbarSanidad As CommonUI.MGButton
    Friend WithEvents mnuSelectNONE As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCuentaDelCaballo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGruposDelCaballo As System.Windows.Forms.MenuItem
    Friend WithEvents btnEliminar As CommonUI.MGButton
    Friend WithEvents btnAntecedentesSanit As CommonUI.MGButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents mnuSelectALL As System.Windows.Forms.MenuItem
    Friend WithEvents btnRegistrosMultiples As CommonUI.MGButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnArbolGenealogico As CommonUI.MGButton
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents btnHijos As CommonUI.MGButton
    Friend WithEvents btnTareas As CommonUI.MGButton
    Friend WithEvents btnBuscar As CommonUI.MGButton
    Friend WithEvents mnuHermanos As System.Windows.Forms.MenuItem
    Friend WithEvents BU As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuExportarCaballo As System.Windows.Forms.MenuItem
    Friend WithEvents XPanderList1 As XPanderControl.XPanderList
    Friend WithEvents RP As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuEliminarCaballo As System.Windows.Forms.MenuItem
    Friend WithEvents btnDatosCompletos As CommonUI.MGButton
    Friend WithEvents XPGrupos As XPanderControl.XPander
    Friend WithEvents mnuRegistroMerito As System.Windows.Forms.MenuItem
    Friend WithEvents MgOpcionesBusqueda1 As DorriNor.MGOpcionesBusqueda
    Friend WithEvents XPPrincipal As XPanderControl.XPander
    Friend WithEvents XPOtros As XPanderControl.XPander
    Friend WithEvents XPCerrar As XPanderControl.XPander
    Friend WithEvents XPImpresiones As XPanderControl.XPander
    Friend WithEvents Pelo As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSwitch As CommonUI.MGButton
    Friend WithEvents Nacimiento As System.Windows.Forms.ColumnHeader
    Friend WithEvents panelGrilla As System.Windows.Forms.Panel
    Friend WithEvents CheckAgregar As System.Windows.Forms.CheckBox
    Friend WithEvents MenuEx1 As ControlVault.MenuSuite.MenuEx
    Friend WithEvents SkinMenuPainter1 As ControlVault.MenuSuite.SkinMenuPainter
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnExportarAArchivo As CommonUI.MGButton
    Friend WithEvents btnQuitarDeLista As CommonUI.MGButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnLimpiarCampos As CommonUI.MGButton
    Friend WithEvents panelBotonesBusqueda As System.Windows.Forms.Panel
    Friend WithEvents btnCancelarBusqueda As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents PictureBuscando As System.Windows.Forms.PictureBox
    Friend WithEvents btnImprimirCatalogos As CommonUI.MGButton
    Friend WithEvents Nombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents panelOpcionesBusqueda As System.Windows.Forms.Panel
    Friend WithEvents ListaCaballos As System.Windows.Forms.ListView
    Friend WithEvents panelFooter As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnListadoMasPadres As CommonUI.MGButton
    Friend WithEvents PanelContenedor As System.Windows.Forms.Panel
    Friend WithEvents btnSelectALL As CommonUI.MGButton
    Friend WithEvents btnListado As CommonUI.MGButton
    Friend WithEvents btnSelectNONE As CommonUI.MGButton
    Friend WithEvents toolbarCompetencias As CommonUI.MGButton
    Friend WithEvents toolbarImagenes As CommonUI.MGButton
    Friend WithEvents FBDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnExportarImagenes As CommonUI.MGButton
    Friend WithEvents btnINVERT As CommonUI.MGButton
    Friend WithEvents btnCompetencias As CommonUI.MGButton
#End Region

    'Variables para registro multiple
    Public threadBusqueda As System.Threading.Thread
    ''' <summary>
    ''' Starts at zero. Being Public, any code can change it, and nothing in this part keeps it in
    ''' step with the checked items.
    ''' </summary>
    Public cantchequeados As Integer = 0
    ''' <summary>
    ''' Defaults to False on each new form. Being Public, other code can set it before or after the
    ''' form is shown.
    ''' </summary>
    Public agregarALista As Boolean = False

    ''' <summary>
    ''' Defaults to False. Only code outside this part can change it.
    ''' </summary>
    Private mostrarOpcionesBusqueda As Boolean = False
    ''' <summary>
    ''' Starts True for each form instance. Nothing in this part resets it.
    ''' </summary>
    Private isFirstTime As Boolean = True

    'Necesito un colleccion para ver quienes tienen botones en el ToolBar
    Private hashItemsPlugin As New Hashtable()
    ''' <summary>
    ''' An untyped Hashtable, so keys and values are Object and need casts when read back. Add
    ''' throws on a duplicate key, while assigning through the indexer overwrites the old value.
    ''' </summary>
    Private hashItemsFuncionesPlugin As New Hashtable()
    ''' <summary>
    ''' A Visual Basic Collection, so its indexes start at 1, not 0 like the Hashtables above.
    ''' </summary>
    Private botonesAdicionalesToolbar As New Collection()

    'Hashtable de caballos + recuperar caballos
    Private hashCaballosCargados As New Hashtable()

End Class
