''' <summary>
''' Shows one task as a clickable notification with a priority light and the task name over a
''' transparent background. SetValues picks the normal and hover images from the task's priority and
''' fills the label. The shared mouse enter and leave handlers then switch the light and the label
''' between bold dark-red and regular black. Clicks on any of the three inner controls raise one
''' ClickNotificacion event carrying this control.
''' </summary>
Public Class NotificacionTarea

    Public Event ClickNotificacion(ByVal sender As Object)
    Private imgLuzApagada As Image
    Private imgLuz As Image
    Private imgLuzOver As Image
    Private fntEtiqueta As Font

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        Me.BackColor = System.Drawing.Color.Transparent

        imgLuzApagada = MetodosShared.GetEmbeddedImage("GlobeHundidoApagado.png")
    End Sub

    Public Sub SetValues(ByVal pTarea As GalriRel.CTarea)
        ' Only the exact strings "Alta", "Baja" and "Media" match. Any other value keeps the
        ' previous images, which are Nothing on a first call, so the light shows no image.
        If pTarea.Prioridad = "Alta" Then
            imgLuz = MetodosShared.GetEmbeddedImage("GlobeRedHundido.png")
            imgLuzOver = MetodosShared.GetEmbeddedImage("GlobeRedHundidoOver.png")
        ElseIf pTarea.Prioridad = "Baja" Then
            imgLuz = MetodosShared.GetEmbeddedImage("GlobeGreenHundido.png")
            imgLuzOver = MetodosShared.GetEmbeddedImage("GlobeGreenHundidoOver.png")
        ElseIf pTarea.Prioridad = "Media" Then
            imgLuz = MetodosShared.GetEmbeddedImage("GlobeYellowHundido.png")
            imgLuzOver = MetodosShared.GetEmbeddedImage("GlobeYellowHundidoOver.png")
        End If
        Me.PicBoxPrioridad.Image = imgLuz

        Me.lblDescripcionTarea.Text = pTarea.Nombre
        Me.PictBoxVerTarea.Tag = pTarea
    End Sub
    Private Sub PicBoxPrioridad_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicBoxPrioridad.MouseEnter, lblDescripcionTarea.MouseEnter
        Me.PicBoxPrioridad.Image = imgLuzOver
        Me.lblDescripcionTarea.ForeColor = Color.DarkRed
        ' The label is given the new font before the old one is disposed, so it never holds a
        ' disposed font. fntEtiqueta owns only fonts created here.
        Dim fntAnterior As Font = fntEtiqueta
        fntEtiqueta = New Font(Me.Font, FontStyle.Bold)
        Me.lblDescripcionTarea.Font = fntEtiqueta
        If fntAnterior IsNot Nothing Then fntAnterior.Dispose()
    End Sub
    Private Sub PicBoxPrioridad_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicBoxPrioridad.MouseLeave, lblDescripcionTarea.MouseLeave
        Me.PicBoxPrioridad.Image = imgLuz
        Me.lblDescripcionTarea.ForeColor = Color.Black
        Dim fntAnterior As Font = fntEtiqueta
        fntEtiqueta = New Font(Me.Font, FontStyle.Regular)
        Me.lblDescripcionTarea.Font = fntEtiqueta
        If fntAnterior IsNot Nothing Then fntAnterior.Dispose()
    End Sub
    Private Sub lblDescripcionTarea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictBoxVerTarea.Click, PicBoxPrioridad.Click, lblDescripcionTarea.Click
        ' The sender is this notification, not the inner control that was clicked.
        RaiseEvent ClickNotificacion(Me)
    End Sub
End Class
