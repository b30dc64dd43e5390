Imports GalriRel
Imports MetodosShared
Imports CommonUI

Partial Public Class frmAgregarModificarTipoCompetencia
    Inherits VentanaBase

    Private currentTipo As TipoCompetencia
    Public ultimoTipo As String
    Public Sub New(ByVal unTipo As TipoCompetencia)
        MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        'Agregue cualquier inicialización después de la llamada a InitializeComponent()

        Traductor.TranslateForm(Me)

        Me.currentTipo = unTipo
    End Sub
    Public Sub New()
        MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        'Agregue cualquier inicialización después de la llamada a InitializeComponent()

        Traductor.TranslateForm(Me)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        'cierro sin tomar cambios
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim tipo As TipoCompetencia
        If Me.currentTipo Is Nothing Then
            tipo = New TipoCompetencia
        Else
            ' In edit mode this is the caller's own object; Nombre is restored below when the
            ' save fails.
            tipo = Me.currentTipo
        End If

        ' Whitespace-only input counts as empty, and the trimmed text is what gets saved.
        If txbTipoCompetencia.Text.Trim.Length = 0 Then
            Dim infoMessage As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_Config_DebeIngresarUnTipoDeCompetencia_"), InfoMessage.ImagenAMostrar.Information, False, True)
            txbTipoCompetencia.SelectAll()
        Else
            Dim nombreAnterior As String = tipo.Nombre

            tipo.Nombre = txbTipoCompetencia.Text.Trim
            If tipo.CrearActualizarRegistro Then
                Me.DialogResult = DialogResult.OK
                ' Set only after a successful save, so callers should read it only when
                ' DialogResult is OK; after cancel it stays Nothing.
                Me.ultimoTipo = tipo.Nombre
                Me.Close()
            Else
                Dim infoMessage As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_Config_YaExisteElTipoDeCompetencia_"), tipo.Nombre), InfoMessage.ImagenAMostrar.Information, False, True)
                tipo.Nombre = nombreAnterior
                txbTipoCompetencia.SelectAll()
            End If

        End If
    End Sub

    Private Sub frmAgregarModificarPelo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A null type means add mode, and only edit mode fills in the current name.
        If Me.currentTipo Is Nothing Then
            btnAceptar.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)
        Else
            btnAceptar.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)
            txbTipoCompetencia.Text = Me.currentTipo.Nombre
        End If
        btnCancelar.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)
    End Sub

End Class
