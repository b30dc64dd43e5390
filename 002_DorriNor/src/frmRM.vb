Imports GalriRel

''' <summary>
''' Window for one horse's merit records. The buttons act on RegMeritoActual, which holds the row
''' picked in the list, or Nothing when a new record is to be created.
''' </summary>
Public Class frmRM
    Inherits CommonUI.VentanaBase

    Public caballo As CCaballo
    Public RegMeritoActual As CRegMerito

    Public Sub New(ByRef horse As CCaballo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.caballo = horse
        Me.labelNombre.Text = caballo.Nombre

        CargoRegistrosDeMeritos()
        chequeoContraseña()

        Traductor.TranslateForm(Me)
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSalir.Click
        Close()
    End Sub

    ' Agregar o modificar un Registro de Mérito
    Private Sub ControlMiBoton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        ' SelectedItem stays Nothing when a country is only typed, and VB compares Nothing as
        ' equal to "", so saving needs a real country chosen from the list.
        If ComboBox1.SelectedItem <> "" And NumericUpDown1.Text <> "" Then

            ' Si no me paso un Registro de Mérito, creo uno nuevo
            If RegMeritoActual Is Nothing Then
                RegMeritoActual = New CRegMerito()
            End If

            ' Cargo los datos provenientes de los controles
            RegMeritoActual.OidC = caballo.oid
            RegMeritoActual.pais = ComboBox1.SelectedItem
            RegMeritoActual.puntuacion = CInt(NumericUpDown1.Text)
            RegMeritoActual.UltimaModificacion = Date.Now.Date

            ' Verifico si existe un registro de Mérito para este caballo y esta puntuacion
            Dim Lista As CRegMerito = MetodosCaballos.existeRegMeritoDe(caballo, RegMeritoActual)

            ' Si existe, me guardo su OID en el Registro de Mérito que voy a modificar
            If Not Lista Is Nothing Then
                RegMeritoActual.oid = Lista.oid
            End If

            ' Creo o Actualizo el Registro de Mérito
            RegMeritoActual.CrearActualizarRegistro()

            ' Vuelvo a actualizar los ListView
            CargoRegistrosDeMeritos()

            NumericUpDown1.Text = 1
            ' The selection is cleared (setting Text alone keeps it under Mono) and "Pais" shown, so
            ' the next save waits for a country to be picked.
            ComboBox1.SelectedIndex = -1
            ComboBox1.Text = "Pais"
            ' Cleared so the next save builds a new record instead of overwriting this one, and so
            ' delete does nothing until a row is selected again.
            RegMeritoActual = Nothing
        End If
    End Sub

    ' Muestra los Registros de Mérito en los ListView
    Private Sub CargoRegistrosDeMeritos()
        ListView1.Items.Clear()
        Dim Filtro As New MGFiltro
        Filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oidCaballo)

        ' Obtengo los Regs de Merito del Caballo
        For Each RegM As CRegMerito In CRegMerito.GetRegMeritos(Filtro)

            Dim MyItem As ListViewItem = ListView1.Items.Add(RegM.puntuacion)
            ' Tag keeps the record object so that selecting the row can make it current.
            ListView1.Items(MyItem.Index).Tag = RegM
            ListView1.Items(MyItem.Index).SubItems.Add(RegM.pais)
            ListView1.Items(MyItem.Index).SubItems.Add(RegM.UltimaModificacion.Date())
        Next
    End Sub

    ' Pasa los datos de un Registro de Mérito del ListView a los controles con sus datos
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            ' Runs only while a row is selected, so deselecting keeps the previous record current.
            RegMeritoActual = CType(ListView1.SelectedItems(0).Tag, CRegMerito)
            NumericUpDown1.Text = RegMeritoActual.puntuacion
            ComboBox1.SelectedItem = RegMeritoActual.pais
        End If
    End Sub


    ' Eliminar un REgistro de Mérito
    Private Sub ControlMiBoton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Not RegMeritoActual Is Nothing Then
            Dim aviso As InfoMessage = New InfoMessage(ANCHO_MSG, "CRIO :: Eliminación de Registro de Mérito", "¿Está seguro que desea eliminar este Registro de Mérito ?", InfoMessage.ImagenAMostrar.Question, True, True)

            If aviso.DialogResult = DialogResult.Yes Then
                RegMeritoActual.EliminarRegistro()
                RegMeritoActual = Nothing

                NumericUpDown1.Text = 1
                ComboBox1.SelectedIndex = -1
                ComboBox1.Text = "Pais"

                CargoRegistrosDeMeritos()

            End If
        End If
    End Sub

    Public Sub chequeoContraseña()
        ' Only this exact user name hides the edit buttons; every other user sees them.
        If FrmPRINCIPAL.usuario = "ReadOnly" Then
            btnAgregar.Visible = False
            btnEliminar.Visible = False
        Else
            btnAgregar.Visible = True
            btnEliminar.Visible = True
        End If
    End Sub

    Private Sub frmRM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnEliminar.IconoBoton = GetEmbeddedImage("quitar.png", 35, 35)
        btnAgregar.IconoBoton = GetEmbeddedImage("agregar.png", 35, 35)

        AddHandler ListView1.ColumnClick, AddressOf Listas_ColumnClick
    End Sub
End Class
