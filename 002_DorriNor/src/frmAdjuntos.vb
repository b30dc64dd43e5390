' Lists the attachments of one CCaballo in a panel and sizes the form to fit them. On load the
' form is translated, the record's name is shown, and CargarListaAdjuntos fetches the attachments
' whose oidC equals the record's oidCaballo. It rebuilds the panel with one ucAdjunto per
' attachment, or a single translated label when there are none. The list is rebuilt whenever a
' ucAdjunto raises AdjuntoEliminado, and after the add dialog closes with OK.
Option Strict On
Option Explicit On

Imports GalriRel

Public Class frmAdjuntos
    Private currentCaballo As CCaballo
    Private Const ALTO_CONTROL_ATT As Integer = 32

    Public Sub New(ByVal unC As CCaballo)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        currentCaballo = unC
    End Sub

    Private Sub frmAdjuntos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MetodosShared.Traductor.TranslateForm(Me)

        Me.labelCaballo.Text = Me.currentCaballo.Nombre
        Me.CargarListaAdjuntos()
    End Sub

    Private Sub CargarListaAdjuntos()
        Dim filtro As New MGFiltro
        filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, currentCaballo.oidCaballo)
        Dim adjuntos As Collection = Adjunto.GetAdjuntos(filtro)

        ' The old controls are copied to an array, then cleared and disposed, so the loop does not
        ' walk a collection that changes; with no controls, the array bound is -1 and the array is
        ' empty.
        Dim controlesViejos(pnlAdjuntos.Controls.Count - 1) As Control
        pnlAdjuntos.Controls.CopyTo(controlesViejos, 0)
        pnlAdjuntos.Controls.Clear()
        For Each controlViejo As Control In controlesViejos
            controlViejo.Dispose()
        Next
        Dim unAdjunto As Adjunto
        If adjuntos.Count > 0 Then
            ' Each row is 32 pixels plus 6 of padding, so 3 attachments give 3*32+6 = 102; five
            ' give 166, which is also the cap used beyond five.
            If adjuntos.Count > 5 Then
                pnlAdjuntos.Height = 166
            Else
                pnlAdjuntos.Height = (adjuntos.Count * ALTO_CONTROL_ATT) + 6
            End If
            Dim unUC As ucAdjunto
            For Each unAdjunto In adjuntos
                unUC = New ucAdjunto
                unUC.AdjuntoActual = unAdjunto
                pnlAdjuntos.Controls.Add(unUC)
                unUC.Dock = DockStyle.Top
                ' Each new control gets its own handler; the previous controls were disposed
                ' above.
                AddHandler unUC.AdjuntoEliminado, AddressOf OnAdjuntoEliminado
            Next
        Else
            Dim lblNoHayAdjuntos As New Label
            lblNoHayAdjuntos.TextAlign = ContentAlignment.MiddleCenter
            lblNoHayAdjuntos.Text = MetodosShared.Traductor.GetTextFor("_intl_NoHayArchivosAdjuntos_")
            pnlAdjuntos.Controls.Add(lblNoHayAdjuntos)
            lblNoHayAdjuntos.Dock = DockStyle.Fill
            Me.pnlAdjuntos.Height = 36
        End If
        ' deltaHeight is the non-client height (title bar and borders), so the client area ends 10
        ' pixels below the panel.
        Dim deltaHeight As Integer = Me.Height - Me.ClientSize.Height
        Me.Height = Me.pnlAdjuntos.Location.Y + Me.pnlAdjuntos.Height + deltaHeight + 10
    End Sub

    Public Sub OnAdjuntoEliminado(ByVal sender As Object)
        CargarListaAdjuntos()
    End Sub

    Private Sub lnkAgregarAdjunto_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAgregarAdjunto.LinkClicked
        Dim result As DialogResult
        Using agregadorNuevo As New frmAgregarModificarAdjunto(currentCaballo)
            result = agregadorNuevo.ShowDialog(Me)
        End Using
        If result = DialogResult.OK Then
            Me.CargarListaAdjuntos()
        End If
    End Sub
End Class
