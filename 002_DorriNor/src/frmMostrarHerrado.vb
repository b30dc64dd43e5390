' Displays one shoeing record as read-only labels. The constructor stores the record, and the Load
' handler copies its dates, special shoeing description, notes and farrier into labels, showing
' each yes/no flag as translated text, then translates the form. A record must be passed to the
' constructor; with Nothing the labels keep their designer text.
Option Explicit On

Public Class frmMostrarHerrado

    Inherits CommonUI.VentanaBase

    Private currentHerraje As GalriRel.Herraje
    Private currentCaballo As GalriRel.CCaballo

    Public Sub New(ByVal unH As GalriRel.Herraje)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Kept in a field because the labels are filled later, in Load, not here.
        Me.currentHerraje = unH

    End Sub

#Region "Form_Load"
    Private Sub frmAgregarModificarHerrado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not currentHerraje Is Nothing Then
            ' Dates use the user's configured format.
            lblFecha.Text = currentHerraje.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha)
            ' A next date equal to Nothing shows the translated "No" instead of a formatted date.
            If currentHerraje.ProximaFecha = Nothing Then
                lblProxFecha.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            Else
                lblProxFecha.Text = currentHerraje.ProximaFecha.ToString(MetodosShared.userConfigSettings.FormatoFecha)
            End If
            If currentHerraje.EsHerrajeEspecial Then
                lblHerrajeEspecial.Text = currentHerraje.DescripcionHerrajeEspecial
            Else
                lblHerrajeEspecial.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            End If
            lblObservaciones.Text = currentHerraje.Observaciones
            lblHerrador.Text = currentHerraje.Herrador

            If currentHerraje.EsHerrajeAnterior Then
                lblAnteriores.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
            Else
                lblAnteriores.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            End If

            If currentHerraje.EsHerrajePosterior Then
                lblPosteriores.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
            Else
                lblPosteriores.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            End If

            If currentHerraje.EsCorreccionAplomos Then
                lblAplomos.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
            Else
                lblAplomos.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            End If

        End If
        ' Runs even when no record was supplied.
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub
#End Region

End Class
