Public Class frmAbout
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' Translation runs after InitializeComponent because it needs the created controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        Traductor.TranslateForm(Me)
    End Sub

    Private Sub ControlMiBoton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControlMiBoton1.Click
        Me.Close()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the designer's version text on every load.
        lblVersion.Text = "v.3.0.2"
        ControlMiBoton1.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
    End Sub
End Class
