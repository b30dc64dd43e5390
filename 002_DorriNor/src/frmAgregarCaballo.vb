' Data-entry window for a horse, built on the shared base window. The constructor creates the
' designer controls and fills the breeder, owner, sex, breed, markings, coat, association and
' category combos. It also translates the captions and compares the stored horse count with the
' value in DatosComprador.TipoDeVersion. When the count is too high, it clears puedoGuardar and
' disables the add, new, parents and current-state buttons. Dispose frees the designer component
' container before the base window cleans up.
Partial Public Class frmAgregarCaballo
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' Starts True; in the shown code only the constructor's count check sets it to False.
    ''' </summary>
    Dim puedoGuardar As Boolean = True

#Region "VARIABLES PRIVADAS"
    Dim caballoActual As GalriRel.CCaballo
    Dim frmSimilares As frmCaballosSimilares
#End Region

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSexo As System.Windows.Forms.ComboBox
    Friend WithEvents DateNacim As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBRP As System.Windows.Forms.TextBox
    Friend WithEvents CheckInscripto As System.Windows.Forms.CheckBox
    Friend WithEvents TBNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TBBU As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBLocalidad As System.Windows.Forms.TextBox
    Friend WithEvents TBCabaña As System.Windows.Forms.TextBox
    Friend WithEvents ComboCriador As System.Windows.Forms.ComboBox
    Friend WithEvents ComboPropietario As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnEstadoActual As CommonUI.MGButton
    Friend WithEvents btnAgregarComp As CommonUI.MGButton
    Friend WithEvents btnAgregarImgs As CommonUI.MGButton
    Friend WithEvents btnAgregarPadres As CommonUI.MGButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents XPanderList1 As XPanderControl.XPanderList
    Friend WithEvents XPInformacion As XPanderControl.XPander
    Friend WithEvents XPSeñasParticulares As XPanderControl.XPander
    Friend WithEvents XPDatosBasicos As XPanderControl.XPander
    Friend WithEvents LabelBU As System.Windows.Forms.Label
    Friend WithEvents BotonVOLVER As CommonUI.MGButton
    Friend WithEvents BotonNuevoCaballo As CommonUI.MGButton
    Friend WithEvents BotonAgregarCaballo As CommonUI.MGButton
    Friend WithEvents CheckSinBU As System.Windows.Forms.CheckBox
    Friend WithEvents btnAgregarPropietario As CommonUI.MGButton
    Friend WithEvents btnAgregarCriador As CommonUI.MGButton


#Region "INICIALIZACION"

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' The combos are filled after InitializeComponent because the controls exist only from
        ' that point on.
        cargoCombosCriadores()
        Traductor.TranslateForm(Me)
        cargoComboSexo(Me.ComboBoxSexo)

        'CARGA SEXO
        CargarComboRazas()
        CargarCombosSeñas()
        CargarComboPelos()
        CargarComboAsociaciones()
        CargarComboCategorias()


        ' Any value other than 10000 is read as a ceiling on stored horses. The test is strictly
        ' greater than, so with a ceiling of 50, 50 existing horses leave saving enabled and 51
        ' disable it.
        If CInt(DatosComprador.TipoDeVersion) <> 10000 Then
            Dim l As Integer = CType(DatosComprador.TipoDeVersion, Integer)
            If GalriRel.CCaballo.GetCantidadDeCaballos() > l Then
                ' The ceiling is passed as the format argument of the translated limit text.
                Dim im As New InfoMessage(300, "CRIO", String.Format(Traductor.GetTextFor("_intl_LimiteCantCaballosAlcanzado_"), l.ToString), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                ' The flag is cleared and the four buttons are disabled together, so this window
                ' instance can neither add entries nor reach the parents and current-state
                ' actions.
                Me.puedoGuardar = False
                BotonAgregarCaballo.Enabled = False
                BotonNuevoCaballo.Enabled = False
                btnAgregarPadres.Enabled = False
                btnEstadoActual.Enabled = False
            End If
        End If




    End Sub


#End Region

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, meaning the call came from Dispose
        ' rather than a finalizer; the base call runs in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
