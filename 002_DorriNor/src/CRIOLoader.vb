' Dialog that lists incoming horses in two list views, those already in the database and the new
' ones, and records which of three buttons the user pressed. The constructor fills the label and
' both lists from the counts and collections it is given. Each button handler stores a fixed
' string in answer and closes the form, so the caller reads answer after the dialog closes.
Option Strict On
Option Explicit On 

Imports System.Windows.Forms
Imports CommonUI
Imports GalriRel

Partial Public Class CRIOLoader
    Inherits CommonUI.VentanaBase

    Public answer As String

    Public Sub New(ByVal total As Integer, _
    ByVal repetidos As Integer, _
    ByVal listaYaExistentes As Microsoft.VisualBasic.Collection, _
    ByVal listaDeNuevos As Microsoft.VisualBasic.Collection)
        InitializeComponent()
        ' Runs after InitializeComponent so the controls exist, and before Label1 is set, so the
        ' label keeps the text written here.
        MetodosShared.Traductor.TranslateForm(Me)
        'Asignaciones de formato
        If total = repetidos Then _
        Label1.Text = "TODOS(" & total & ") los caballos que esta ingresando ya existen en su Base de Datos." Else _
        Label1.Text = repetidos & " de los " & total & " caballos que esta ingresando ya existen en su Base de Datos. "

        'Asignacion a las listas
        Dim dosc As CCaballo
        Dim lstdosc As ListViewItem

        Dim ncaballo As CCaballo
        Dim lstncaballo As ListViewItem

        ' Each element must be a CCaballo or the conversion throws; every row shows Nombre,
        ' BUaMostrar, RP and Pelo as columns.
        For Each dosc In listaYaExistentes
            lstdosc = New ListViewItem
            lstdosc.Text = dosc.Nombre
            lstdosc.SubItems.Add(dosc.BUaMostrar)
            lstdosc.SubItems.Add(dosc.RP)
            ' The placeholder coat text is shown as an empty cell.
            If dosc.Pelo = "--> NO ASIGNADO <--" Then
                lstdosc.SubItems.Add("")
            Else
                lstdosc.SubItems.Add(dosc.Pelo)
            End If
            listaExistentes.Items.Add(lstdosc)
        Next

        ' New horses use the same column layout in listaNuevos.
        For Each ncaballo In listaDeNuevos
            lstncaballo = New ListViewItem
            lstncaballo.Text = ncaballo.Nombre
            lstncaballo.SubItems.Add(ncaballo.BUaMostrar)
            lstncaballo.SubItems.Add(ncaballo.RP)
            If ncaballo.Pelo = "--> NO ASIGNADO <--" Then
                lstncaballo.SubItems.Add("")
            Else
                lstncaballo.SubItems.Add(ncaballo.Pelo)
            End If
            listaNuevos.Items.Add(lstncaballo)
        Next
    End Sub

    ''' <summary>
    ''' Each handler stores its exact string, with casing as written, then closes the form.
    ''' </summary>
    Private Sub ControlMiBoton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControlMiBoton1.Click
        answer = "CANCELAR"
        Me.Close()
    End Sub

    Private Sub ControlMiBoton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControlMiBoton2.Click
        answer = "Mantener"
        Me.Close()
    End Sub

    Private Sub ControlMiBoton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControlMiBoton3.Click
        answer = "Sobreescribir"
        Me.Close()
    End Sub
End Class
