Imports GalriRel

''' <summary>
''' Full record of a horse, drawn by its user controls. When the caller fills listaDeCaballos
''' with its ListView items (Tag = CCaballo) and sets indiceDelCaballo, the previous and next
''' buttons step through that list.
''' </summary>
Public Class frmDatosCompletos

    Private caballo As CCaballo

    Public listaDeCaballos As New ArrayList
    ''' <summary>
    ''' Position of the shown horse in listaDeCaballos; -1 when the form was opened without a list.
    ''' </summary>
    Public indiceDelCaballo As Integer = -1

    Public Sub New(ByVal horse As CCaballo)
        MyBase.New()
        InitializeComponent()
        caballo = horse
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub frmDatosCompletos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnAnterior.IconoBoton = MetodosShared.GetEmbeddedImage("Izquierda.png", 25, 25)
        btnSiguiente.IconoBoton = MetodosShared.GetEmbeddedImage("Derecha.png", 25, 25)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        MostrarCaballo(caballo)
    End Sub

    Private Sub MostrarCaballo(ByVal horse As CCaballo)
        caballo = horse
        UcDatosCaballo1.CaballoAMostrar = caballo
        UcCompetencias1.CaballoAMostrar = caballo
        UcSanidad1.CaballoAMostrar = caballo
        UcDatosAdjuntos1.CaballoAMostrar = caballo

        Dim filtro As New MGFiltro
        filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oidCaballo)
        VisorDeImagenes1.nombreDelCaballo = caballo.Nombre
        VisorDeImagenes1.idCaballo = caballo.oidCaballo
        VisorDeImagenes1.cargoImagenes(CImagen.GetImagenes(filtro))

        CargarGrupos()

        ' Stepping is offered only inside the caller's list.
        btnAnterior.Enabled = indiceDelCaballo > 0 And indiceDelCaballo < listaDeCaballos.Count
        btnSiguiente.Enabled = indiceDelCaballo >= 0 And indiceDelCaballo < listaDeCaballos.Count - 1
    End Sub

    Private Sub CargarGrupos()
        pnlGrupos.Controls.Clear()
        For Each unGrupo As Grupo In Grupo.GetGruposDelCaballo(caballo.oidCaballo)
            Dim uc As New ucHorseGroup(CInt(unGrupo.oidGrupo), caballo.oidCaballo)
            AddHandler uc.CaballoRemovido, AddressOf OnCaballoRemovido
            pnlGrupos.Controls.Add(uc)
            uc.Dock = DockStyle.Top
        Next
    End Sub

    Private Sub OnCaballoRemovido(ByVal sender As Object)
        CargarGrupos()
    End Sub

    Private Sub IrA(ByVal indice As Integer)
        indiceDelCaballo = indice
        MostrarCaballo(CType(CType(listaDeCaballos(indice), ListViewItem).Tag, CCaballo))
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        If indiceDelCaballo > 0 Then IrA(indiceDelCaballo - 1)
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        If indiceDelCaballo >= 0 And indiceDelCaballo < listaDeCaballos.Count - 1 Then IrA(indiceDelCaballo + 1)
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

End Class
