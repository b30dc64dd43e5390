' A user control that shows one attachment record as an icon and a name link, and lets the user
' open, delete or edit it. Assigning AdjuntoActual stores the record and refreshes the icon and
' name, so that property must be set before any click handler runs. The stored path is taken as
' relative to MetodosShared.DIR_ADJUNTOS. A confirmed delete removes the file and then the record,
' and raises AdjuntoEliminado only when the record was removed, so the hosting list can rebuild
' itself.
Option Strict On
Option Explicit On 

Imports GalriRel
Imports System.Resources
Imports System.IO

Public Class ucAdjunto
    Public Event AdjuntoEliminado(ByVal sender As Object)

    Dim currentAdjunto As Adjunto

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

    Public Property AdjuntoActual() As Adjunto
        Get
            Return Me.currentAdjunto
        End Get
        Set(ByVal Value As Adjunto)
            Me.currentAdjunto = Value
            Me.ActualizarControl()
        End Set
    End Property

    Private Sub ucAdjunto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' With no record assigned, the icon and link text keep whatever they last showed.
    ''' </summary>
    Private Sub ActualizarControl()
        If Not IsNothing(currentAdjunto) Then
            pbIcono.Image = MetodosShared.GetFileIcon(currentAdjunto.Extension)
            lnkNomAdjunto.Text = currentAdjunto.Nombre
        End If
    End Sub

    Private Sub lnkNomAdjunto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNomAdjunto.LinkClicked
        ' If the file is no longer on disk, the click does nothing and shows no message.
        Dim dirFile As String = Path.Combine(MetodosShared.DIR_ADJUNTOS, currentAdjunto.Ubicacion)
        If File.Exists(dirFile) Then
            MetodosShared.AbrirConElEscritorio(dirFile)
        End If
    End Sub

    Private Sub pbEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEliminar.Click
        ' The user's answer is read from the DialogResult property once the message has been
        ' constructed.
        Dim deseaEliminar As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_DeseaEliminarAdjunto_"), InfoMessage.ImagenAMostrar.Question, True, True)
        If deseaEliminar.DialogResult = DialogResult.Yes Then
            Dim fmsg As New System.IO.FileInfo(System.IO.Path.Combine(MetodosShared.DIR_ADJUNTOS, currentAdjunto.Ubicacion))
            Try
                ' The file goes first, so an IOException here leaves the database record in place
                ' and the attachment stays listed.
                fmsg.Delete()
                ' If EliminarRegistro returns False, no event is raised, even though the file is
                ' already gone.
                If CType(currentAdjunto, ObjetoPersistente).EliminarRegistro() Then
                    RaiseEvent AdjuntoEliminado(Me)
                End If
            Catch ex As IO.IOException
                Dim msgAdd As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_NoEsPosibleEliminarAdjunto_"), InfoMessage.ImagenAMostrar.Information, False, True)
            Catch ex2 As Exception
                MetodosShared.EscribirBitacora(ex2)
                Dim msgAdd As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_SucedioUnErrorEliminandoAdjunto_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        End If
    End Sub

    Private Sub pbModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbModificar.Click
        ' The owning record is loaded from the attachment's oidC so the edit dialog gets both the
        ' owner and the attachment.
        Dim cabAdj As New CCaballo(currentAdjunto.oidC)
        cabAdj.LeerRegistro()
        Using frmAE As New frmAgregarModificarAdjunto(cabAdj, currentAdjunto)
            If frmAE.ShowDialog(Me) = DialogResult.OK Then
                ' The attachment is reread from storage only on OK, so cancelling keeps the
                ' display unchanged.
                currentAdjunto.LeerRegistro()
                Me.ActualizarControl()
            End If
        End Using

    End Sub
End Class
