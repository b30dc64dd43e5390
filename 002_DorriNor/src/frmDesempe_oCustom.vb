' Shows one horse's details and one of its trainings, with the training's sessions shown either as
' a list of per-session log controls or as a chart. The constructor only stores the horse and
' training. The Load handler reads the horse's data, fetches that training's sessions sorted by
' date into trainingSessions, builds the exercise tree from the training's definition, and then
' opens the log view. trainingSessions is state shared by the log view and the chart routines, so
' it must be filled before any of them runs. Form text and chart context-menu entries are
' translated through Traductor.
Imports GalriRel

Public Class frmDesempeñoCustom
    Inherits VentanaBaseTraining

    Dim currentHorse As CCaballo
    Dim currentTraining As CEntrenamiento
    ''' <summary>
    ''' Filled once in the Load handler with this training's sessions sorted by date, and Nothing
    ''' until then; the log view and both chart routines iterate it.
    ''' </summary>
    Dim trainingSessions As Collection

    Public Sub New(ByVal pCaballo As CCaballo, ByVal pEntrenamiento As CEntrenamiento)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        '
        Traductor.TranslateForm(Me)
        'Add any initialization after the InitializeComponent() call
        currentHorse = pCaballo
        ' Only stores the objects; all reading and querying waits for the Load handler.
        currentTraining = pEntrenamiento

    End Sub
    Private Sub frmDesempeñoCustom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        Me.btnVerBitacora.IconoBoton = GetEmbeddedImage("bitacora.png", 27, 27)

        ' These two images take indexes 0 and 1, which CargarArbolDeEjercicios uses for top-level
        ' exercises and their children respectively.
        ImageList1.Images.Add(GetEmbeddedImage("item_over_bg.gif"), Color.Transparent)
        ImageList1.Images.Add(GetEmbeddedImage("Bullet2.png"), Color.Transparent)

        Me.btnVerBitacora.Text = ""
        Panel3.AutoScroll = False
        '
        ' Ponemos informacion del caballo
        ' 
        currentHorse.LeerRef()
        lblNombre.Text = currentHorse.Nombre
        lblRP.Text = currentHorse.RP
        ' An unset birth date stays at Date.MinValue and leaves the age blank.
        If currentHorse.Nacimiento <> Date.MinValue Then
            ' CInt rounds the day count divided by 365 rather than truncating it: 4,000 days gives
            ' 10.96, shown as 11.
            Dim edad As Integer = CInt(Date.Today.Subtract(currentHorse.Nacimiento).Days / 365)
            Me.lblEdad.Text = edad & " " & Traductor.GetTextFor("_intl_Años_")
        Else
            Me.lblEdad.Text = ""
        End If
        Dim pathFoto As String
        ' A non-zero count converts to True; only the first image is tried, and a missing file
        ' leaves the picture unchanged.
        If currentHorse.Imagenes.Count Then
            pathFoto = DIR_IMG & CType(currentHorse.Imagenes.Item(1), CImagen).Ubicacion
            If IO.File.Exists(pathFoto) Then
                MgPicture1.Imagen = Image.FromFile(pathFoto)
            End If
        End If

        '
        ' Ponemos informacion del entrenamiento
        ' 
        Dim criterio As New MGFiltro
        criterio.agregarCondicion("oidEntrenamiento", MGFiltro.Operador.igual, currentTraining.oidEntrenamiento)
        criterio.ordenarPor("Fecha")
        ' Sessions must be loaded here, before the log view call below, because that view and the
        ' chart routines iterate this collection.
        trainingSessions = SesionCustom.GetSesiones(criterio)
        lblCompetencia.Text = currentTraining.TipoDePrueba
        lblCantSesiones.Text = trainingSessions.Count
        lblFechaInicio.Text = currentTraining.FechaInicio.Date

        Dim esq As New DefinicionEntrenamiento(currentTraining.idDefinicion)
        CType(esq, ObjetoPersistente).LeerRegistro()
        CargarArbolDeEjercicios(esq.Esquema)

        ' Calling the click handler directly makes the form open on the log view, with the log
        ' button disabled.
        btnVerBitacora_Click(Me.btnVerBitacora, Nothing)
        AddHandler zgcDesempeño.ContextMenuBuilder, AddressOf ConfiguroMenu
    End Sub

    Private Sub CargarArbolDeEjercicios(ByVal trainingScheme As EsquemaEntrenamiento)
        tvEjercicios.Nodes.Clear()
        For Each ejercicio As EsquemaEntrenamiento.EjerciciosRow In trainingScheme.Ejercicios.Rows
            ' A null or empty parent id marks a root exercise; OrElse skips the empty-string test
            ' when the value is null.
            If ejercicio.idPadre Is System.DBNull.Value OrElse ejercicio.idPadre = "" Then
                Dim node As New TreeNode(ejercicio.Nombre)
                node.ImageIndex = 0
                node.SelectedImageIndex = 0
                node.Tag = ejercicio
                tvEjercicios.Nodes.Add(node)
            Else
                Dim idPadre As String = ejercicio.idPadre
                ' Only top-level nodes are searched, so the tree has two levels. A row whose
                ' parent is itself a child, or whose parent row comes later in the table, gets no
                ' node. A parent id that matches several roots adds a copy under each.
                For Each parentNode As TreeNode In tvEjercicios.Nodes
                    Dim ej As EsquemaEntrenamiento.EjerciciosRow = CType(parentNode.Tag, EsquemaEntrenamiento.EjerciciosRow)
                    If ej.idEjercicio = idPadre Then
                        Dim node As New TreeNode(ejercicio.Nombre)
                        node.ImageIndex = 1
                        node.SelectedImageIndex = 1
                        node.Tag = ejercicio
                        parentNode.Nodes.Add(node)
                    End If
                Next
            End If
        Next
        tvEjercicios.ExpandAll()
    End Sub
    Private Sub ConfiguroMenu(ByVal sender As ZedGraph.ZedGraphControl, ByVal menu As System.Windows.Forms.ContextMenuStrip, ByVal mousePt As Point, ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState)
        Dim i As Integer
        Dim item As ToolStripItem
        For i = 0 To menu.Items.Count - 1
            item = menu.Items.Item(i)
            ' Each entry's current text becomes part of the lookup key, so an entry titled Copy is
            ' looked up as _intl_ZGCM_Copy_.
            item.Text = Traductor.GetTextFor("_intl_ZGCM_" & item.Text & "_")
        Next
    End Sub
    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
    Private Function configurarGrafica() As ZedGraph.GraphPane
        Me.zgcDesempeño.GraphPane.XAxis.Title.Text = Traductor.GetTextFor("_intl_CE_SesionesDeEntrenamiento_")
        Me.zgcDesempeño.GraphPane.YAxis.Title.Text = Traductor.GetTextFor("_intl_CE_Valoracion_")

        Dim z As Integer = trainingSessions.Count

        Me.zgcDesempeño.GraphPane.XAxis.MajorTic.IsBetweenLabels = True
        Me.zgcDesempeño.GraphPane.XAxis.Type = ZedGraph.AxisType.Text
        Me.zgcDesempeño.GraphPane.XAxis.Scale.FontSpec.Angle = 65
        Me.zgcDesempeño.GraphPane.XAxis.Scale.FontSpec.IsBold = True
        Me.zgcDesempeño.GraphPane.XAxis.Scale.FontSpec.Size = 12
        Me.zgcDesempeño.GraphPane.XAxis.Scale.Min = 0
        ' Text-axis positions run from 1 to the session count, so padding the range by one on each
        ' side keeps every point inside: 4 sessions give a range of 0 to 5.
        Me.zgcDesempeño.GraphPane.XAxis.Scale.Max = z + 1

        Me.zgcDesempeño.GraphPane.YAxis.MajorGrid.IsVisible = True
        Me.zgcDesempeño.GraphPane.YAxis.Scale.Max = 10.5

        ' Each BoxObj takes x, top y, width and height, with the height extending downward. This
        ' band covers 8 to 10, the next covers 5 to 8 and the last covers 0 to 5, and each spans
        ' the whole x range behind the curves.
        Dim bo As New ZedGraph.BoxObj(0, 10, z + 1, 2, Color.Empty, Color.Empty)
        bo.Fill = New ZedGraph.Fill(Color.Transparent, Color.FromArgb(200, Color.LightGreen), 0.0F)
        bo.ZOrder = ZedGraph.ZOrder.E_BehindCurves
        Me.zgcDesempeño.GraphPane.GraphObjList.Add(bo)

        Dim bo2 As New ZedGraph.BoxObj(0, 8, z + 1, 3, Color.Empty, Color.Empty)
        bo2.Fill = New ZedGraph.Fill(Color.Transparent, Color.FromArgb(150, Color.Gold), 0.0F)
        bo2.ZOrder = ZedGraph.ZOrder.E_BehindCurves
        Me.zgcDesempeño.GraphPane.GraphObjList.Add(bo2)

        Dim bo3 As New ZedGraph.BoxObj(0, 5, z + 1, 5, Color.Empty, Color.Empty)
        bo3.Fill = New ZedGraph.Fill(Color.Transparent, Color.FromArgb(200, Color.Salmon), 45.0F)
        bo3.ZOrder = ZedGraph.ZOrder.E_BehindCurves
        Me.zgcDesempeño.GraphPane.GraphObjList.Add(bo3)

        Me.zgcDesempeño.GraphPane.Fill = New ZedGraph.Fill(Color.WhiteSmoke)
        Me.zgcDesempeño.GraphPane.Chart.Fill = New ZedGraph.Fill(Color.WhiteSmoke)
        Return Me.zgcDesempeño.GraphPane
    End Function
    Private Sub cargarGraficaAndares(ByVal pGraphPane As ZedGraph.GraphPane)
        Dim myPane As ZedGraph.GraphPane = pGraphPane
        myPane.Title.Text = Traductor.GetTextFor("_intl_CE_Andares_")
        '
        ' ahora las barras
        '
        Dim intentos As Integer = trainingSessions.Count
        ' VB array sizes are upper bounds, so both arrays hold one more element than there are
        ' sessions, and the last slot is never filled.
        Dim labels(intentos) As String
        Dim intentosData(intentos) As Double
        Dim c As Integer = 0
        Dim sesion As SesionCustom
        For Each sesion In trainingSessions
            ' Replacing yyyy with yy shortens the year in the configured format, for example
            ' dd/MM/yyyy becomes dd/MM/yy.
            labels(c) = sesion.Fecha.ToString(userConfigSettings.FormatoFecha.Replace("yyyy", "yy"))
            intentosData(c) = 0
            c += 1
        Next
        Dim myBar As ZedGraph.BarItem = myPane.AddBar("", Nothing, intentosData, Color.Red)
        myBar.Bar.Fill = New ZedGraph.Fill(Color.Navy, Color.White, Color.Navy)
        myPane.XAxis.Scale.TextLabels = labels
        ' Recalculates the axis scales after the bars and text labels are set.
        Me.zgcDesempeño.AxisChange()
    End Sub

    Private Sub btnVerBitacora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerBitacora.Click
        btnVerBitacora.Enabled = False
        zgcDesempeño.Visible = False
        zgcDesempeño.Dock = DockStyle.None
        ' Clearing first keeps repeated clicks from stacking a second set of log controls.
        ContenedorBitacora.Controls.Clear()
        ContenedorBitacora.Visible = True
        ContenedorBitacora.Dock = DockStyle.Fill
        For Each sesion As SesionCustom In trainingSessions
            Dim newBitacora As New MGBitacora()
            newBitacora.lblFechaSesion.Text = sesion.Fecha.ToString(userConfigSettings.FormatoFecha)
            newBitacora.lblEntrenador.Text = sesion.Entrenador
            newBitacora.Ejercicios = sesion.DatosDeLaSesion
            ' With Dock Top, WinForms places later-added controls above earlier ones, so the
            ' latest session appears first in the list.
            newBitacora.Dock = DockStyle.Top
            ContenedorBitacora.Controls.Add(newBitacora)
        Next
    End Sub

    ''' <summary>
    ''' Does the reverse of the log view: it hides the log container, lets the chart fill its
    ''' parent, and re-enables the log button so the user can switch back.
    ''' </summary>
    Private Sub btnVerGrafica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnVerBitacora.Enabled = True
        ContenedorBitacora.Visible = False
        ContenedorBitacora.Dock = DockStyle.None
        zgcDesempeño.Visible = True
        zgcDesempeño.Dock = DockStyle.Fill
    End Sub

End Class
