' Lists a horse's competitions in a list view and opens a detail dialog for one of them on
' double-click. Assigning CaballoAMostrar rebuilds the list. Each row's Tag holds its competition
' object, which the double-click handler passes to the dialog.
Option Explicit On 

Imports GalriRel

Public Class ucCompetencias
    Dim _caballo As CCaballo
    Public Sub New()
        MyBase.New()

        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        ' The transparent back color support must be enabled before BackColor is set to
        ' Transparent below, or that assignment is rejected.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

        Me.BackColor = System.Drawing.Color.Transparent  'para mi esto es la clave.

        MetodosShared.Traductor.TraducirControl(Me)
    End Sub

    Public Property CaballoAMostrar() As Object
        Get
            Return _caballo
        End Get
        Set(ByVal Value As Object)
            ' The value must be a CCaballo, and the list is reloaded on every assignment.
            _caballo = CType(Value, CCaballo)
            CargarLista()
        End Set
    End Property

    Private Sub CargarLista()
        ' Clearing first keeps rows from the previously shown horse from remaining.
        lvCompetencias.Items.Clear()
        Dim fltr As New MGFiltro
        fltr.agregarCondicion("oidC", MGFiltro.Operador.Igual, _caballo.oidCaballo)
        fltr.ordenarPor("Fecha ASC")

        Dim litem As ListViewItem
        For Each item As CCompetencia In CCompetencia.GetCompetencias(fltr)
            litem = lvCompetencias.Items.Add(item.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            ' Tag keeps the CCompetencia so the double-click handler can recover it.
            lvCompetencias.Items(litem.Index).Tag = item
            lvCompetencias.Items(litem.Index).SubItems.Add(item.Descripcion)
            lvCompetencias.Items(litem.Index).SubItems.Add(item.Actuacion)
        Next

    End Sub

    Private Sub lvCompetencias_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvCompetencias.DoubleClick
        ' Acts only when exactly one row is selected; Using disposes the dialog once it closes.
        If lvCompetencias.SelectedItems.Count = 1 Then
            Using frm As New frmMostrarCompetencia(CType(lvCompetencias.SelectedItems(0).Tag, CCompetencia))
                frm.ShowDialog()
            End Using
        End If
    End Sub
End Class
