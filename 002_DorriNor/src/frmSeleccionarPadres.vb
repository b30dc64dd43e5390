' Lets the user pick or clear the sire and dam of the horse passed to the constructor, keeping the
' choices in two pending fields until the user confirms. The constructor and the selection,
' quick-entry and clear handlers only change those fields and the labels and icons that show them.
' The assign button alone writes both fields back into the horse and calls
' CrearActualizarRegistro. The exit button closes without touching the horse. A grayscale icon and
' a disabled clear link mark an empty slot.
#Region "Imports"

Imports GalriRel

Imports System.Resources
Imports CommonUI
Imports HelperFunctions

#End Region

Public Class frmSeleccionarPadres

    ''' <summary>
    ''' caballoHijo is the horse being edited. caballoMadre and caballoPadre hold the pending
    ''' choices, where Nothing means no parent.
    ''' </summary>
    Private caballoHijo As GalriRel.CCaballo
    Private caballoMadre, caballoPadre As GalriRel.CCaballo

#Region "Public Methods"

    Public Sub New(ByVal horse As GalriRel.CCaballo)

        'La llamada a InitializeComponent() es necesaria para Windows Forms.
        InitializeComponent()

        ' Punto de inicialización después de llamar a InitializeComponent()
        caballoHijo = horse
        ' Runs before Padre and Madre are read below, so the form starts from whatever parents
        ' LeerRef leaves on the horse.
        caballoHijo.LeerRef()

        If Not caballoHijo.Padre Is Nothing Then
            caballoPadre = caballoHijo.Padre
            lblPadrillo.Text = caballoPadre.Nombre
            Label13.Text = caballoPadre.RP
            Label12.Text = caballoPadre.BUaMostrar
            LinkPadreS.Enabled = True
            pBoxMacho.Image = GetEmbeddedImage("Macho.png", 36, 36)

        Else
            ' With no sire there is nothing to clear, so the link is disabled and the grayscale
            ' icon is shown.
            imgMachoGris = ImagenAEscalaDeGrises(GetEmbeddedImage("Macho.png", 36, 36))
            pBoxMacho.Image = imgMachoGris
            LinkPadreS.Enabled = False
        End If

        If Not caballoHijo.Madre Is Nothing Then
            caballoMadre = caballoHijo.Madre
            lblYegua.Text = caballoMadre.Nombre
            Label10.Text = caballoMadre.RP
            Label11.Text = caballoMadre.BUaMostrar
            LinkMadreS.Enabled = True
            pboxHembra.Image = GetEmbeddedImage("Hembra.png", 36, 36)
        Else
            imgHembraGris = ImagenAEscalaDeGrises(GetEmbeddedImage("Hembra.png", 36, 36))
            pboxHembra.Image = imgHembraGris
            LinkMadreS.Enabled = False
        End If

        Traductor.TranslateForm(Me)

    End Sub

#End Region

#Region "Private Methods"

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnAsignarPadres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignarPadres.Click
        ' Both fields are written even when Nothing, so a slot cleared here also removes that
        ' parent from the horse before the record is saved.
        caballoHijo.Padre = caballoPadre
        caballoHijo.Madre = caballoMadre
        caballoHijo.CrearActualizarRegistro()
        Me.Close()
    End Sub

    Private Sub LinkMadreS_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkMadreS.LinkClicked
        ' Only the pending choice and its display are cleared. The horse keeps its dam unless the
        ' assign button is pressed afterwards.
        caballoMadre = Nothing
        Label10.Text = ""
        Label11.Text = ""
        lblYegua.Text = " - - "
        pboxHembra.Image = imgHembraGris
        LinkMadreS.Enabled = False
    End Sub

    Private Sub LinkPadreS_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPadreS.LinkClicked
        caballoPadre = Nothing
        Label12.Text = ""
        Label13.Text = ""
        lblPadrillo.Text = " - - "
        pBoxMacho.Image = imgMachoGris
        LinkPadreS.Enabled = False
    End Sub

#End Region

    ''' <summary>
    ''' Grayscale icons for empty slots, reused by the clear links so each click does not rebuild
    ''' them.
    ''' </summary>
    Private imgMachoGris, imgHembraGris As Image
    Private Sub frmSeleccionarPadres_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnAsignarPadres.IconoBoton = GetEmbeddedImage("Padres.png", 35, 35)

        ' Load rebuilds both gray images and applies them to any slot still empty, so the icon
        ' always matches the pending state.
        imgHembraGris = ImagenAEscalaDeGrises(GetEmbeddedImage("Hembra.png", 36, 36))
        imgMachoGris = ImagenAEscalaDeGrises(GetEmbeddedImage("Macho.png", 36, 36))

        If caballoMadre Is Nothing Then pboxHembra.Image = imgHembraGris
        If caballoPadre Is Nothing Then pBoxMacho.Image = imgMachoGris

    End Sub
  
    Private Sub linkAgregarMadre_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAgregarMadre.LinkClicked
        ' The quick-entry form gets the role text and the child's Raza. A Nothing nuevoPadre
        ' afterwards means no horse was added, and the current choice is kept.
        Dim frm As New frmIngresoRapidoCaballos("Madre", caballoHijo.Raza)
        frm.ShowDialog(Me)

        If Not frm.nuevoPadre Is Nothing Then
            caballoMadre = frm.nuevoPadre
            lblYegua.Text = caballoMadre.Nombre
            Label10.Text = caballoMadre.RP
            Label11.Text = caballoMadre.BUaMostrar
            pboxHembra.Image = GetEmbeddedImage("Hembra.png", 36, 36)
            LinkMadreS.Enabled = True
        End If
        ' Disposed only after nuevoPadre has been read, because a form shown with ShowDialog is
        ' not disposed when it closes.
        frm.Dispose()
    End Sub

    Private Sub linkAgregarPadre_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAgregarPadre.LinkClicked
        Dim frm As New frmIngresoRapidoCaballos("Padre", caballoHijo.Raza)
        frm.ShowDialog(Me)

        If Not frm.nuevoPadre Is Nothing Then
            caballoPadre = frm.nuevoPadre
            lblPadrillo.Text = caballoPadre.Nombre
            Label13.Text = caballoPadre.RP
            Label12.Text = caballoPadre.BUaMostrar
            pBoxMacho.Image = GetEmbeddedImage("Macho.png", 36, 36)

            LinkPadreS.Enabled = True
        End If
        frm.Dispose()
    End Sub

    Private Sub btnSeleccionarPadrillo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarPadrillo.Click

        Dim filtro As New MGFiltro
        ' The selection dialog is filtered to males. Only an OK result replaces the pending sire,
        ' so cancelling keeps the previous choice.
        filtro.agregarCondicion("Sexo", MGFiltro.Operador.Igual, "Macho")

        Dim SeleccionarCaballo As New frmSeleccCaballo(filtro, True, "Macho")

        If SeleccionarCaballo.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            caballoPadre = SeleccionarCaballo.Seleccionado
            lblPadrillo.Text = caballoPadre.Nombre
            Label13.Text = caballoPadre.RP
            Label12.Text = caballoPadre.BUaMostrar
            pBoxMacho.Image = GetEmbeddedImage("Macho.png", 36, 36)
            LinkPadreS.Enabled = True
        End If
        SeleccionarCaballo.Dispose()
    End Sub

    Private Sub btnSeleccionarYegua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarYegua.Click
        Dim filtro As New MGFiltro
        ' Same flow for the dam, filtered to females. Any other dialog result leaves caballoMadre
        ' and its labels unchanged.
        filtro.agregarCondicion("sexo", MGFiltro.Operador.Igual, "hembra")
        Dim SeleccionarCaballo As New frmSeleccCaballo(filtro, True, "Hembra")
        If SeleccionarCaballo.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            caballoMadre = SeleccionarCaballo.Seleccionado
            lblYegua.Text = caballoMadre.Nombre
            Label10.Text = caballoMadre.RP
            Label11.Text = caballoMadre.BUaMostrar
            pboxHembra.Image = GetEmbeddedImage("Hembra.png", 36, 36)
            LinkMadreS.Enabled = True
        End If
        SeleccionarCaballo.Dispose()
    End Sub
End Class
