' Shows one horse's data in a small popup with links that act on it. The links can rebuild the
' owning pedigree window from this horse, edit the horse, or open its full data, children,
' siblings or attachments. Each constructor stores its owner in only one of two fields, and the
' handlers test ventana for Nothing to decide which owner to use. After any link or navigator
' action the popup closes itself, and it also closes when it loses focus, is left, or gets a
' mouse-up.
Imports System.ComponentModel
Imports System.Resources
Imports GalriRel

Public Class frmVisorInfo

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Only one of ventana and ventana5ta is set, by whichever constructor ran; the other stays
    ''' Nothing.
    ''' </summary>
    Dim caballo As CCaballo
    Dim ventana As frmArbolGen
    Dim ventana5ta As frmArbolGen4ta

    ''' <summary>
    ''' Hands the horse to both the data control and the navigator, then translates the form text
    ''' once the controls exist.
    ''' </summary>
    Sub New(ByVal horse As CCaballo, ByRef vent As frmArbolGen)
        MyBase.New()
        Me.InitializeComponent()
        caballo = horse
        ventana = vent
        UcDatosCaballo1.CaballoAMostrar = caballo
        MgNavegador1.Caballo = caballo
        Me.Enabled = True
        MetodosShared.Traductor.TranslateForm(Me)

    End Sub
    ''' <summary>
    ''' Same setup, but the owner goes into ventana5ta, so ventana stays Nothing and the handlers
    ''' pick this branch.
    ''' </summary>
    Sub New(ByVal horse As CCaballo, ByRef vent As frmArbolGen4ta)
        MyBase.New()
        Me.InitializeComponent()
        caballo = horse
        ventana5ta = vent
        UcDatosCaballo1.CaballoAMostrar = caballo
        MgNavegador1.Caballo = caballo
        Me.Enabled = True
        MetodosShared.Traductor.TranslateForm(Me)

    End Sub

#End Region

    Private Sub frmVisorInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.pbVerArbol.Image = MetodosShared.GetEmbeddedImage("Arbol.png", 20, 20)
        Me.pbInfoCompleta.Image = MetodosShared.GetEmbeddedImage("Lupa3.png", 20, 20)
        Me.pbVerHijos.Image = MetodosShared.GetEmbeddedImage("Hijos.png", 20, 20)
        Me.pbVerHermanos.Image = Nothing
        Me.pbAdjuntos.Image = MetodosShared.GetEmbeddedImage("attach.png", 20, 20)
    End Sub

    Private Sub MgNavegador1_AccionEjecutada(ByVal sender As Object) Handles MgNavegador1.AccionEjecutada
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fades the form in by 0.07 per tick. From 0 the 14th tick reaches 0.98, which is at least
    ''' 0.95, so opacity is set to 1 and the timer stops.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Opacity += 0.07
        If Me.Opacity >= 0.95 Then
            Me.Opacity = 1
            Me.Timer1.Enabled = False
        End If
    End Sub

    Private Sub lnkVerArbol_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVerArbol.LinkClicked
        ' The horse is pushed and the ancestor flag is set before inicializoVentanaArbolGen runs,
        ' so the rebuild can see both.
        If ventana Is Nothing Then
            Me.ventana5ta.stackCaballos.Push(caballo)
            Me.ventana5ta.estoyNavegandoAncestros = True
            Me.ventana5ta.inicializoVentanaArbolGen()
        Else
            Me.ventana.stackCaballos.Push(caballo)
            Me.ventana.estoyNavegandoAncestros = True
            Me.ventana.inicializoVentanaArbolGen()
        End If
        Me.Close()
    End Sub

    Private Sub lnkModificarDatos_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkModificarDatos.LinkClicked
        ' This local ventana hides the field, so Me.ventana is needed to reach the owner. The tree
        ' is rebuilt only if the edit dialog returns OK.
        Dim ventana As New frmModificarCaballo(caballo)
        If Me.ventana Is Nothing Then
            If ventana.ShowDialog(Me.ventana5ta) = Windows.Forms.DialogResult.OK Then
                Me.ventana5ta.inicializoVentanaArbolGen()
            End If
        Else
            If ventana.ShowDialog(Me.ventana) = Windows.Forms.DialogResult.OK Then
                Me.ventana.inicializoVentanaArbolGen()
            End If
        End If
        ventana.Dispose()
        Me.Close()
    End Sub

    Private Sub lnkVerInfoCompleta_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVerInfoCompleta.LinkClicked

        ' The popup is closed before the modal dialog opens, and the handler goes on to show and
        ' dispose it.
        Me.Close()
        Dim ventana As New frmDatosCompletos(Me.caballo)
        ventana.ShowDialog(Me.ParentForm)
        ventana.Dispose()

    End Sub

    Private Sub lnkVerHijos_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVerHijos.LinkClicked
        Me.Close()
        Dim ventana As New frmListaHijos(Me.caballo)
        ventana.ShowDialog(Me.ParentForm)
        ventana.Dispose()
    End Sub

    Private Sub lnkVerHermanos_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVerHermanos.LinkClicked
        Me.Close()
        Dim ventana As New frmListaHermanos(Me.caballo)
        ventana.ShowDialog(Me.ParentForm)
        ventana.Dispose()
    End Sub

    Private Sub lnkVerAdjuntos_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVerAdjuntos.LinkClicked
        Me.Close()
        Dim ventana As New frmAdjuntos(Me.caballo)
        ventana.ShowDialog(Me.ParentForm)
        ventana.Dispose()
    End Sub

    ''' <summary>
    ''' This handler and the next two make the popup dismiss itself as soon as the user moves away
    ''' from it or clicks on it.
    ''' </summary>
    Private Sub frmVisorInfo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        Me.Close()
    End Sub

    Private Sub frmVisorInfo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Me.Close()
    End Sub

    Private Sub frmVisorInfo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        Me.Close()
    End Sub
End Class
