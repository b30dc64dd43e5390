Imports GalriRel

Public Class frmAgregarModificarRaza
    Inherits CommonUI.VentanaBase

#Region "Attributes"

    Private currentRaza As Raza
    Public ultimaRaza As String

#End Region

#Region "Creation"

    ''' <summary>
    ''' Builder para Modificar la raza pasada por parámetro
    ''' </summary>
    ''' <param name="unaRaza">Raza a modificar</param>
    Public Sub New(ByVal unaRaza As Raza)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        Traductor.TranslateForm(Me)
        Me.currentRaza = unaRaza

    End Sub
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        Traductor.TranslateForm(Me)

    End Sub

#End Region

#Region "Event Handlers"

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        'Sale sin aceptar
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Dim raza As Raza

        If (Me.currentRaza Is Nothing) Then
            raza = New Raza
        Else
            ' Editing works on the caller's own instance; its name and flag are restored below
            ' when the save fails.
            raza = Me.currentRaza
        End If

        'Valido que haya ingresado un nombre para la raza
        If (Me.txbRaza.Text.Trim().Length = 0) Then

            'No ingresó nada
            Dim message As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_Breeds_DebeIngresarElNombreDeLaRaza_"), InfoMessage.ImagenAMostrar.Information, False, True)
            Me.txbRaza.SelectAll()

        Else

            Dim nombreAnterior As String = raza.Nombre
            Dim mostrarArribaAnterior As Boolean = raza.MostrarArriba

            'Seteo los atributos
            raza.Nombre = Me.txbRaza.Text.Trim()
            ' NO is never read; the flag is True only while SI is checked.
            raza.MostrarArriba = Me.radio_SI_MostrarArriba.Checked

            'Valido si ya existe una raza con ese nombre
            If (raza.CrearActualizarRegistro()) Then
                'Lo creó correctamente.
                Me.ultimaRaza = raza.Nombre

                ' OK tells the caller that ultimaRaza holds the saved, trimmed name.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            Else
                'Ya existe una raza con ese nombre
                Dim message As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_Breeds_YaExisteLaRaza_"), raza.Nombre), InfoMessage.ImagenAMostrar.Information, False, True)
                raza.Nombre = nombreAnterior
                raza.MostrarArriba = mostrarArribaAnterior
                Me.txbRaza.SelectAll()

            End If

        End If

    End Sub

    Private Sub frmAgregarModificarRaza_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With no Raza passed the dialog adds a new breed, so the button shows the add icon and
        ' the fields keep their designer defaults.
        If (Me.currentRaza Is Nothing) Then

            Me.btnAceptar.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)

        Else

            Me.btnAceptar.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)

            'Cargo los datos a modificar
            Me.txbRaza.Text = Me.currentRaza.Nombre
            ' Only SI is set here; when MostrarArriba is False, NO stays checked from its designer
            ' default.
            Me.radio_SI_MostrarArriba.Checked = Me.currentRaza.MostrarArriba

        End If

        Me.btnCancelar.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)

    End Sub

#End Region

End Class
