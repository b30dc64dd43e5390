' Asks the user to confirm flipping a mare's pregnancy flag. The constructor picks the prompt
' texts from the current state before translating the form. Yes inverts EstaPreñada and saves
' through CrearActualizarRegistro, while No closes with no change.
Imports GalriRel
Imports CommonUI

Public Class frmComfirmacionPreñez

    Private yegua As CCaballo

    Public Sub New(ByRef horse As CCaballo)
        MyBase.New()
        InitializeComponent()
        Me.yegua = horse
        If yegua.EstaPreñada Then
            Label1.Text = "_intl_Preñez_EstaPreñada_"
            Label2.Text = "_intl_Preñez_MarcarComoNoPreñada_"
        Else
            Label1.Text = "_intl_Preñez_NOEstaPreñada_"
            Label2.Text = "_intl_Preñez_MarcarComoPreñada_"


        End If
        Traductor.TranslateForm(Me)
    End Sub

    Private Sub btnSi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSi.Click
        ' The flag is flipped in memory before the save, and the window closes whatever the save
        ' returns.
        yegua.EstaPreñada = Not yegua.EstaPreñada
        yegua.CrearActualizarRegistro()
        Me.Close()

    End Sub

    Private Sub btnNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Me.Close()
    End Sub

    Private Sub frmComfirmacionPreñez_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UcHorseName1.Caballo = yegua
        btnNo.IconoBoton = GetEmbeddedImage("eliminar.png", 30, 30)
        btnSi.IconoBoton = GetEmbeddedImage("ok.png", 30, 30)

    End Sub
End Class
