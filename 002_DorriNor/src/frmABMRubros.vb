' Shows every Rubro in a ListView and lets the user add, modify or delete them. Each list row
' keeps its Rubro object in the item's Tag, so the modify and delete handlers work on that object
' directly. After any change that succeeds, the list is rebuilt by calling cargarListaDeRubros
' again.
Imports GalriRel
Partial Public Class frmABMRubros

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        MetodosShared.Traductor.TranslateForm(Me)

    End Sub

#Region " Codigo Agregado "
    Private rubActual As Rubro
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub frmABMConceptos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each button gets a 25x25 icon from an embedded image before the list is first filled.
        btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        btnAgregar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        btnModificar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        cargarListaDeRubros()
    End Sub

    ''' <summary>
    ''' Clears the list and rebuilds it from Rubro.GetRubros(Nothing), so it always reflects the
    ''' current stored data. The columns are the name, the description, the translated entry or exit
    ''' text, and the translated active or inactive text.
    ''' </summary>
    Private Sub cargarListaDeRubros()
        'Limpio la lista
        Me.ListView1.Items.Clear()
        Me.ListView1.BeginUpdate()
        Dim itTemp As ListViewItem
        Dim rubTemp As Rubro
        For Each rubTemp In Rubro.GetRubros(Nothing)
            itTemp = New ListViewItem
            itTemp.Text = rubTemp.Nombre
            ' The handlers read the Rubro back from the Tag, so this line ties each row to its
            ' record.
            itTemp.Tag = rubTemp
            itTemp.SubItems.Add(rubTemp.Descripcion)
            If rubTemp.esEntrada Then
                itTemp.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_Cuentas_Entrada_"))
            Else
                itTemp.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_Cuentas_Salida_"))
            End If
            If rubTemp.estaActivo Then
                itTemp.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_CTA_Activo_"))
            Else
                itTemp.SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_CTA_NoActivo_"))
            End If
            Me.ListView1.Items.Add(itTemp)
        Next
        Me.ListView1.EndUpdate()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If Me.ListView1.SelectedItems.Count > 0 Then
            ' Only the first selected row is edited, and the list reloads only if the dialog
            ' returns OK.
            Using frmTemp As New frmAgregarModificarRubro(CType(Me.ListView1.SelectedItems(0).Tag, Rubro))
                If frmTemp.ShowDialog(Me) = DialogResult.OK Then
                    cargarListaDeRubros()
                End If
            End Using
        End If
    End Sub

    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        ' Without a Rubro argument, the same dialog is used to create a new record.
        Using frmTemp As New frmAgregarModificarRubro()
            If frmTemp.ShowDialog(Me) = DialogResult.OK Then
                cargarListaDeRubros()
            End If
        End Using
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim m As InfoMessage
            Dim sMSG As String = MetodosShared.Traductor.GetTextFor("_intl_CTA_MsgEliminarRubro_")
            m = New InfoMessage(ANCHO_MSG, "CRIO", sMSG, InfoMessage.ImagenAMostrar.Question, True, True)
            ' The record is deleted only when the user answers Yes. The list is then reloaded so
            ' the deleted row disappears.
            If m.DialogResult = DialogResult.Yes Then
                Dim rubTemp As Rubro
                rubTemp = CType(Me.ListView1.SelectedItems(0).Tag, Rubro)
                rubTemp.EliminarRegistro()
                cargarListaDeRubros()
            End If
        End If
    End Sub

#End Region

End Class
