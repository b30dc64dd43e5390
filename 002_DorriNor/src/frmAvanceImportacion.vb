' Shows the progress of an import that runs on a worker thread. The thread passed to the
' constructor is kept and started only when the window loads. The worker then reports through
' Actualizar, which sets the bar's width and a percentage label.
Imports CommonUI

Public Class frmAvanceImportacion

    Private hilo As Threading.Thread

    Public Sub New(ByRef unThread As Threading.Thread)
        MyBase.New()
        InitializeComponent()
        Traductor.TranslateForm(Me)

        ' The worker thread starts in Load, once the window exists to take its reports.
        hilo = unThread
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Traductor.TranslateForm(Me)

    End Sub

    Public Property TextoAvance()
        Get
            Return Label1.Text
        End Get
        Set(ByVal Value)
            Label1.Text = Value
        End Set
    End Property

    Sub Actualizar(ByVal pLabel As String, ByVal pItem As Integer, ByVal pTotal As Integer)
        ' Called from the import's thread: the controls change on the window's own thread.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String, Integer, Integer)(AddressOf Actualizar), pLabel, pItem, pTotal)
            Return
        End If
        Dim numero As Integer
        ' The division gives a Double that is rounded into numero: item 3 of 8 gives 37.5, stored
        ' as 38. A pTotal of zero gives a non-finite value, and its conversion to Integer throws.
        numero = pItem * 100 / pTotal
        ' The bar covers that share of Panel1's width, so 38% of 200 pixels is 76.
        Me.MgBar1.Width = numero * Me.Panel1.Width / 100
        Me.TextoAvance = pLabel & " " & numero & "%"
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub frmAvanceImportacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        If hilo IsNot Nothing Then hilo.Start()
    End Sub
End Class
