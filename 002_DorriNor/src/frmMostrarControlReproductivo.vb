' Shows one reproductive control record read-only: the constructor stores the record, and the
' form's Load handler copies its fields into labels. Text fields are copied as they are, and the
' six boolean statuses appear as translated yes/no words. The whole form then goes through the
' shared translator.
Imports GalriRel

Public Class frmMostrarControlReproductivo

    ''' <summary>
    ''' Set only by the constructor and read once in the Load handler; the form never writes back to
    ''' the record.
    ''' </summary>
    Private currentEvaluacionRep As ControlReproductivo
    Private currentCaballo As CCaballo

    ''' <summary>
    ''' The record must be passed here because Load reads it and nothing else sets it.
    ''' </summary>
    Public Sub New(ByVal unCR As Galrirel.ControlReproductivo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        currentEvaluacionRep = unCR
    End Sub

    ''' <summary>
    ''' Despite its name, this handles this form's own Load event.
    ''' </summary>
    Private Sub frmAgregarModificarHerrado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no record, every data label keeps its designer text and only the translation below
        ' runs.
        If Not currentEvaluacionRep Is Nothing Then
            ' The date uses the user's configured format string, not the machine culture's
            ' default.
            lblFecha.Text = currentEvaluacionRep.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha)
            lblObservaciones.Text = currentEvaluacionRep.Observaciones
            lblVeterinario.Text = currentEvaluacionRep.Veterinario
            lblVagina.Text = currentEvaluacionRep.Vagina
            lblOI.Text = currentEvaluacionRep.OvarioIzquierdo
            lblOD.Text = currentEvaluacionRep.OvarioDerecho
            lblUtero.Text = currentEvaluacionRep.Utero
            ' Each status flag maps to the same two translator keys, so True shows the localized
            ' "yes" text and False the "no" text.
            If currentEvaluacionRep.StatusFoliculo Then
                lblFoliculo.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
            Else
                lblFoliculo.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            End If
            If currentEvaluacionRep.StatusOvulo Then
                lblOvulo.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
            Else
                lblOvulo.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            End If
            If currentEvaluacionRep.StatusPreñada Then
                lblPreñada.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
            Else
                lblPreñada.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            End If

            If currentEvaluacionRep.StatusReabsorcion Then
                lblReabsorcion.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
            Else
                lblReabsorcion.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            End If
            If currentEvaluacionRep.StatusVacia Then
                lblVacia.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
            Else
                lblVacia.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            End If
            If currentEvaluacionRep.StatusAborto Then
                lblAborto.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
            Else
                lblAborto.Text = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
            End If

        End If
        ' Runs whether or not a record was supplied, after the labels have been filled.
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

End Class
