' Dialog for editing the Descripcion of the CCaballo given to its constructor. The trimmed text is
' shown on opening; Accept writes the trimmed edit back and saves it through
' CrearActualizarRegistro before returning OK, while Cancel leaves the object unchanged.
Imports DorriNor.MetodosShared
Imports GalriRel

Public Class frmModificarComentario
    Inherits CommonUI.VentanaBase

    Dim currentHorse As CCaballo

    Public Sub New(ByVal unCaballo As CCaballo)
        MyBase.New()

        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()
        Traductor.TranslateForm(Me)

        ' Held so the Accept handler can write the edited text back to this object.
        currentHorse = unCaballo

        txtComentario.Text = unCaballo.Descripcion.Trim()

    End Sub

    Private Sub frmModificarComentario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnAceptar.IconoBoton = GetEmbeddedImage("Modificar.png", 25, 25)
        btnCancelar.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        currentHorse.Descripcion = txtComentario.Text.Trim()

        ' Runs before DialogResult is set, so if saving throws the dialog stays open.
        currentHorse.CrearActualizarRegistro()

        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
