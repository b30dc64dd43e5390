' Shows a dialog listing every pasture except the one passed to the constructor, so the user can
' pick a different one. Each pasture becomes a bold root node whose Tag holds its Potrero object,
' with two untagged child nodes showing its horse count and its count of other animals. Only
' tagged root nodes enable the select button. The caller should read IdPotreroSeleccionado only
' after the dialog returns DialogResult.OK.
Imports System.Drawing
Imports GalriRel
Imports GalriRel.Potrero

Public Class frmSeleccionarPotrero

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()


        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Public Sub New(ByVal idPotreroActual As Integer)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Stored before Load runs so CargarArbolPotreros can exclude it; the parameterless
        ' constructor leaves it at 0, so the filter then excludes id 0.
        _idPotreroActual = idPotreroActual

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Private _idPotrero As Integer
    Private _idPotreroActual As Integer

    Public ReadOnly Property IdPotreroSeleccionado() As Integer
        Get
            Return _idPotrero
        End Get
    End Property

    Private Sub frmSeleccionarPotrero_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarArbolPotreros()
        btnSeleccionar.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 30, 25)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 30, 25)
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub


    Private Sub CargarArbolPotreros()
        Dim FiltroPotreros As New MGFiltro()
        ' Excludes the current pasture from the list by requiring idPotrero to differ from
        ' _idPotreroActual.
        FiltroPotreros.agregarCondicion("idPotrero", MGFiltro.Operador.Distinto, _idPotreroActual)
        Dim colPotreros As Collection
        colPotreros = GetPotreros(FiltroPotreros)

        Dim nodo As TreeNode
        Dim sCaballos As String
        Dim sOtros As String
        sCaballos = MetodosShared.Traductor.GetTextFor("_intl_Pot_CantCaballos:_")
        sOtros = MetodosShared.Traductor.GetTextFor("_intl_Pot_CantOtrosAnimales:_")

        For Each pot As Potrero In colPotreros
            nodo = New TreeNode((pot.Nombre & "   "))
            nodo.NodeFont = New Font(tvwPotreros.Font, FontStyle.Bold)
            nodo.Tag = pot
            ' Child nodes get no Tag, so AfterSelect disables the select button while one of them
            ' is highlighted.
            nodo.Nodes.Add(sCaballos & " " & GetCantidadCaballos(pot.idPotrero).ToString)
            nodo.Nodes.Add(sOtros & " " & pot.CantidadOtrosAnimales.ToString)
            tvwPotreros.Nodes.Add(nodo)

        Next pot
        tvwPotreros.CollapseAll()
        ' Selecting the first root raises AfterSelect, which sets the button's enabled state; with
        ' an empty list no node is selected and the button keeps its designer state.
        If tvwPotreros.GetNodeCount(False) > 0 Then
            tvwPotreros.SelectedNode = tvwPotreros.Nodes(0)
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
        Me.DialogResult = DialogResult.Cancel
    End Sub


    Private Sub btnSeleccionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeleccionar.Click
        If Not tvwPotreros.SelectedNode Is Nothing Then
            If Not (tvwPotreros.SelectedNode.Tag Is Nothing) Then
                Dim pot As Potrero
                pot = CType(tvwPotreros.SelectedNode.Tag, Potrero)
                ' Set before closing so IdPotreroSeleccionado has the value when the caller reads
                ' it; on Cancel it keeps its previous value, 0 by default.
                _idPotrero = pot.idPotrero
                Me.Close()
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub


    Private Sub tvwPotreros_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwPotreros.AfterSelect
        If tvwPotreros.SelectedNode.Tag Is Nothing Then
            btnSeleccionar.Enabled = False
        Else
            btnSeleccionar.Enabled = True
        End If
    End Sub
End Class
