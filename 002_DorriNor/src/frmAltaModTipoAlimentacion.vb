' Dialog that either creates a new TipoAlimentacion in a given category or renames an existing
' one, depending on which constructor is used. Both constructors set _categoria; only the editing
' one sets currentTipo. Load and the add button both branch on currentTipo. The add button checks
' the trimmed name, copies the name and category onto the object and calls
' CrearActualizarRegistro, closing with DialogResult OK on success; Salir closes with Cancel.
Imports GalriRel

Partial Public Class frmAltaModTipoAlimentacion

    Public Sub New(ByVal pCategoria As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The label key is built from the category number, so category 3 looks up
        ' "_intl_Feed_Tipo_3_".
        lblCategoria.Text = Traductor.GetTextFor("_intl_Feed_Tipo_" & pCategoria & "_")
        Traductor.TranslateForm(Me)
        _categoria = pCategoria
    End Sub

    Public Sub New(ByRef pTipoAlimentacion As TipoAlimentacion)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        _categoria = pTipoAlimentacion.Categoria
        currentTipo = pTipoAlimentacion

        lblCategoria.Text = Traductor.GetTextFor("_intl_Feed_Tipo_" & _categoria & "_")
        Traductor.TranslateForm(Me)

    End Sub

    '[32] Proyecto Alimentación / GAP 203
    Private _categoria As Integer
    ''' <summary>
    ''' Nothing means create mode. Only the editing constructor sets it.
    ''' </summary>
    Private currentTipo As TipoAlimentacion

    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Dim oNuevoTipo As TipoAlimentacion
        If currentTipo Is Nothing Then
            oNuevoTipo = New TipoAlimentacion
        Else
            ' In edit mode this is the caller's own instance; its name is restored below when the
            ' save fails. Its category is the one it came with.
            oNuevoTipo = currentTipo
        End If

        ' A name of only spaces trims to length zero, so a message is shown and nothing is saved.
        ' The dialog stays open.
        If txtNombreTipo.Text.Trim.Length = 0 Then
            Dim nuevoInfoMessage As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_Feed_DebeIngresarUnTipoDeAlimentacion_"), InfoMessage.ImagenAMostrar.Information, False, True)
            txtNombreTipo.SelectAll()
        Else
            Dim nombreAnterior As String = oNuevoTipo.Nombre

            oNuevoTipo.Nombre = txtNombreTipo.Text.Trim
            oNuevoTipo.Categoria = _categoria
            ' A False result is reported to the user as a duplicate name, and the dialog stays
            ' open for another try.
            If oNuevoTipo.CrearActualizarRegistro Then
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Dim nuevoInfoMessage As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_Feed_YaExisteEseTipoDeAlimentacion_"), oNuevoTipo.Nombre), InfoMessage.ImagenAMostrar.Information, False, True)
                oNuevoTipo.Nombre = nombreAnterior
                txtNombreTipo.SelectAll()
                Exit Sub
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()
        End If


    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub frmAltaModTipoAlimentacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If currentTipo Is Nothing Then
            btnAgregar.IconoBoton = GetEmbeddedImage("agregar.png", 25, 25)
            txtNombreTipo.Focus()
        Else
            btnAgregar.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)
            txtNombreTipo.Text = currentTipo.Nombre
            ' In edit mode the prefilled name is selected, so typing replaces it.
            txtNombreTipo.Focus()
            txtNombreTipo.SelectAll()
        End If
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)

    End Sub
End Class
