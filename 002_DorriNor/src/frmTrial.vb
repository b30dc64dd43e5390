' Trial notice window: the constructor fills a usage bar by the remaining runs out of the allowed
' total and colours it by how few remain. Loading translates the form, shows contact details and
' starts a timer whose ticks count down the exit button's caption until the button is enabled.
Imports CommonUI
Public Class frmTrial
    Inherits VentanaBase
    Private contador As Integer
    Public Sub New(ByVal pEjecuciones As Integer, ByVal pContador As Integer)

        MyBase.New()
        InitializeComponent()
        contador = pContador

        Dim FormatoEjecuciones As String = traductor.GetTextFor("_intl_TrialRestanXEjecucionesDeY_")
        Me.MgBar1.Text = String.Format(FormatoEjecuciones, pEjecuciones, DatosComprador.CantidadDeUsos)

        ' Fill width scales with the remaining runs: with a 300-pixel bar, 5 left of 20 gives
        ' 300*5/20 = 75.
        Me.MgBar2.Width = Me.MgBar1.Width * pEjecuciones / DatosComprador.CantidadDeUsos
        ' The thresholds are strict: 5 of 20 is not below 20/4 = 5 but is below 10, so it gets the
        ' yellow pair.
        If pEjecuciones < DatosComprador.CantidadDeUsos / 4 Then
            Me.MgBar2.ColorFinal = System.Drawing.Color.Firebrick
            Me.MgBar2.ColorInicial = System.Drawing.Color.Maroon
        ElseIf pEjecuciones < DatosComprador.CantidadDeUsos / 2 Then
            Me.MgBar2.ColorFinal = System.Drawing.Color.Khaki
            Me.MgBar2.ColorInicial = System.Drawing.Color.Goldenrod
        Else
            Me.MgBar2.ColorFinal = System.Drawing.Color.OliveDrab
            Me.MgBar2.ColorInicial = System.Drawing.Color.DarkOliveGreen
        End If

    End Sub


    Private Sub TimerTrial_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerTrial.Tick
        Dim txtSalir As String = traductor.GetTextFor("_intl_TrialSALIR_")
        ' At contador 1 the caption shows (1), and the button is enabled on the next tick.
        If contador > 0 Then
            btnSalir.Text = txtSalir & " (" & contador & ")"
            contador -= 1
        Else
            btnSalir.Text = txtSalir
            btnSalir.Enabled = True
        End If

    End Sub

    Private Sub frmTrial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        traductor.TranslateForm(Me)
        Me.lblVersion.Text = "v.3.0.2"
        Me.TimerTrial.Enabled = True

        Me.PictureBox1.Image = DatosComprador.GetImagenCabañaHorizontal

        Me.lblMail.Text = DatosComprador.MailDorriNor
        Me.lblWebPage.Text = DatosComprador.WebDorriNor

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(pevent)

        ' The offset of 1 and the size minus 3 keep the 3-pixel border inside the client area.
        pevent.Graphics.DrawRectangle(New Pen(System.Drawing.Color.Sienna, 3), _
                        New System.Drawing.Rectangle(1, 1, Me.ClientSize.Width - 3, Me.ClientSize.Height - 3))

    End Sub
End Class
