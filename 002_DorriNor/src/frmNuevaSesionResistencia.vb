' Records one endurance training session for a horse, either blank for a new session or pre-filled
' from an existing SesionResistencia. Each constructor reads the training record by its oid and
' then the horse record through that training's oidC, so both reads finish before Load shows their
' fields. On save, every input is copied into the session object, creating one if none was passed,
' and the form closes only when CrearActualizarRegistro returns True. The average speed box is
' recalculated from distance and elapsed time as those inputs change, and that text is what gets
' parsed and stored.
Imports GalriRel
Imports cr.MetodosShared
Imports CommonUI.Painting

Partial Public Class frmNuevaSesionResistencia

    ''' <summary>
    ''' Horse whose name is shown in the header, looked up through the training's oidC.
    ''' </summary>
    Private currentHorse As CCaballo
    Private entrenamientoBase As CEntrenamiento
    ''' <summary>
    ''' Nothing means a new session is created on save; otherwise the session passed in is filled
    ''' and saved again.
    ''' </summary>
    Private currentSession As SesionResistencia


#Region "Constructores"
    Public Sub New(ByVal pOidEntrenamiento As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        entrenamientoBase = New CEntrenamiento(pOidEntrenamiento)
        ' Must run before currentHorse is built, because oidC is read from this loaded record.
        entrenamientoBase.LeerRegistro()

        currentHorse = New CCaballo(entrenamientoBase.oidC)
        currentHorse.LeerRegistro()

        currentSession = Nothing
        Traductor.TranslateForm(Me)
        ' Fills the demand-level combo whose SelectedValue is later saved as the Exigencia string.
        cargoComboExigencia(cbGradoExigencia)
    End Sub

    Public Sub New(ByVal pOidEntrenamiento As String, ByVal pSesion As SesionResistencia)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        entrenamientoBase = New CEntrenamiento(pOidEntrenamiento)
        entrenamientoBase.LeerRegistro()

        currentHorse = New CCaballo(entrenamientoBase.oidC)
        currentHorse.LeerRegistro()

        ' Values written on save go to this same instance the caller passed in.
        currentSession = pSesion
        cargoComboExigencia(cbGradoExigencia)
        Traductor.TranslateForm(Me)
    End Sub

#End Region

    Private Sub MgButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

#Region "Loading"

    Private Sub frmNuevaSesionResistencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnGuardarSesion.IconoBoton = GetEmbeddedImage("ok.png", 35, 35)
        lblNombre.Text = currentHorse.Nombre
        lblTipoDePrueba.Text = entrenamientoBase.TipoDePrueba
        lblEntrenador.Text = entrenamientoBase.Entrenador
        lblPulsacionesReglamentarias.Text = entrenamientoBase.Pulsaciones
        ' Only an existing session has values to show; a new one keeps the designer defaults.
        If Not currentSession Is Nothing Then
            CargarValores()
        End If
    End Sub

    Private Sub CargarValores()
        With currentSession
            DateTimePicker1.Value = .Fecha.Date
            tbDistancia.Value = .Distancia
            tbObservaciones.Text = .Observaciones
            tbPulsaciones10min.Value = .Pulsaciones10Min
            tbPulsaciones30min.Value = .Pulsaciones30Min
            tbPulsaciones5min.Value = .Pulsaciones5Min
            tbPulsacionesReposo.Value = .PulsacionesEnReposo
            tbVelMaxima.Value = .VelocidadMaxima
            tbVelMinima.Value = .VelocidadMinima
            tbVelPromedio.Text = .VelocidadPromedio.ToString
            ' The TimeSpan is split into hour, minute, second and millisecond boxes; its Days part
            ' has no box, so 26 hours shows as 2.
            nupHorasEmpleadas.Value = .TiempoEmpleado.Hours
            nupMinEmpleados.Value = .TiempoEmpleado.Minutes
            nupSegEmpleados.Value = .TiempoEmpleado.Seconds
            nupMSEmpleados.Value = .TiempoEmpleado.Milliseconds
            cbGradoExigencia.SelectedValue = .Exigencia
        End With
    End Sub

    Private Sub btnGuardarSesion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarSesion.Click
        If EstanCorrectosLosDatos() Then
            If currentSession Is Nothing Then
                currentSession = New SesionResistencia
            End If
            currentSession.oidEntrenamiento = entrenamientoBase.oid
            ' TimeSpan(days, hours, minutes, seconds, milliseconds) with days fixed at 0; 1 h, 30
            ' min, 15 s, 0 ms gives 01:30:15.
            currentSession.TiempoEmpleado = New TimeSpan(0, Convert.ToInt32(nupHorasEmpleadas.Value), Convert.ToInt32(nupMinEmpleados.Value), Convert.ToInt32(nupSegEmpleados.Value), Convert.ToInt32(nupMSEmpleados.Value))
            currentSession.PulsacionesEnReposo = tbPulsacionesReposo.Value
            currentSession.Pulsaciones5Min = tbPulsaciones5min.Value
            currentSession.Pulsaciones10Min = tbPulsaciones10min.Value
            currentSession.Pulsaciones30Min = tbPulsaciones30min.Value
            currentSession.Observaciones = tbObservaciones.Text
            currentSession.Distancia = tbDistancia.Value
            ' Falls back to "Medio" when no demand level is selected.
            If Not cbGradoExigencia.SelectedValue Is Nothing Then
                currentSession.Exigencia = CType(cbGradoExigencia.SelectedValue, String)
            Else
                currentSession.Exigencia = "Medio"
            End If
            currentSession.VelocidadMaxima = tbVelMaxima.Value
            currentSession.VelocidadMinima = tbVelMinima.Value
            ' Parses the box's text, which EstanCorrectosLosDatos has already set to "0.0" if it
            ' was blank.
            currentSession.VelocidadPromedio = Double.Parse(tbVelPromedio.Text)
            currentSession.Fecha = DateTimePicker1.Value
            Try
                ' On False the form stays open with its inputs intact so the user can retry; an
                ' exception's message is appended to the shown text.
                If currentSession.CrearActualizarRegistro Then
                    Me.Close()
                Else
                    Dim msg_error As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_CE_NoSePudoCrearSesion_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End If
            Catch ex As Exception
                Dim msg_error As New InfoMessage(ANCHO_MSG, "CRIO : Error", Traductor.GetTextFor("_intl_CE_ErrorAlCrearSesion_") & ex.Message, InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        Else
            Dim msg_error As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_CE_LosDatosIngresadosNoSonCorrectos_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Function EstanCorrectosLosDatos() As Boolean
        Dim valor As Boolean = True
        ' Blank average speed becomes "0.0" here so the save step has text to parse.
        If tbVelPromedio.Text.Trim = "" Then tbVelPromedio.Text = "0.0"
        Return valor
    End Function
#End Region

    ''' <summary>
    ''' Runs when distance loses focus and when the time boxes change, keeping the average speed in
    ''' step with them.
    ''' </summary>
    Private Sub tbDistancia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDistancia.LostFocus, nupHorasEmpleadas.TextChanged, nupHorasEmpleadas.ValueChanged, nupMinEmpleados.TextChanged, nupMinEmpleados.ValueChanged, nupSegEmpleados.TextChanged, nupSegEmpleados.ValueChanged, nupMSEmpleados.TextChanged
        Dim distancia As Double = 0.0
        Dim horas As Integer = 0
        Dim minutos As Integer = 0
        Dim segundos As Integer = 0
        Dim milisegundos As Integer = 0
        distancia = tbDistancia.Value
        horas = Convert.ToInt32(nupHorasEmpleadas.Value)
        minutos = Convert.ToInt32(nupMinEmpleados.Value)
        segundos = Convert.ToInt32(nupSegEmpleados.Value)
        milisegundos = Convert.ToInt32(nupMSEmpleados.Value)
        ' Elapsed time in decimal hours: 1 h 30 min 0 s 0 ms gives 1.5, so a distance of 30 yields
        ' 20.000 with N3 formatting.
        Dim tiempo As Double = horas + (minutos / 60.0) + (segundos / 3600.0) + (milisegundos / 3600000.0)
        ' Zero distance, or zero total time in the branch below, shows 0 instead of dividing.
        If distancia = 0.0 Then
            tbVelPromedio.Text = 0.0
        Else
            If (tiempo > 0) Then
                tbVelPromedio.Text = (distancia / tiempo).ToString("N3")
            Else
                tbVelPromedio.Text = 0.0
            End If
        End If
    End Sub

End Class
