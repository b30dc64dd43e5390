' Shows one CAntSanitario read-only: the constructor stores it, and the Load handler copies its
' fields into labels, then translates the form.
Imports GalriRel

Partial Public Class frmMostrarAntecedente

    Public Sub New(ByVal unAnt As CAntSanitario)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        currentAntecedente = unAnt

    End Sub

#Region " Declaraciones del form"
    ''' <summary>
    ''' Set only by the constructor and may be Nothing, in which case Load fills no labels.
    ''' </summary>
    Private currentAntecedente As CAntSanitario
    Private currentCaballo As CCaballo

#End Region

    Private Sub frmAgregarModificarHerrado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not currentAntecedente Is Nothing Then
            ' The date uses the user's configured format string.
            lblFecha.Text = currentAntecedente.Fecha.ToString(userConfigSettings.FormatoFecha)
            lblDescripcion.Text = currentAntecedente.Descripcion
            lblVeterinario.Text = currentAntecedente.Veterinario
            lblProducto.Text = currentAntecedente.Producto
            lblCantProducto.Text = currentAntecedente.CantidadProducto
            ' Builds the lookup key from the type id, e.g. IdTipoAntecedente 3 gives
            ' "_intl_EHR_TipoAntecedente3_".
            lblTipoAntecedente.Text = Traductor.GetTextFor("_intl_EHR_TipoAntecedente" + currentAntecedente.IdTipoAntecedente.ToString + "_")
        End If
        ' Runs whether or not a record was given.
        Traductor.TranslateForm(Me)
    End Sub

End Class
