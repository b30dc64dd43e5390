' Shows a horse's endurance training performance. On load it fills the header with the horse's
' data and image. It then loads the training's sessions once into trainingSessions, counts them
' per demand level and disables the radio buttons of levels that have no sessions. That shared
' collection feeds the log frames and the three chart builders for heart rate, speed and distance,
' each of which either filters it by one demand level or takes all of it. Expanding a panel
' switches between the log and the chart and redraws through a default radio button, and the radio
' handlers clear the pane before calling a builder because every builder only adds to it.
Imports GalriRel
Imports ZedGraph

Public Class frmDesempeñoResistencia

#Region "Constructores"

    ''' <summary>
    ''' Only stores the horse and the training; all reading waits for the Load event, which
    ''' dereferences both, so neither may be Nothing by then.
    ''' </summary>
    Public Sub New(ByVal pCaballo As CCaballo, ByVal pEntrenamiento As CEntrenamiento)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Traducir Form
        MetodosShared.Traductor.TranslateForm(Me)

        currentHorse = pCaballo
        currentTraining = pEntrenamiento
    End Sub

#End Region

#Region "Propiedades"

    Private currentHorse As CCaballo
    Private currentTraining As CEntrenamiento
    ''' <summary>
    ''' Sessions of currentTraining ordered by date ascending, then sequence descending, filled once
    ''' in Load; the log and every chart read it, and chart positions follow this order.
    ''' </summary>
    Private trainingSessions As Collection

    ''' <summary>
    ''' Per-level session counts set in Load and used only to enable or disable level buttons; a
    ''' session whose Exigencia is not "Alto", "Medio" or "Bajo" adds to none of them.
    ''' </summary>
    Private cantSesionesExigenciaB As Integer = 0
    Private cantSesionesExigenciaM As Integer = 0
    Private cantSesionesExigenciaA As Integer = 0

#End Region

#Region "Carga Inicial"

    Private Sub frmDesempeñoResistencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.XPBitacora.Image = MetodosShared.GetEmbeddedImage("bitacora.png", 25, 25)
        Me.XPBitacora.ImageOffset = 0

        Me.currentHorse.LeerRef()
        Me.lblNombre.Text = Me.currentHorse.Nombre
        Me.lblRP.Text = Me.currentHorse.RP

        ' A date literal holding only a time means midnight of January 1, year 1, the default Date
        ' value, so an unset birth date shows no age.
        If Me.currentHorse.Nacimiento <> #12:00:00 AM# Then
            ' Days divided by 365 gives a Double that CType rounds to the nearest integer instead
            ' of truncating: 547 days is 1.4986 and shows 1, while 548 days is 1.5014 and shows 2;
            ' leap days are ignored.
            Dim edad As Integer = CType(Date.Today.Subtract(Me.currentHorse.Nacimiento).Days / 365, Integer)
            Me.lblEdad.Text = CType(edad, String) & " " & MetodosShared.Traductor.GetTextFor("_intl_Años_")
        Else
            Me.lblEdad.Text = ""
        End If

        ' Count is used as a Boolean, so any non-zero count counts as True. Only the first image
        ' is shown, since the collection is indexed from 1; if its file does not exist, the
        ' picture is left unchanged and no fallback image is set.
        If Me.currentHorse.Imagenes.Count Then

            Dim strImgPath As String = MetodosShared.DIR_IMG & CType(Me.currentHorse.Imagenes(1), CImagen).Ubicacion

            If System.IO.File.Exists(strImgPath) Then
                Me.MgPicture1.Imagen = Image.FromFile(strImgPath)
            End If
        Else
            Me.MgPicture1.BackColor = Color.WhiteSmoke
            Me.MgPicture1.Imagen = MetodosShared.DatosComprador.GetImagenCabañaHorizontal()

        End If

        ' Selects only this training's sessions. Ordering by Fecha, then Secuencia descending,
        ' fixes the left-to-right order of every chart and the order of the log frames in their
        ' container.
        Dim flt As New MGFiltro
        flt.agregarCondicion("oidEntrenamiento", MGFiltro.Operador.Igual, Me.currentTraining.oidEntrenamiento)
        flt.ordenarPor("Fecha ASC, Secuencia DESC")

        Me.trainingSessions = SesionResistencia.GetSesiones(flt)

        Me.lblCompetencia.Text = Me.currentTraining.TipoDePrueba
        Me.lblCantSesiones.Text = CType(Me.trainingSessions.Count, String)
        Me.lblFechaInicio.Text = CType(Me.currentTraining.FechaInicio.Date, String)

        Dim sesion As SesionResistencia
        For Each sesion In Me.trainingSessions
            If sesion.Exigencia = "Alto" Then
                Me.cantSesionesExigenciaA += 1
            ElseIf sesion.Exigencia = "Medio" Then
                Me.cantSesionesExigenciaM += 1
            ElseIf sesion.Exigencia = "Bajo" Then
                Me.cantSesionesExigenciaB += 1
            End If
        Next

        ' A level with no sessions has nothing to plot, so its button is disabled in each of the
        ' distance, heart rate and speed groups.
        If Me.cantSesionesExigenciaA = 0 Then
            Me.rbDistanciaA.Enabled = False
            Me.rbPulsacionesAlto.Enabled = False
            Me.rbVelocidadA.Enabled = False
        End If

        If Me.cantSesionesExigenciaM = 0 Then
            Me.rbDistanciaM.Enabled = False
            Me.rbPulsacionesMedio.Enabled = False
            Me.rbVelocidadM.Enabled = False
        End If

        If Me.cantSesionesExigenciaB = 0 Then
            Me.rbDistanciaBaja.Enabled = False
            Me.rbPulsacionesBajo.Enabled = False
            Me.rbVelocidadB.Enabled = False
        End If

        ' Collapses every panel and then opens the general one; XP_XPanderExpanded is what pairs
        ' an open panel with its view and chart.
        Me.XPanderList1.CollapseAll()
        Me.XPGeneral.Expand()

        Me.Panel3.AutoScroll = False
        Me.XPanderList1.Height = 398

        ' Called here so the log frames already exist before the log panel is first opened.
        cargarBitacora()

        'Cambiar el menu del control de grafico para traducirlo
        AddHandler zgcDesempeño.ContextMenuBuilder, AddressOf Me.ConfiguroMenu

    End Sub

#End Region

#Region "Grafico"

    ''' <summary>
    ''' Runs when ZedGraph builds the chart's context menu. It replaces each item's text with its
    ''' translation, using a key made from the current text: an item reading "Copy" is looked up as
    ''' "_intl_ZGCM_Copy_".
    ''' </summary>
    Private Sub ConfiguroMenu(ByVal sender As ZedGraphControl, _
                              ByVal menu As System.Windows.Forms.ContextMenuStrip, _
                              ByVal mousePt As Point, _
                              ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState)


        Dim i As Integer
        For i = 0 To menu.Items.Count - 1
            menu.Items(i).Text = MetodosShared.Traductor.GetTextFor(String.Format("_intl_ZGCM_{0}_", menu.Items(i).Text))
        Next

    End Sub

#End Region

#Region "Bitácora"

    ''' <summary>
    ''' Keeps one MGBitacoraResistencia frame per session, showing its observations and its date in
    ''' the user's date format. The first call creates and docks the frames. Later calls reuse them
    ''' by position, so they rely on the container holding the frames in session order and holding
    ''' at least as many frames as there are sessions.
    ''' </summary>
    Private Sub cargarBitacora()

        If Me.ContenedorBitacora.Controls.Count = 0 Then
            Dim sesionTemp As SesionResistencia

            For Each sesionTemp In Me.trainingSessions
                Dim bitacoraTemp As New MGBitacoraResistencia
                bitacoraTemp.Observacion = sesionTemp.Observaciones
                bitacoraTemp.lblFechaSesion.Text = (sesionTemp.Fecha).ToString(MetodosShared.userConfigSettings.FormatoFecha)
                Me.ContenedorBitacora.Controls.Add(bitacoraTemp)
                bitacoraTemp.Dock = DockStyle.Top
            Next
        Else
            Dim bitacoraTemp As MGBitacoraResistencia

            Dim i As Integer = 0
            Dim sesion As SesionResistencia
            For Each sesion In Me.trainingSessions
                ' The i-th control is taken as the frame for the i-th session; a control of any
                ' other type at that index makes the cast throw.
                bitacoraTemp = CType(Me.ContenedorBitacora.Controls(i), MGBitacoraResistencia) 'Encontrado el frame.
                bitacoraTemp.Observacion = sesion.Observaciones
                bitacoraTemp.lblFechaSesion.Text = sesion.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha)
                i += 1
            Next
        End If

    End Sub


#End Region

#Region "Handlers"

    ''' <summary>
    ''' Handles the expansion of any of the five panels. Every other panel is collapsed and made
    ''' togglable again, while the expanded one is locked open by setting CanToggle to False.
    ''' </summary>
    Private Sub XP_XPanderExpanded(ByVal x As XPanderControl.XPander) Handles XPPulsaciones.XPanderExpanded, XPVelocidades.XPanderExpanded, XPBitacora.XPanderExpanded, XPDistancias.XPanderExpanded, XPGeneral.XPanderExpanded
        Dim w As XPanderControl.XPander

        ' For Each casts every control in XPanderList1 to XPander, so the list must hold only
        ' XPander controls.
        For Each w In Me.XPanderList1.Controls

            If (w Is x) = False Then
                w.Collapse()
                w.CanToggle = True
            Else
                w.CanToggle = False

                ' The log panel hides and undocks the chart so the log container can fill the
                ' area; any other panel does the reverse.
                If (w Is Me.XPBitacora) Then
                    'Pasar a visualizar la bitacora
                    Me.zgcDesempeño.Visible = False
                    Me.zgcDesempeño.Dock = DockStyle.None
                    Me.ContenedorBitacora.Dock = DockStyle.Fill
                    Me.ContenedorBitacora.Visible = True
                Else
                    Me.ContenedorBitacora.Visible = False
                    Me.ContenedorBitacora.Dock = DockStyle.None
                    Me.zgcDesempeño.Dock = DockStyle.Fill
                    Me.zgcDesempeño.Visible = True
                    'Borrar la curva del gráfico
                    Me.zgcDesempeño.GraphPane.CurveList.Clear()
                    Me.zgcDesempeño.GraphPane.GraphObjList.Clear()
                    If w Is Me.XPDistancias Then
                        If Me.rbDistancias.Checked = False Then Me.rbDistancias.Checked = True Else GraficarDistancias("Todos")
                    ElseIf w Is Me.XPPulsaciones Then
                        If Me.rbPulsacionesTodas.Checked = False Then Me.rbPulsacionesTodas.Checked = True Else GraficarPulsaciones("Todos")
                    ElseIf w Is Me.XPVelocidades Then
                        If Me.rbVelPromedio.Checked = False Then Me.rbVelPromedio.Checked = True Else GraficarVelocidad("Todos")
                    ElseIf w Is Me.XPDistancias Then
                        If Me.rbDistanciasGral.Checked = False Then Me.rbDistanciasGral.Checked = True Else GraficarDistancias("Todos")
                    ElseIf w Is Me.XPGeneral Then
                        If Me.rbPulsacionesGral.Checked = False Then Me.rbPulsacionesGral.Checked = True Else GraficarPulsaciones("Todos")
                    End If
                End If

            End If
        Next

    End Sub

    Private Sub MgButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MgButton1.Click
        Me.Close()
    End Sub

#End Region

#Region "Metodos usados en Ventana de Detalle"

    Private Sub GraficarPulsaciones(ByVal pExigencia As String)

        'Cargo los datos para el grafico
        Dim gpaneTemp As ZedGraph.GraphPane
        gpaneTemp = Me.zgcDesempeño.GraphPane

        'Coloco los titulos a los ejes
        gpaneTemp.XAxis.Title = New ZedGraph.AxisLabel(MetodosShared.Traductor.GetTextFor("_intl_GFX_SesionesDeEntrenamiento_"), Me.Font.FontFamily.ToString, 10, Color.Black, True, False, False)
        gpaneTemp.YAxis.Title = New ZedGraph.AxisLabel(MetodosShared.Traductor.GetTextFor("_intl_GFX_PulsacionesXMin_"), Me.Font.FontFamily.ToString, 10, Color.Black, True, False, False)

        'Calcular cant de sesiones para la exigencia indicada
        Dim cantPuntos As Integer = 0
        Dim sesionTemp As SesionResistencia

        ' This count sizes the arrays below, and the filling loop uses the same test, so both
        ' passes agree on how many points there are.
        If pExigencia <> "Todos" Then
            For Each sesionTemp In Me.trainingSessions
                If sesionTemp.Exigencia = pExigencia Then
                    cantPuntos += 1
                End If
            Next

            If pExigencia = "Bajo" Then
                gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_FrecCardiaca_") & " " & "(" & MetodosShared.Traductor.GetTextFor("_intl_GFX_Baja_") & ")"
            ElseIf pExigencia = "Alto" Then
                gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_FrecCardiaca_") & " " & "(" & MetodosShared.Traductor.GetTextFor("_intl_GFX_Alta_") & ")"
            ElseIf pExigencia = "Medio" Then
                gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_FrecCardiaca_") & " " & "(" & MetodosShared.Traductor.GetTextFor("_intl_GFX_Media_") & ")"
            End If
        Else
            cantPuntos = Me.trainingSessions.Count()
            gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_FrecCardiaca_")
        End If

        ' A text axis places points at ordinals 1, 2, 3… and shows TextLabels at those positions;
        ' with Min 1 and Max cantPuntos, the first and last sessions sit on the chart edges.
        gpaneTemp.XAxis.Type = ZedGraph.AxisType.Text
        gpaneTemp.XAxis.Scale.FontSpec.Angle = 65
        gpaneTemp.XAxis.Scale.FontSpec.IsBold = True
        gpaneTemp.XAxis.Scale.FontSpec.Size = 12

        gpaneTemp.XAxis.Scale.Max = cantPuntos
        gpaneTemp.XAxis.Scale.Min = 1

        gpaneTemp.YAxis.MajorGrid.IsVisible = True
        ' Fixed range from 0 to 90; readings outside it fall outside the plotted area.
        gpaneTemp.YAxis.Scale.Min = 0
        gpaneTemp.YAxis.Scale.Max = 90

        gpaneTemp.Fill = New Fill(Color.WhiteSmoke)
        gpaneTemp.Chart.Fill = New Fill(Color.White)

        ' Arrays declared with upper bound cantPuntos hold cantPuntos + 1 slots; the loops fill
        ' indices 0 to cantPuntos - 1, and the last slot keeps Nothing or 0.
        Dim labels() As String = New String(cantPuntos) {} 'Defino el array de labels para el grafico

        Dim i As Integer = 0

        Dim pulEnReposo(cantPuntos) As Double
        Dim pul5Min(cantPuntos) As Double
        Dim pul10Min(cantPuntos) As Double
        Dim pul30Min(cantPuntos) As Double

        If pExigencia = "Todos" Then

            For Each sesionTemp In trainingSessions
                ' The label uses a two-digit year: a user format of dd/MM/yyyy becomes dd/MM/yy.
                labels(i) = sesionTemp.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha.Replace("yyyy", "yy"))
                pulEnReposo(i) = sesionTemp.PulsacionesEnReposo
                pul5Min(i) = sesionTemp.Pulsaciones5Min
                pul10Min(i) = sesionTemp.Pulsaciones10Min
                pul30Min(i) = sesionTemp.Pulsaciones30Min
                i += 1
            Next

        Else

            Dim sesionTempLoop As SesionResistencia
            For Each sesionTempLoop In trainingSessions
                ' i advances only on matching sessions, so the filtered points are packed from
                ' index 0 in session order.
                If sesionTempLoop.Exigencia = pExigencia Then
                    labels(i) = sesionTempLoop.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha.Replace("yyyy", "yy"))
                    pulEnReposo(i) = sesionTempLoop.PulsacionesEnReposo
                    pul5Min(i) = sesionTempLoop.Pulsaciones5Min
                    pul10Min(i) = sesionTempLoop.Pulsaciones10Min
                    pul30Min(i) = sesionTempLoop.Pulsaciones30Min
                    i += 1
                End If
            Next
        End If

        Dim legendTemp As String = MetodosShared.Traductor.GetTextFor("_intl_GFX_EnReposo_")
        ' Curves are added in this order, which also sets their legend order; x values are
        ' Nothing, so each point takes its ordinal position on the text axis.
        Dim pulEnReposoCurve As LineItem = gpaneTemp.AddCurve(legendTemp, Nothing, pulEnReposo, Color.Green)

        pulEnReposoCurve.Symbol.Type = ZedGraph.SymbolType.UserDefined
        pulEnReposoCurve.Symbol.Size = 10
        pulEnReposoCurve.Symbol.Fill = New Fill(Color.Green)

        pulEnReposoCurve.Line.Width = 2
        ' Each line's area is filled with a white-to-color gradient at 90 degrees in that curve's
        ' own color.
        pulEnReposoCurve.Line.Fill = New Fill(Color.White, Color.Green, 90)

        Dim legend30 As String = MetodosShared.Traductor.GetTextFor("_intl_GFX_ALos30Min_")
        Dim pulseCurve30 As LineItem = gpaneTemp.AddCurve(legend30, Nothing, pul30Min, Color.DarkBlue)

        pulseCurve30.Symbol.Type = ZedGraph.SymbolType.Circle
        pulseCurve30.Symbol.Size = 10
        pulseCurve30.Symbol.Fill = New Fill(Color.DarkBlue)

        pulseCurve30.Line.Width = 2
        pulseCurve30.Line.Fill = New Fill(Color.White, Color.DarkBlue, 90)

        Dim legend10 As String = MetodosShared.Traductor.GetTextFor("_intl_GFX_ALos10Min_")
        Dim pulseCurve10 As LineItem = gpaneTemp.AddCurve(legend10, Nothing, pul10Min, Color.Red)

        pulseCurve10.Symbol.Type = ZedGraph.SymbolType.Diamond
        pulseCurve10.Symbol.Size = 10
        pulseCurve10.Symbol.Fill = New Fill(Color.Red)

        pulseCurve10.Line.Width = 2
        pulseCurve10.Line.Fill = New Fill(Color.White, Color.Red, 90)

        Dim legend5 As String = MetodosShared.Traductor.GetTextFor("_intl_GFX_ALos5Min_")
        Dim pulseCurve5 As LineItem = gpaneTemp.AddCurve(legend5, Nothing, pul5Min, Color.Orange)

        pulseCurve5.Symbol.Type = ZedGraph.SymbolType.Triangle
        pulseCurve5.Symbol.Size = 10
        pulseCurve5.Symbol.Fill = New Fill(Color.Orange)

        pulseCurve5.Line.Width = 2
        pulseCurve5.Line.Fill = New Fill(Color.White, Color.Orange, 90)

        ' The label at index k names the point at ordinal k + 1.
        gpaneTemp.XAxis.Scale.TextLabels = labels

        ' AxisChange recalculates the axes for the new data before Refresh repaints the control.
        zgcDesempeño.IsShowContextMenu = True
        Me.zgcDesempeño.AxisChange()
        Me.zgcDesempeño.Refresh()
    End Sub

    Private Sub GraficarVelocidad(ByVal pExigencia As String)

        Dim gpaneTemp As ZedGraph.GraphPane
        gpaneTemp = Me.zgcDesempeño.GraphPane

        ' Unlike the heart rate chart, the axis titles keep their existing AxisLabel objects and
        ' only their text changes, so they keep whatever font the pane already had.
        gpaneTemp.Title.IsVisible = True
        gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_Velocidad_")
        gpaneTemp.XAxis.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_SesionesDeEntrenamiento_")
        gpaneTemp.YAxis.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_KmsXHora_")

        ' Tics sit on the labels, matching points placed on whole ordinals.
        gpaneTemp.XAxis.MajorTic.IsBetweenLabels = False

        Dim cantPuntos As Integer = 0
        Dim sesionTemp As SesionResistencia

        If pExigencia <> "Todos" Then
            For Each sesionTemp In Me.trainingSessions
                If sesionTemp.Exigencia = pExigencia Then
                    cantPuntos += 1
                End If
            Next

            If pExigencia = "Bajo" Then
                gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_Velocidad_") & " " & "(" & MetodosShared.Traductor.GetTextFor("_intl_GFX_Baja_") & ")"
            ElseIf pExigencia = "Alto" Then
                gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_Velocidad_") & " " & "(" & MetodosShared.Traductor.GetTextFor("_intl_GFX_Alta_") & ")"
            ElseIf pExigencia = "Medio" Then
                gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_Velocidad_") & " " & "(" & MetodosShared.Traductor.GetTextFor("_intl_GFX_Media_") & ")"
            End If
        Else
            cantPuntos = Me.trainingSessions.Count()
            gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_Velocidad_")
        End If

        gpaneTemp.XAxis.Type = ZedGraph.AxisType.Text
        gpaneTemp.XAxis.Scale.FontSpec.Angle = 65
        gpaneTemp.XAxis.Scale.FontSpec.IsBold = True
        gpaneTemp.XAxis.Scale.FontSpec.Size = 12

        ' Half-unit margins center the points: with 3 sessions the axis runs from 0.5 to 3.5, and
        ' the points sit at 1, 2 and 3.
        gpaneTemp.XAxis.Scale.Max = cantPuntos + 0.5
        gpaneTemp.XAxis.Scale.Min = 0.5

        gpaneTemp.YAxis.MajorGrid.IsVisible = True
        gpaneTemp.YAxis.Scale.Max = 80
        gpaneTemp.YAxis.Scale.Min = 0.1

        gpaneTemp.Fill = New Fill(Color.WhiteSmoke)
        gpaneTemp.Chart.Fill = New Fill(Color.White)

        Dim arrayLabels() As String = New String(cantPuntos) {} 'Defino el array de labels para el grafico

        Dim i As Integer = 0

        Dim listaValores(cantPuntos) As Double
        Dim pointList As New PointPairList

        If pExigencia = "Todos" Then

            For Each sesionTemp In trainingSessions

                arrayLabels(i) = sesionTemp.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha.Replace("yyyy", "yy"))
                listaValores(i) = sesionTemp.VelocidadPromedio

                ' Error bar points use x = i + 1 so they line up with the average curve, which
                ' takes ordinals 1, 2, 3… from its Nothing x values; each bar runs from
                ' VelocidadMinima to VelocidadMaxima.
                pointList.Add(i + 1, sesionTemp.VelocidadMinima, sesionTemp.VelocidadMaxima)
                i += 1
            Next

        Else

            Dim sesionTempLoop As SesionResistencia
            For Each sesionTempLoop In trainingSessions
                If sesionTempLoop.Exigencia = pExigencia Then
                    arrayLabels(i) = sesionTempLoop.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha.Replace("yyyy", "yy"))
                    listaValores(i) = sesionTempLoop.VelocidadPromedio

                    pointList.Add(i + 1, sesionTempLoop.VelocidadMinima, sesionTempLoop.VelocidadMaxima)
                    i += 1
                End If
            Next

        End If

        'GRAFICO 1
        Dim curveTemp As LineItem

        curveTemp = gpaneTemp.AddCurve(MetodosShared.Traductor.GetTextFor("_intl_GFX_VelocidadPromedio_"), Nothing, listaValores, Color.Black, SymbolType.Diamond)

        curveTemp.Line.IsVisible = False
        curveTemp.Symbol.Fill = New Fill(Color.Red)
        curveTemp.Symbol.Size = 10

        Dim errorBar0 As ZedGraph.ErrorBarItem = gpaneTemp.AddErrorBar(MetodosShared.Traductor.GetTextFor("_intl_GFX_RangoDeVelocidades_"), pointList, Color.Blue)
        errorBar0.Bar.PenWidth = 6
        errorBar0.Bar.Symbol.IsVisible = False

        gpaneTemp.XAxis.Scale.TextLabels = arrayLabels

        Me.zgcDesempeño.AxisChange()
        Me.zgcDesempeño.Refresh()

    End Sub

    Private Sub GraficarDistancias(ByVal pExigencia As String)

        Dim gpaneTemp As ZedGraph.GraphPane
        gpaneTemp = Me.zgcDesempeño.GraphPane

        gpaneTemp.Title.IsVisible = True
        gpaneTemp.XAxis.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_SesionesDeEntrenamiento_")
        gpaneTemp.YAxis.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_DistanciasKms_")

        'Calcular cant de sesiones para la exigencia indicada
        Dim cantPuntos As Integer = 0
        Dim sesionTemp As SesionResistencia

        If pExigencia <> "Todos" Then
            For Each sesionTemp In Me.trainingSessions
                If sesionTemp.Exigencia = pExigencia Then
                    cantPuntos += 1
                End If
            Next

            If pExigencia = "Bajo" Then
                gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_Distancia_") & " " & "(" & MetodosShared.Traductor.GetTextFor("_intl_GFX_Baja_") & ")"
            ElseIf pExigencia = "Alto" Then
                gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_Distancia_") & " " & "(" & MetodosShared.Traductor.GetTextFor("_intl_GFX_Alta_") & ")"
            ElseIf pExigencia = "Medio" Then
                gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_Distancia_") & " " & "(" & MetodosShared.Traductor.GetTextFor("_intl_GFX_Media_") & ")"
            End If
        Else
            cantPuntos = Me.trainingSessions.Count()
            gpaneTemp.Title.Text = MetodosShared.Traductor.GetTextFor("_intl_GFX_Distancia_")
        End If

        ' Tics between labels and an axis running from 0 to cantPuntos + 1 leave one unit of
        ' margin on each side of the bars, which sit at ordinals 1 to cantPuntos.
        gpaneTemp.XAxis.MajorTic.IsBetweenLabels = True
        gpaneTemp.XAxis.Type = ZedGraph.AxisType.Text
        gpaneTemp.XAxis.Scale.FontSpec.Angle = 65
        gpaneTemp.XAxis.Scale.FontSpec.IsBold = True
        gpaneTemp.XAxis.Scale.FontSpec.Size = 12

        gpaneTemp.XAxis.Scale.Min = 0
        gpaneTemp.XAxis.Scale.Max = cantPuntos + 1
        gpaneTemp.YAxis.MajorGrid.IsVisible = True
        gpaneTemp.YAxis.Scale.Min = 0

        ' BoxObj takes x, y, width and height in axis units, with y as the top edge, so x2 acts as
        ' the top and y1 as the width. With Distancia 100 and 5 sessions, the band spans x from 0
        ' to 6 and y from 110 down to 90, that is Distancia ± 10 across the whole axis.
        Dim x1 As Double = 0
        Dim x2 As Double = currentTraining.Distancia + 10
        Dim y1 As Double = cantPuntos + 1
        Dim y2 As Double = 20
        Dim optionalMark As ZedGraph.BoxObj = New ZedGraph.BoxObj(x1, x2, y1, y2, Color.Empty, Color.Empty)
        ' The band fades left to right (gradient angle 0) from transparent to semi-opaque light
        ' green and is drawn behind the bars.
        optionalMark.Fill = New Fill(Color.Transparent, Color.FromArgb(200, Color.LightGreen), 0)
        optionalMark.ZOrder = ZOrder.E_BehindCurves
        gpaneTemp.GraphObjList.Add(optionalMark)

        gpaneTemp.Fill = New Fill(Color.WhiteSmoke)
        gpaneTemp.Chart.Fill = New Fill(Color.White)

        Dim labels() As String = New String(cantPuntos) {} 'Defino el array de labels para el grafico

        Dim arrayDistancias(cantPuntos) As Double
        Dim i As Integer = 0

        ' Tracks the largest plotted distance so it can size the Y axis.
        Dim maxDist As Double = 0

        If pExigencia = "Todos" Then

            Dim sesion As SesionResistencia
            For Each sesion In trainingSessions
                labels(i) = sesion.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha.Replace("yyyy", "yy"))
                arrayDistancias(i) = sesion.Distancia

                If maxDist < sesion.Distancia Then
                    maxDist = sesion.Distancia
                End If

                i += 1
            Next

        Else

            Dim sesionTempLoop As SesionResistencia
            For Each sesionTempLoop In trainingSessions
                If sesionTempLoop.Exigencia = pExigencia Then
                    labels(i) = sesionTempLoop.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha.Replace("yyyy", "yy"))
                    arrayDistancias(i) = sesionTempLoop.Distancia

                    If maxDist < sesionTempLoop.Distancia Then
                        maxDist = sesionTempLoop.Distancia
                    End If

                    i += 1
                End If
            Next

        End If

        ' With 40 as the longest distance, the Y axis ends at 65; when there are no points or
        ' every distance is 0, Y Max is left as it was.
        If maxDist > 0 Then
            gpaneTemp.YAxis.Scale.Max = maxDist + 25
        End If

        ' Bars take ordinal positions from their Nothing x values; the navy-white-navy gradient
        ' set next replaces the solid color given here as their fill.
        Dim barraEnLabelCurve As ZedGraph.BarItem = gpaneTemp.AddBar("", Nothing, arrayDistancias, Color.Red)

        barraEnLabelCurve.Bar.Fill = New Fill(Color.Navy, Color.White, Color.Navy)

        gpaneTemp.XAxis.Scale.TextLabels = labels

        Me.zgcDesempeño.AxisChange()
        Me.zgcDesempeño.Refresh()
    End Sub

#End Region

    ''' <summary>
    ''' Shared by the four heart rate buttons. Both the button losing its check and the one gaining
    ''' it raise CheckedChanged, so the pane is cleared on each event but drawn only when sender is
    ''' the button that is now checked.
    ''' </summary>
    Private Sub rbPulsacionesTodas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPulsacionesTodas.CheckedChanged, rbPulsacionesAlto.CheckedChanged, rbPulsacionesMedio.CheckedChanged, rbPulsacionesBajo.CheckedChanged
        'Borrar la curva del grafico
        Me.zgcDesempeño.GraphPane.CurveList.Clear()
        Me.zgcDesempeño.GraphPane.GraphObjList.Clear()

        If sender Is Me.rbPulsacionesTodas And Me.rbPulsacionesTodas.Checked = True Then
            GraficarPulsaciones("Todos")
        ElseIf sender Is Me.rbPulsacionesAlto And Me.rbPulsacionesAlto.Checked = True Then
            GraficarPulsaciones("Alto")
        ElseIf sender Is Me.rbPulsacionesMedio And Me.rbPulsacionesMedio.Checked = True Then
            GraficarPulsaciones("Medio")
        ElseIf sender Is Me.rbPulsacionesBajo And Me.rbPulsacionesBajo.Checked = True Then
            GraficarPulsaciones("Bajo")
        End If

    End Sub

    ''' <summary>
    ''' Same clear-then-draw pattern for the speed buttons, each mapped to its demand level.
    ''' </summary>
    Private Sub rbVelPromedio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVelPromedio.CheckedChanged, rbVelocidadB.CheckedChanged, rbVelocidadM.CheckedChanged, rbVelocidadA.CheckedChanged
        'Borrar la curva del grafico
        Me.zgcDesempeño.GraphPane.CurveList.Clear()
        Me.zgcDesempeño.GraphPane.GraphObjList.Clear()

        If sender Is Me.rbVelPromedio And Me.rbVelPromedio.Checked = True Then
            GraficarVelocidad("Todos")
        ElseIf sender Is Me.rbVelocidadB And Me.rbVelocidadB.Checked = True Then
            GraficarVelocidad("Bajo")
        ElseIf sender Is Me.rbVelocidadM And Me.rbVelocidadM.Checked = True Then
            GraficarVelocidad("Medio")
        ElseIf sender Is Me.rbVelocidadA And Me.rbVelocidadA.Checked = True Then
            GraficarVelocidad("Alto")
        End If

    End Sub

    ''' <summary>
    ''' Handles the three general-panel buttons, each plotting all sessions of a different measure;
    ''' they share one chart, so clearing first keeps one measure's curves from piling onto
    ''' another's.
    ''' </summary>
    Private Sub rbPulsacionesGral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPulsacionesGral.CheckedChanged, rbDistanciasGral.CheckedChanged, rbVelocidadGral.CheckedChanged
        'Borrar la curva del gráfico
        Me.zgcDesempeño.GraphPane.CurveList.Clear()
        Me.zgcDesempeño.GraphPane.GraphObjList.Clear()

        If sender Is Me.rbPulsacionesGral And Me.rbPulsacionesGral.Checked = True Then
            GraficarPulsaciones("Todos")
        ElseIf sender Is Me.rbDistanciasGral And Me.rbDistanciasGral.Checked = True Then
            GraficarDistancias("Todos")
        ElseIf sender Is Me.rbVelocidadGral And Me.rbVelocidadGral.Checked = True Then
            GraficarVelocidad("Todos")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the distance buttons; clearing GraphObjList also removes the green band,
    ''' which GraficarDistancias adds again on each call.
    ''' </summary>
    Private Sub rbDistancias_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDistancias.CheckedChanged, rbDistanciaBaja.CheckedChanged, rbDistanciaM.CheckedChanged, rbDistanciaA.CheckedChanged
        'Borrar la curva del gráfico
        Me.zgcDesempeño.GraphPane.CurveList.Clear()
        Me.zgcDesempeño.GraphPane.GraphObjList.Clear()

        If sender Is Me.rbDistancias And Me.rbDistancias.Checked = True Then
            GraficarDistancias("Todos")
        ElseIf sender Is Me.rbDistanciaBaja And Me.rbDistanciaBaja.Checked = True Then
            GraficarDistancias("Bajo")
        ElseIf sender Is Me.rbDistanciaM And Me.rbDistanciaM.Checked = True Then
            GraficarDistancias("Medio")
        ElseIf sender Is Me.rbDistanciaA And Me.rbDistanciaA.Checked = True Then
            GraficarDistancias("Alto")
        End If

    End Sub

End Class
