' Quick-adds a breeder by name. The trimmed text, with its first letter upper-cased, is saved as a
' new CCriador. On success the name is kept in ultimoCriador and the dialog closes with OK. The
' button is enabled only while the box holds non-blank text, checked on each key release.
Imports GalriRel

Public Class frmQuickCriador

    Public ultimoCriador As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Traductor.TranslateForm(Me)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim crio As New CCriador
        Dim Res As InfoMessage
        Dim s As String = ""
        If TextBox1.Text.Trim.Length > 0 Then
            ' Only a lower-case first letter is moved into s and upper-cased, so " ana" becomes
            ' "Ana". Any other input passes through with s left empty.
            If Char.IsLower(TextBox1.Text.Trim.Chars(0)) Then
                s = TextBox1.Text.Trim.Chars(0)
                s = s.ToUpper
                TextBox1.Text = TextBox1.Text.Trim.Remove(0, 1)
            End If
            crio.Nombre = s & TextBox1.Text.Trim
            TextBox1.Text = crio.Nombre
            Dim bres As Boolean = crio.CrearActualizarRegistro()

            ' A False result from the save is reported with the name-already-exists message, and
            ' the dialog stays open for another try.
            If bres = False Then
                Res = New InfoMessage(ANCHO_MSG, "CRIO", String.Format(Traductor.GetTextFor("_intl_MsgYaExisteCriadorConElNombre_"), crio.Nombre), InfoMessage.ImagenAMostrar.Information, False, True)
            Else
                ultimoCriador = crio.Nombre
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            End If
        End If
    End Sub

    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        If TextBox1.Text.Trim <> "" Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
    End Sub


End Class
