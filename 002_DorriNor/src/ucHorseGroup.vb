' User control for one group a horse belongs to: on load it reads the group record by ID to show
' its name with bullet and remove icons, and clicking the remove icon deletes the horse-group
' link, then raises CaballoRemovido.
Imports GalriRel

Public Class ucHorseGroup
    Public Event CaballoRemovido(ByVal sender As Object)

    Private _idGrupo As Integer
    Private _oidCaballo As String

    Public Sub New(ByVal unGrupoID As Integer, ByVal unIDCaballo As String)
        MyBase.New()
        ' These styles make the control paint itself double-buffered, and allow a transparent
        ' BackColor.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        InitializeComponent()
        _idGrupo = unGrupoID
        _oidCaballo = unIDCaballo
    End Sub

    Private Sub ucHorseGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The group ID is passed as a string, and LeerRegistro fills the record before Nombre is
        ' read.
        Dim unGrupo As New Grupo(CStr(_idGrupo))
        unGrupo.LeerRegistro()

        lnkNombreGrupo.Text = unGrupo.Nombre
        pbBullet.Image = MetodosShared.GetEmbeddedImage("Bullet2.png")
        pbRemover.Image = MetodosShared.GetEmbeddedImage("AttRemove.png", 12, 12)
    End Sub

    Private Sub pbRemover_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbRemover.Click
        Grupo.DeleteCaballoDeGrupo(_oidCaballo, _idGrupo)
        ' Raised only after the delete call returns, with this control as sender, so the handler
        ' can remove the matching control.
        RaiseEvent CaballoRemovido(Me)
    End Sub

    Private Sub lnkNombreGrupo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNombreGrupo.LinkClicked

    End Sub
End Class
