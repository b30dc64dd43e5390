' A user control that lists every attachment belonging to one CCaballo record. Assigning
' CaballoAMostrar triggers CargarListaAdjuntos, which queries attachments whose oidC matches the
' record's oidCaballo. It then rebuilds pnlAdjuntos with one ucAdjunto per attachment, or a
' centred label when there are none, and resets the control's height. Both adding an attachment
' through the dialog and any child raising AdjuntoEliminado trigger the same full reload.
Option Strict On
Option Explicit On 

Imports GalriRel
Imports System.Resources

Public Class ucDatosAdjuntos
    Private _currentCaballo As CCaballo
    Private Const ALTO_CONTROL_ATT As Integer = 32

    Public Sub New()
        MyBase.New()

        SetStyle(Windows.Forms.ControlStyles.DoubleBuffer, True)
        SetStyle(Windows.Forms.ControlStyles.ResizeRedraw, True)
        SetStyle(Windows.Forms.ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(Windows.Forms.ControlStyles.UserPaint, True)
        SetStyle(Windows.Forms.ControlStyles.SupportsTransparentBackColor, True)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        BackColor = Color.Transparent

    End Sub

    Public Property CaballoAMostrar() As Object
        Get
            Return Me._currentCaballo
        End Get
        Set(ByVal Value As Object)
            ' A value that is not a CCaballo makes CType throw. Nothing clears the field but skips
            ' the reload, so the old list stays visible.
            Me._currentCaballo = CType(Value, CCaballo)
            If Not IsNothing(_currentCaballo) Then
                CargarListaAdjuntos()
            End If
        End Set
    End Property

    Private Sub lnkAgregarAdjunto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAgregarAdjunto.LinkClicked
        Dim frmAgrMod As New frmAgregarModificarAdjunto(Me._currentCaballo)
        Try
            If frmAgrMod.ShowDialog(Me) = DialogResult.OK Then
                CargarListaAdjuntos()
            End If
        Finally
            ' The dialog is disposed in Finally, even if ShowDialog throws, and the list is
            ' reloaded only when the result is OK.
            frmAgrMod.Dispose()
        End Try
    End Sub
    Private Sub CargarListaAdjuntos()
        Dim fil As New MGFiltro
        ' The filter compares the attachment's oidC column with this record's oidCaballo.
        fil.agregarCondicion("oidC", MGFiltro.Operador.Igual, _currentCaballo.oidCaballo)
        Dim cadjuntos As Collection = Adjunto.GetAdjuntos(fil)
        ' The loop runs backwards because disposing a child removes it from the Controls
        ' collection, which shifts the indexes. Unhooking the handler first keeps a discarded
        ' child from triggering another reload.
        For i As Integer = Me.pnlAdjuntos.Controls.Count - 1 To 0 Step -1
            Dim ctlViejo As Control = Me.pnlAdjuntos.Controls(i)
            If TypeOf ctlViejo Is ucAdjunto Then
                RemoveHandler DirectCast(ctlViejo, ucAdjunto).AdjuntoEliminado, AddressOf OnAdjuntoEliminado
            End If
            ctlViejo.Dispose()
        Next
        ' Clears anything disposal did not already remove, so the panel starts empty before
        ' rebuilding.
        Me.pnlAdjuntos.Controls.Clear()
        Dim adjuntoActual As Adjunto
        If cadjuntos.Count > 0 Then
            For Each adjuntoActual In cadjuntos
                ' Setting AdjuntoActual before the control is added means it is populated before
                ' it is shown.
                Dim uadj As New ucAdjunto
                uadj.AdjuntoActual = adjuntoActual
                Me.pnlAdjuntos.Controls.Add(uadj)
                uadj.Dock = DockStyle.Top
                AddHandler uadj.AdjuntoEliminado, AddressOf OnAdjuntoEliminado
            Next
        Else
            'meto un label avisando que no hay ningun adjunto
            Dim sinAdjuntos As New Label
            sinAdjuntos.TextAlign = ContentAlignment.MiddleCenter
            sinAdjuntos.Text = MetodosShared.Traductor.GetTextFor("_intl_NoHayArchivosAdjuntos_")
            Me.pnlAdjuntos.Controls.Add(sinAdjuntos)
            sinAdjuntos.Dock = DockStyle.Fill
        End If
        Dim alturaControles As Integer
        ' Panel bottom, plus border thickness (Height minus ClientSize.Height), plus the bottom
        ' padding below the fill-docked panel; designer sizes with no border give
        ' 30 + 442 + 0 + 0 = 472, the height it already has, so a reload keeps it.
        alturaControles = Me.pnlAdjuntos.Location.Y + Me.pnlAdjuntos.Height + (Me.Height - Me.ClientSize.Height) + Me.DockPadding.Bottom
        Me.Height = alturaControles
    End Sub

    ''' <summary>
    ''' Public with the event's signature so it can be attached to each child. The sender is ignored
    ''' because the whole list is rebuilt from the database.
    ''' </summary>
    Public Sub OnAdjuntoEliminado(ByVal sender As Object)
        CargarListaAdjuntos()
    End Sub
End Class
