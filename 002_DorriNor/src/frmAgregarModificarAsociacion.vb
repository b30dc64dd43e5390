Option Explicit On 

Imports GalriRel

Public Class frmAgregarModificarAsociacion
    Inherits CommonUI.VentanaBase

#Region "Atributos"
    'Asociacion sobre la que se trabaja (Nothing si se crea una nueva)
    Private currentAsoc As Asociacion

    'Me guardo la ultima asociacion en la cual estuve trabajando.
    Public UltimaAsociacion As String

#End Region

#Region "Constructores"
    ''' <summary>
    ''' Recibe una asociacion nula o existente.
    ''' Nula => Crea.
    ''' Existente => Modifica
    ''' </summary>
    ''' <param name="unaAsoc"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal unaAsoc As Asociacion)
        Me.InitializeComponent()
        ' Runs after InitializeComponent so the controls and their _intl_ texts already exist.
        MetodosShared.Traductor.TranslateForm(Me)

        Me.currentAsoc = unaAsoc
    End Sub

    ''' <summary>
    ''' currentAsoc stays Nothing, so this dialog always creates a new association.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub
#End Region

#Region "Cerrar y Aceptar"
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        'Me traigo la asociacion actual, en caso de que sea una modificacion.
        'Si la actual es nula, significa que estoy creando una asociacion nueva.
        Dim unaAsoc As Asociacion
        If currentAsoc Is Nothing Then
            unaAsoc = New Asociacion
        Else
            ' The instance passed in is edited directly; its name is restored below when the
            ' save fails.
            unaAsoc = Me.currentAsoc
        End If

        ' A blank or whitespace-only name is rejected here, before Nombre is touched; the dialog
        ' stays open.
        If txbNombre.Text.Trim.Length = 0 Then
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_Asoc_DebeIngresarElNombreDeLaAsociacion_"), InfoMessage.ImagenAMostrar.Information, False, True)
            Me.txbNombre.SelectAll()

            Exit Sub
        End If

        'Si llegue hasta aca, todos los datos estan ingresados
        'correctamente y puedo guardar la asociacion.
        'Actualizo el nombre de la asociacion con el del textbox.
        Dim nombreAnterior As String = unaAsoc.Nombre
        unaAsoc.Nombre = Me.txbNombre.Text.Trim()

        'Ahora tengo que actualizar o insertar la asociacion en la base.
        'CrearActualizarRegistro verifica esto automaticamente.
        If unaAsoc.CrearActualizarRegistro() Then
            ' Set only after a successful save, so a caller that gets OK can read the trimmed name
            ' that was stored.
            Me.UltimaAsociacion = unaAsoc.Nombre

            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            'Ya existe la asociacion en el sistema
            Dim mensaje As String = MetodosShared.Traductor.GetTextFor("_intl_Asoc_YaExisteLaAsociacion_")

            ' The translated text is used as a format string that receives the trimmed name. The
            ' dialog stays open so the user can retry.
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(mensaje, unaAsoc.Nombre), InfoMessage.ImagenAMostrar.Information, False, True)
            unaAsoc.Nombre = nombreAnterior
            Me.txbNombre.SelectAll()
        End If
    End Sub
#End Region

    Private Sub frmAgregarModificarAsociacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Boton Aceptar
        If currentAsoc Is Nothing Then
            Me.btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        Else
            'Boton Aceptar
            Me.btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
            Me.txbNombre.Text = currentAsoc.Nombre
        End If

        'Boton Cancelar
        Me.btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
    End Sub
End Class
