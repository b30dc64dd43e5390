''' <summary>
''' Dialog that adds a new Pelo record or edits an existing one, depending on which constructor
''' created it. The Load handler picks the accept-button icon and, in edit mode, fills both text
''' boxes from the stored object. Accept validates the name, derives the abbreviation and calls
''' CrearActualizarRegistro. On success it records the name in UltimoPelo and closes with OK; on
''' failure it reports a duplicate and stays open for another try.
''' </summary>
Public Class frmAgregarModificarPelo
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' Nothing means add mode; only the parameterized constructor sets it, and Load and Accept both
    ''' branch on it.
    ''' </summary>
    Private currentPelo As GalriRel.Pelo
    ''' <summary>
    ''' Assigned only after a successful save, so it is meaningful only when DialogResult is OK.
    ''' </summary>
    Public UltimoPelo As String

    Public Sub New(ByVal unPelo As GalriRel.Pelo)

        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        MetodosShared.Traductor.TranslateForm(Me)

        'Agregue cualquier inicialización después de la llamada a InitializeComponent
        currentPelo = unPelo

    End Sub

    Public Sub New()

        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        MetodosShared.Traductor.TranslateForm(Me)

        'Agregue cualquier inicialización después de la llamada a InitializeComponent

    End Sub
    
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Dim unPelo As GalriRel.Pelo
        If currentPelo Is Nothing Then
            unPelo = New GalriRel.Pelo()
        Else
            ' In edit mode the caller's object is changed in place; its name and abbreviation are
            ' restored below when saving fails.
            unPelo = currentPelo
        End If

        ' A name that is empty or only whitespace is rejected and the dialog stays open with the
        ' text selected.
        If txbPelo.Text.Trim.Length = 0 Then
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_Pelos_DebeIngresarElNombreDelPelo_"), InfoMessage.ImagenAMostrar.Information, False, True)
            txbPelo.SelectAll()
        Else
            Dim nombreAnterior As String = unPelo.Nombre
            Dim abreviaturaAnterior As String = unPelo.Abreviatura

            unPelo.Nombre = txbPelo.Text.Trim
            ' A blank abbreviation falls back to the name, cut to 49 characters: a 60-character
            ' name yields its first 49.
            If txbPeloAbreviado.Text.Trim = "" Then

                If unPelo.Nombre.Length > 49 Then
                    unPelo.Abreviatura = unPelo.Nombre.Substring(0, 49)
                Else
                    unPelo.Abreviatura = unPelo.Nombre
                End If
            Else
                unPelo.Abreviatura = txbPeloAbreviado.Text.Trim
            End If

            ' Any False result is reported as an already-existing name, showing the rejected name
            ' in the message.
            If unPelo.CrearActualizarRegistro Then
                UltimoPelo = unPelo.Nombre
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_Pelo_YaExisteElPelo_"), unPelo.Nombre), InfoMessage.ImagenAMostrar.Information, False, True)
                unPelo.Nombre = nombreAnterior
                unPelo.Abreviatura = abreviaturaAnterior
                txbPelo.SelectAll()
            End If
        End If

    End Sub


    Private Sub frmAgregarModificarPelo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Icons are loaded at 25x25 from embedded resources.
        If currentPelo Is Nothing Then
            btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        Else
            btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
            txbPelo.Text = currentPelo.Nombre
            txbPeloAbreviado.Text = currentPelo.Abreviatura
        End If
        btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
    End Sub

End Class
