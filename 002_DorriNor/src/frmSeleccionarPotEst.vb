''' <summary>
''' Offers a choice between frmEstablos and frmPotreros: the clicked button hides this window, opens
''' the chosen form modally with the constructor's parent form as owner, then disposes it and closes
''' this chooser.
''' </summary>
Public Class frmSeleccionarPotEst
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' Owner for the opened dialog, since this window is hidden beforehand.
    ''' </summary>
    Dim _currentParentForm As Form
   
    Public Sub New(ByRef pForm As Form)
        MyBase.New()
        InitializeComponent()
        Me._currentParentForm = pForm
    End Sub

    Private Sub btnVerEstablos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerEstablos.Click
        ' Hiding first leaves only the chosen dialog showing; Close runs once ShowDialog returns.
        Me.Visible = False
        Dim myFrm As New frmEstablos
        myFrm.ShowDialog(Me._currentParentForm)
        myFrm.Dispose()
        Me.Close()
    End Sub

    Private Sub btnVerPotreros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerPotreros.Click
        Me.Visible = False
        Dim myFrm As New frmPotreros
        myFrm.ShowDialog(Me._currentParentForm)
        myFrm.Dispose()
        Me.Close()
    End Sub

    Private Sub frmSeleccionarPotEst_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        btnVerEstablos.IconoBoton = MetodosShared.GetEmbeddedImage("establo.png", 42, 42)
        btnVerPotreros.IconoBoton = MetodosShared.GetEmbeddedImage("Potrero.png", 32, 32)
    End Sub
End Class
