Public Class frmSelTipoArbol

    Public Sub New()
        MyBase.New()
        ' Tag stays "0" if the window closes without a button press; "1" means three generations,
        ' "2" means five.
        Me.Tag = "0"
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()
        Traductor.TranslateForm(Me)


    End Sub

    Public ReadOnly Property usarColores() As Boolean
        Get
            Return checkUsarColores.Checked
        End Get
    End Property

    Private Sub btnArbol3ra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArbol3ra.Click
        Me.Tag = "1"
        Me.Close()
    End Sub

    Private Sub btnArbol5ta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArbol5ta.Click
        Me.Tag = "2"
        Me.Close()
    End Sub
End Class
