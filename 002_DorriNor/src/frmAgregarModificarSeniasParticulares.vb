''' <summary>
''' A dialog that adds or edits a GalriRel.Senia of one TipoSenia. Passing an existing Senia to the
''' constructor selects edit mode, and passing only a type selects add mode. Load sets the Accept
''' icon and prefills the name in edit mode, then shows the picture box for the type. Accept checks
''' the name, writes name and type into the Senia and saves it through CrearActualizarRegistro. The
''' dialog closes with OK only when that save returns True.
''' </summary>
Public Class frmAgregarModificarSeniasParticulares
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' Edit mode: Accept modifies this same object and Load prefills its name.
    ''' </summary>
    Public Sub New(ByVal unaSenia As GalriRel.Senia)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        MetodosShared.Traductor.TranslateForm(Me)

        ' Because the type is copied from the Senia itself, Accept writes back the same Tipo in
        ' edit mode.
        currentSenia = unaSenia
        tipoDeLaSenia = unaSenia.Tipo

    End Sub

    ''' <summary>
    ''' Add mode: currentSenia stays Nothing, so Accept builds a new Senia and Load shows the add
    ''' icon.
    ''' </summary>
    Public Sub New(ByVal pTipo As GalriRel.Senia.TipoSenia)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        MetodosShared.Traductor.TranslateForm(Me)

        tipoDeLaSenia = pTipo


    End Sub

#Region "Variables"

    Private tipoDeLaSenia As GalriRel.Senia.TipoSenia
    Private currentSenia As GalriRel.Senia

#End Region


    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Dim tempSenia As GalriRel.Senia

        If currentSenia Is Nothing Then
            tempSenia = New GalriRel.Senia
        Else : tempSenia = currentSenia
        End If

        ' A whitespace-only name counts as empty. The dialog stays open and nothing is saved.
        If txbNombreSenia.Text.Trim.Length = 0 Then
            Dim theInfoMessage As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_Senias_DebeIngresarUnaSenia_"), InfoMessage.ImagenAMostrar.Information, False, True)
            txbNombreSenia.SelectAll()
        Else

            ' The previous name is kept so a failed save leaves the caller's object, in edit mode,
            ' without the rejected name.
            Dim nombreAnterior As String = tempSenia.Nombre
            tempSenia.Nombre = txbNombreSenia.Text.Trim
            tempSenia.Tipo = Me.tipoDeLaSenia

            ' A False result is reported as the name already existing.
            If tempSenia.CrearActualizarRegistro Then

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Dim theInfoMessage As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_Senia_YaExisteLaSenia_"), tempSenia.Nombre), InfoMessage.ImagenAMostrar.Information, False, True)
                tempSenia.Nombre = nombreAnterior
                txbNombreSenia.SelectAll()
            End If
        End If
    End Sub

    Private Sub frmAgregarModificarPelo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        If currentSenia Is Nothing Then
            Me.btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        Else
            Me.btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
            Me.txbNombreSenia.Text = Me.currentSenia.Nombre
        End If

        pictureBoxCabeza.Image = MetodosShared.GetEmbeddedImage("cabeza.png")
        pictureBoxCuerpo.Image = MetodosShared.GetEmbeddedImage("cuerpo.png")
        pictureBoxPatas.Image = MetodosShared.GetEmbeddedImage("patas.png")

        Me.pictureBoxCabeza.Visible = False
        Me.pictureBoxCuerpo.Visible = False
        Me.pictureBoxPatas.Visible = False
        Me.pictureBoxCabeza.BorderStyle = BorderStyle.None
        Me.pictureBoxCuerpo.BorderStyle = BorderStyle.None
        Me.pictureBoxPatas.BorderStyle = BorderStyle.None

        ' Only the box for the current type is shown, aligned 15 px from the right edge. For
        ' example, with a client width of 400 and a box width of 64, X = 321. Any other type
        ' leaves all three boxes hidden.
        If Me.tipoDeLaSenia = GalriRel.Senia.TipoSenia.Cabeza Then
            Me.pictureBoxCabeza.Visible = True
            Me.pictureBoxCabeza.Location = New Point(Me.ClientSize.Width - 15 - Me.pictureBoxCabeza.Width, Me.pictureBoxCabeza.Location.Y)
        ElseIf Me.tipoDeLaSenia = GalriRel.Senia.TipoSenia.Cuerpo Then
            Me.pictureBoxCuerpo.Visible = True
            Me.pictureBoxCuerpo.Location = New Point(Me.ClientSize.Width - 15 - Me.pictureBoxCuerpo.Width, Me.pictureBoxCuerpo.Location.Y)
        ElseIf Me.tipoDeLaSenia = GalriRel.Senia.TipoSenia.Patas Then
            Me.pictureBoxPatas.Visible = True
            Me.pictureBoxPatas.Location = New Point(Me.ClientSize.Width - 15 - Me.pictureBoxPatas.Width, Me.pictureBoxPatas.Location.Y)
        End If

        Me.btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)

    End Sub
End Class
