''' <summary>
''' Lets the user pick a feeding plan for one horse, preview its meal schedule and save the choice
''' back to the horse. The constructor stores the horse and looks up its stable box. On load, the
''' combo is filled from GetAlimentaciones with no filter, with a blank entry first, and the horse's
''' current plan is preselected. Choosing an entry reads that plan and hands its meals to the
''' viewer; saving passes the selected value to the horse and closes. Adding a plan through a dialog
''' rebuilds the list and restores the earlier selection.
''' </summary>
Public Class frmAlimentacionDelCaballo
    Inherits CommonUI.VentanaBase
    Dim currentHorse As GalriRel.CCaballo
    Dim horseBox As GalriRel.Caballeriza

    Public Sub New(ByVal pCaballo As GalriRel.CCaballo)
        MyBase.New()
        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
        currentHorse = pCaballo
        Dim filtroBoxes As New GalriRel.MGFiltro()
        Dim cajasCaballo As Collection
        ' Boxes are filtered by the horse's oid and only the first match is kept (VB Collection
        ' indexes start at 1); with no match the box link is hidden and horseBox stays Nothing.
        filtroBoxes.agregarCondicion("oidCaballo", GalriRel.MGFiltro.Operador.Igual, currentHorse.oidCaballo)
        cajasCaballo = GalriRel.Caballeriza.GetCaballerizas(filtroBoxes)
        If cajasCaballo.Count = 0 Then
            Me.lnkDetalleBox.Visible = False
            Exit Sub
        End If
        horseBox = cajasCaballo.Item(1)

    End Sub

    Private Sub frmAlimentacionDelCaballo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CargarListaAlimentaciones()
        Dim idalimentacion As Integer = currentHorse.GetIDAlimentacion
        ' Only positive ids are applied. CargarListaAlimentaciones has already reattached the
        ' selection handler, so this assignment also fills the meal viewer.
        If idalimentacion > 0 Then
            Me.comboAlimentaciones.SelectedValue = idalimentacion
        End If
        Me.UcHorseName1.Caballo = currentHorse
        Me.btnGuardarDatos.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 25, 25)
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
    End Sub

    Private Sub CargarListaAlimentaciones()
        ' The handler is detached while the data source is rebound so the binding's own index
        ' changes don't read records. It is attached only here in code, not through a Handles
        ' clause.
        RemoveHandler comboAlimentaciones.SelectedIndexChanged, AddressOf Me.comboAlimentaciones_SelectedIndexChanged
        Dim fila As VTPair
        Dim alimentacion As GalriRel.Alimentacion
        Dim filas As New Collection

        ' A placeholder row with value -1 means no plan; the selection handler clears the viewer
        ' for it.
        fila = New VTPair("", -1)
        filas.Add(fila)

        For Each alimentacion In GalriRel.Alimentacion.GetAlimentaciones(Nothing)
            fila = New VTPair(alimentacion.Nombre, CInt(alimentacion.oid))
            filas.Add(fila)
        Next

        Me.comboAlimentaciones.DataSource = filas
        Me.comboAlimentaciones.ValueMember = "Valor"
        Me.comboAlimentaciones.DisplayMember = "Texto"
        AddHandler comboAlimentaciones.SelectedIndexChanged, AddressOf Me.comboAlimentaciones_SelectedIndexChanged
    End Sub

    Private Sub comboAlimentaciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.comboAlimentaciones.SelectedValue IsNot Nothing AndAlso CInt(Me.comboAlimentaciones.SelectedValue) <> -1 Then
            Dim alimentacion As New GalriRel.Alimentacion(CStr(Me.comboAlimentaciones.SelectedValue))
            alimentacion.LeerRegistro()
            Me.FeedViewer1.CronogramaComidas = alimentacion.Comidas
        Else
            Me.FeedViewer1.CronogramaComidas = Nothing
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnGuardarDatos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardarDatos.Click
        ' With the placeholder selected, this passes -1.
        Dim idalimentacion As Integer = CInt(Me.comboAlimentaciones.SelectedValue)
        currentHorse.AsignarAlimentacion(idalimentacion)
        Me.Close()
    End Sub

    Private Sub btnAgregarAlimentacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarAlimentacion.Click
        Dim f As New frmAlimentacion()
        f.ShowDialog(Me)
        ' Resetting DataSource changes the selection, so it is saved first; restoring it
        ' afterwards refires the handler and refreshes the viewer.
        Dim seleccionPrevia As Object = Me.comboAlimentaciones.SelectedValue
        Me.CargarListaAlimentaciones()
        If seleccionPrevia IsNot Nothing Then
            Me.comboAlimentaciones.SelectedValue = seleccionPrevia
        End If
    End Sub

    Private Sub lnkDetalleBox_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDetalleBox.LinkClicked
        If Not horseBox.oidCaballo Is Nothing Then
            Dim frmBox As New frmDetalleBox(horseBox)
            frmBox.ShowDialog(Me)
        End If
    End Sub
End Class
