' Dialog for creating a new Grupo or editing one passed to the constructor, using a name box and a
' description box. Load prefills the boxes and picks the accept icon depending on whether a Grupo
' was supplied. Accept trims the input and saves through CrearActualizarRegistro. On success it
' stores the saved name in ultimoGrupo and closes with OK; otherwise it builds a translated
' InfoMessage and refocuses the name box.
Imports GalriRel

Public Class frmAgregarModificarGrupo
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' Nothing when built with the parameterless constructor, which means add mode in both Load and
    ''' accept.
    ''' </summary>
    Private currentGrupo As Grupo
    ''' <summary>
    ''' Set only after a successful save, to the trimmed name; it stays unset when the dialog is
    ''' cancelled or saving fails.
    ''' </summary>
    Public ultimoGrupo As String

    Public Sub New(ByVal unGrupo As Grupo)
        MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        currentGrupo = unGrupo
    End Sub

    Public Sub New()
        MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Whitespace-only names count as empty: "   " trims to length 0 and takes the else branch.
        If txbNombreGrupo.Text.Trim.Length > 0 Then
            Dim msg As InfoMessage
            Dim grupoNuevo As Grupo
            If currentGrupo Is Nothing Then
                grupoNuevo = New Grupo
            Else
                ' Edit mode changes the caller's Grupo in place; Nombre and Descripcion are
                ' restored below when saving fails.
                grupoNuevo = currentGrupo
            End If
            ' The old values are captured before being overwritten so the failure branch can roll
            ' the object back.
            Dim nombreAnterior As String = grupoNuevo.Nombre
            Dim descripcionAnterior As String = grupoNuevo.Descripcion
            grupoNuevo.Nombre = txbNombreGrupo.Text.Trim
            grupoNuevo.Descripcion = txbDescripcionGrupo.Text.Trim
            ' A False result is reported as a duplicate name, and the dialog stays open for
            ' another try.
            If grupoNuevo.CrearActualizarRegistro Then
                Me.ultimoGrupo = grupoNuevo.Nombre
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                'el grupo ya existe
                msg = New InfoMessage(ANCHO_MSG, "CRIO", _
                    String.Format(MetodosShared.Traductor.GetTextFor("_intl_GRP_YaExisteElGrupoDeNombre_"), grupoNuevo.Nombre), InfoMessage.ImagenAMostrar.Information, False, True)
                grupoNuevo.Nombre = nombreAnterior
                grupoNuevo.Descripcion = descripcionAnterior
                txbNombreGrupo.Focus()
                txbNombreGrupo.SelectAll()
            End If
        Else
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_GRP_DebeIngresarElNombreDelGrupo_"), InfoMessage.ImagenAMostrar.Information, False, True)
            txbNombreGrupo.Focus()
            txbNombreGrupo.SelectAll()
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancelling writes nothing to the Grupo, because fields are assigned only on accept.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAgregarModificarGrupo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pbGrupos.Image = MetodosShared.GetEmbeddedImage("asignar-grupo.png")
        If currentGrupo Is Nothing Then
            btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        Else
            btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
            ' Only edit mode prefills the boxes; add mode leaves them empty.
            txbNombreGrupo.Text = currentGrupo.Nombre
            txbDescripcionGrupo.Text = currentGrupo.Descripcion
        End If
        btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
    End Sub

End Class
