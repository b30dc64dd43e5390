' Shows one competition record in labels: the constructor stores it, and the Load handler copies
' its date, performance, rider, description and type into them, then translates the form.
Imports DorriNor.MetodosShared
Imports GalriRel

Public Class frmMostrarCompetencia
    Inherits CommonUI.VentanaBase

    Private currentCompetencia As CCompetencia
    Private currentCaballo As CCaballo

#Region "Constructores"
    Sub New(ByVal unComp As CCompetencia)
        InitializeComponent()
        currentCompetencia = unComp
    End Sub
#End Region

#Region "Methods"
    Private Sub frmAgregarModificarHerrado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With no record, the labels keep their designer text, but translation below still runs.
        If Not currentCompetencia Is Nothing Then
            ' The date is formatted with the user's configured date format.
            lblFecha.Text = currentCompetencia.Fecha.ToString(userConfigSettings.FormatoFecha)
            lblActuacion.Text = currentCompetencia.Actuacion
            lblJinete.Text = currentCompetencia.Jinete
            lblObservaciones.Text = currentCompetencia.Descripcion
            lblTipo.Text = currentCompetencia.Tipo
        End If

        Traductor.TranslateForm(Me)

    End Sub
#End Region

End Class
