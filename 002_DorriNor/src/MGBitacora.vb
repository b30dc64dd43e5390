' Lays out a training-log panel from an exercise schema. Setting Ejercicios walks the exercise
' rows and, for each one with non-blank observations, calls EscribirObsEjercicio, which adds a
' bold title label and a measured observation label to PanelBitacora and returns their combined
' height. The setter adds up these heights so the control grows to fit every entry below
' PanelFecha. Both panels paint their own gradient backgrounds.
Imports GalriRel

Partial Public Class MGBitacora

    Dim strFormat As New System.Drawing.StringFormat

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        ' ResizeRedraw makes both gradient panels repaint on every resize, and double buffering
        ' keeps that repaint from flickering.
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)


        ' When text does not fit the measuring box, it is cut at a word boundary.
        strFormat.Trimming = StringTrimming.Word
    End Sub

#Region "carga"

    Public WriteOnly Property Ejercicios() As EsquemaEntrenamiento

        Set(ByVal Value As EsquemaEntrenamiento)
            Dim alturaPanel As Integer = Me.PanelFecha.Height
            Dim altura As Integer
            Dim ejercicioRow As EsquemaEntrenamiento.EjerciciosRow
            ' Labels docked Top stack with the most recently added one on top, so walking the rows
            ' backwards leaves row 0 at the top of the panel.
            For i As Integer = Value.Ejercicios.Rows.Count - 1 To 0 Step -1
                ejercicioRow = Value.Ejercicios.Rows(i)
                If ejercicioRow.ValueObservaciones.Trim.Length > 0 Then
                    altura = EscribirObsEjercicio(ejercicioRow.Nombre, ejercicioRow.ValueObservaciones, ejercicioRow.ValueValoracion)
                    alturaPanel = alturaPanel + altura
                End If
            Next
            ' The 5 pixels are a bottom margin below the last entry.
            Me.Height = alturaPanel + 5
        End Set

    End Property

    Private Function EscribirObsEjercicio(ByVal nombreEjercicio As String, ByVal observacionesEjercicio As String, ByVal valorEjercicio As Long) As Integer
        Dim medidaobs As System.Drawing.SizeF
        Dim altoObs As Integer = 0
        Dim alturaObs As Integer = 0
        Dim alturaPanelObs As Integer = 0


        'Escribo la observacion del ejercicio
        Dim obsPanel As New System.Windows.Forms.Label
        obsPanel.Text = observacionesEjercicio
        obsPanel.Dock = System.Windows.Forms.DockStyle.Top
        obsPanel.BackColor = Color.Transparent
        obsPanel.Tag = "OBS"
        Me.PanelBitacora.Controls.Add(obsPanel)

        ' The extra line ending in an underscore adds one line of slack to the measurement, so the
        ' label never ends up one line too short.
        Dim observacionesEjercicio2 As String = observacionesEjercicio & Environment.NewLine & "                 _"
        Using g As System.Drawing.Graphics = obsPanel.CreateGraphics
            ' The text wraps at the control's width, and the measured height is capped at 500.
            medidaobs = g.MeasureString(observacionesEjercicio2, Me.Font, New SizeF(Me.Width, 500), Me.strFormat)
        End Using
        altoObs = medidaobs.Height

        ' The height gets a further 10% margin; for example, a measured 40 becomes 44.
        alturaObs = altoObs * 1.1
        obsPanel.Height = alturaObs

        Dim valoracion As String
        'Escribo el nombre del ejercicio
        If valorEjercicio > 0 Then
            valoracion = " (" & valorEjercicio.ToString & "/10)"
        End If
        Dim ejerciciolbl As New System.Windows.Forms.Label
        ejerciciolbl.Text = nombreEjercicio & valoracion
        ejerciciolbl.Font = New System.Drawing.Font(Font, Drawing.FontStyle.Bold)
        ejerciciolbl.Dock = System.Windows.Forms.DockStyle.Top
        ejerciciolbl.Height = 20
        ejerciciolbl.BackColor = Color.Transparent
        ' The title is added after its observation, so Top docking places it just above that text.
        Me.PanelBitacora.Controls.Add(ejerciciolbl)

        alturaPanelObs = obsPanel.Height + ejerciciolbl.Height

        Return alturaPanelObs
    End Function

#End Region


#Region "gradiente fondo"
    Private Sub PanelFecha_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelFecha.Paint
        Dim myRect As New Rectangle(0, 0, sender.Width, sender.Height)
        Dim myLinearGradientBrush As New System.Drawing.Drawing2D.LinearGradientBrush( _
            myRect, Color.LightSteelBlue, Color.DarkBlue, _
            System.Drawing.Drawing2D.LinearGradientMode.Vertical)

        Dim myBlend As New System.Drawing.Drawing2D.Blend
        ' With these factors the brush goes from LightSteelBlue at the edges to full DarkBlue at
        ' mid-height, giving a symmetric band.
        Dim myFactors() As Single = {0.0F, 0.5F, 1.0F, 0.5F, 0.0F}
        Dim myPositions() As Single = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        myBlend.Factors = myFactors
        myBlend.Positions = myPositions
        myLinearGradientBrush.Blend = myBlend

        e.Graphics.FillRectangle(myLinearGradientBrush, myRect)
        myLinearGradientBrush.Dispose()

    End Sub

    Private Sub PanelBitacora_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelBitacora.Paint
        ' fondo con degrade
        Dim myRect As New Rectangle(0, 0, sender.Width, sender.Height)
        Dim myLinearGradientBrush As New System.Drawing.Drawing2D.LinearGradientBrush( _
            myRect, Drawing.Color.LightSteelBlue, Drawing.Color.WhiteSmoke, _
            System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal)
        e.Graphics.FillRectangle(myLinearGradientBrush, myRect)
        myLinearGradientBrush.Dispose()

    End Sub

#End Region

End Class
