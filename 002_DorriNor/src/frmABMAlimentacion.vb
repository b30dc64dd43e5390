Public Class frmABMAlimentacion
    Inherits CommonUI.VentanaBase

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal com As GalriRel.ComidasDiarias)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' ComidasModificadas returns this same instance, so edits made in the viewer change the
        ' caller's object.
        comidas = com

        FeedViewer2.CronogramaComidas = com ' la conexión con los datos se hace por acá
        ' The designer sets PermitirEditar to False, so this must run after InitializeComponent.
        FeedViewer2.PermitirEditar = True   ' el UserControl de <comidas> también tiene que
                                            ' habilitar su modo edición.

        'Traducción
        Traductor.TranslateForm(Me)
    End Sub

#End Region

    Private comidas As GalriRel.ComidasDiarias

    Public ReadOnly Property ComidasModificadas() As GalriRel.ComidasDiarias
        Get
            Return comidas
        End Get
    End Property
End Class
