' Builds a new training definition from a name, a description and a tree of exercises held in an
' in-memory EsquemaEntrenamiento, then saves it. Exercises are rows of its Ejercicios table,
' either top-level or under a top-level parent picked from a combo. Every change rebuilds both the
' tree view and the parent combo from that table, so the table is the single source of what is
' shown. Renaming goes through the tree's label edit, which is deferred once through Timer1 and a
' flag. Saving requires a filled, unused name and at least one exercise before persisting.
Imports GalriRel
Imports System.Windows.Forms

Public Class frmAgregarModificarDefinicion

    ''' <summary>
    ''' Counter behind generated exercise ids: the first added exercise gets "Ej1", the next "Ej2".
    ''' It only grows after a successful add, so ids of deleted rows are not reused.
    ''' </summary>
    Dim idEj As Integer = 1
    ''' <summary>
    ''' Created empty in the constructor and owned by the form; the tree and combo are rebuilt from
    ''' its Ejercicios table, and on save this same object is assigned to the new definition.
    ''' </summary>
    Private trainingScheme As EsquemaEntrenamiento

    Sub New()
        InitializeComponent()
        trainingScheme = New EsquemaEntrenamiento()

    End Sub
    ''' <summary>
    ''' Set by the timer tick so the next BeforeLabelEdit lets the edit through; that handler clears
    ''' it again, so each granted edit consumes it once.
    ''' </summary>
    Private _TimerEdit As Boolean = False

    Private Sub frmDefinicionEntrenamientos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MetodosShared.Traductor.TranslateForm(Me)
        Me.CargarTextosToolTips()
        ' Image order matters: index 0 is used for top-level nodes and index 1 for child nodes in
        ' CargarArbolDeEjercicios.
        ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("item_over_bg.gif"), Color.Transparent)
        ImageList1.Images.Add(MetodosShared.GetEmbeddedImage("Bullet2.png"), Color.Transparent)
        pbIcono.Image = MetodosShared.GetEmbeddedImage("def_Entrenamientos.png")
        btnGuardar.IconoBoton = MetodosShared.GetEmbeddedImage("Disk.png", 28, 28)
        btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 30, 30)
        btnAgregar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 35, 35)
        btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 35, 35)
        ' Texts are cleared so the add and delete buttons show only their icons.
        Me.btnEliminar.Text = ""
        Me.btnAgregar.Text = ""
        CargarArbolDeEjercicios()
        CargarComboPadres()

    End Sub

#Region " Inicializacion "

    Private Sub CargarTextosToolTips()

        If MetodosShared.userConfigSettings IsNot Nothing Then

            If MetodosShared.userConfigSettings.MostrarToolTips Then

            End If

        End If

    End Sub

    ''' <summary>
    ''' Fills the parent combo with a blank entry valued -1, meaning no parent, followed by every
    ''' exercise whose idPadre is empty. Children are never offered, so the tree stays at most one
    ''' level deep.
    ''' </summary>
    Private Sub CargarComboPadres()

        Dim al As New ArrayList

        al.Add(New VTPair("", -1))

        For Each ejer As EsquemaEntrenamiento.EjerciciosRow In Me.trainingScheme.Ejercicios.Rows

            If ejer.idPadre = "" Then
                al.Add(New VTPair(ejer.Nombre, ejer.idEjercicio))

            End If

        Next

        Me.cbEjercicioPadre.DataSource = al
        Me.cbEjercicioPadre.DisplayMember = "Texto"
        Me.cbEjercicioPadre.ValueMember = "Valor"

    End Sub

#End Region

#Region " Funcionalidad "

    ''' <summary>
    ''' Rebuilds the tree from scratch: rows with a null or empty idPadre become root nodes with
    ''' image 0, and other rows are attached with image 1 under the root whose row id equals their
    ''' idPadre. Children are searched only among roots already added, so a child row that comes
    ''' before its parent in the table gets no node. Each node's Tag holds its row, which delete and
    ''' rename rely on.
    ''' </summary>
    Private Sub CargarArbolDeEjercicios()

        Me.tvEjercicios.Nodes.Clear()

        For Each ejer As EsquemaEntrenamiento.EjerciciosRow In Me.trainingScheme.Ejercicios.Rows
            If ejer.idPadre Is System.DBNull.Value OrElse ejer.idPadre = "" Then

                Dim Nueva As New TreeNode(ejer.Nombre)

                Nueva.ImageIndex = 0
                Nueva.SelectedImageIndex = 0
                Nueva.Tag = ejer



                Me.tvEjercicios.Nodes.Add(Nueva)

            Else

                Dim idPadre As String = ejer.idPadre

                'Ahora recorro para buscar el nodo padre
                For Each nod As TreeNode In Me.tvEjercicios.Nodes

                    Dim idNodoEjer As EsquemaEntrenamiento.EjerciciosRow = DirectCast(nod.Tag, EsquemaEntrenamiento.EjerciciosRow)

                    If idNodoEjer.idEjercicio = idPadre Then
                        Dim NuevoHijo As New TreeNode(ejer.Nombre)
                        NuevoHijo.Tag = ejer
                        NuevoHijo.ImageIndex = 1
                        NuevoHijo.SelectedImageIndex = 1

                        nod.Nodes.Add(NuevoHijo)
                    End If

                Next

            End If


        Next

        Me.tvEjercicios.ExpandAll()

        ' The nodes were cleared, so delete stays disabled until AfterSelect runs again.
        Me.btnEliminar.Enabled = False

    End Sub

    Private Sub AgregarEjercicio()

        If Me.txtEjercicioNombre.Text.Trim.Length > 0 Then

            ' Looks for a row with the same trimmed name; single quotes are doubled for the filter
            ' syntax, so O'Neil becomes Nombre = 'O''Neil'.
            Dim ejerciciosExistentes As DataRow() = CType(Me.trainingScheme.Ejercicios, DataTable).Select("Nombre = '" & txtEjercicioNombre.Text.Trim.Replace("'", "''") & "'")


            If ejerciciosExistentes.Length = 0 Then

                Dim padre As String

                ' The blank combo entry carries -1, which compares equal to "-1" and stores an
                ' empty parent that CargarArbolDeEjercicios treats as top-level.
                If CType(Me.cbEjercicioPadre.SelectedValue, Object) = "-1" Then
                    padre = ""
                Else
                    padre = CType(Me.cbEjercicioPadre.SelectedValue, String)
                End If


                Me.trainingScheme.Ejercicios.AddEjerciciosRow("Ej" & idEj.ToString, padre, txtEjercicioNombre.Text.Trim, txtEjercicioDescripcion.Text.Trim, "", 0, True)

                Me.txtEjercicioNombre.Text = ""
                Me.txtEjercicioDescripcion.Text = ""
                Me.cbEjercicioPadre.SelectedValue = -1

                ' Both lists are rebuilt so the new row appears in the tree and, if top-level,
                ' becomes selectable as a parent.
                CargarArbolDeEjercicios()
                CargarComboPadres()

                idEj = idEj + 1
            Else
                ' On a name clash the text is built from a translated template with the name
                ' filled in, and no row is added.
                Dim info As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_ENT_Msg_YaExisteUnEjercicioLlamado_"), txtEjercicioNombre.Text.Trim), InfoMessage.ImagenAMostrar.Information, False, True)
            End If

        End If

    End Sub


#End Region

#Region " Guardar/Cancelar "


    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim info As InfoMessage

        ' Checks run in order: name filled, no stored definition with that name, at least one
        ' exercise. Each failure builds a translated message and leaves the form open.
        If Me.txtNombreEntrenamiento.Text.Trim.Length > 0 Then

            Dim filtro As New MGFiltro
            filtro.agregarCondicion("Nombre", MGFiltro.Operador.Igual, txtNombreEntrenamiento.Text.Trim)

            If DefinicionEntrenamiento.GetDeficionesDeEntrenamientos(filtro).Count = 0 Then
                If Me.trainingScheme.Ejercicios.Rows.Count > 0 Then
                    Dim entr As New DefinicionEntrenamiento

                    entr.Nombre = Me.txtNombreEntrenamiento.Text.Trim
                    entr.Descripcion = Me.txtDescripcionEntrenamiento.Text.Trim
                    entr.Esquema = Me.trainingScheme

                    ' Persisted through the ObjetoPersistente view of the definition; only after
                    ' this call returns is the dialog closed with OK.
                    CType(entr, ObjetoPersistente).CrearActualizarRegistro()

                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else

                    info = New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_ENT_Msg_ElEntrNoEstaCompuestoPorEjercicios_"), InfoMessage.ImagenAMostrar.Information, False, True)

                End If
            Else
                info = New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_ENT_Msg_YaExisteUnaDefinicionConEseNombre_"), txtNombreEntrenamiento.Text.Trim), InfoMessage.ImagenAMostrar.Information, False, True)
            End If

        Else

            info = New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_ENT_Msg_DebeIngresarNombreDeEntrenamiento_"), InfoMessage.ImagenAMostrar.Information, False, True)

        End If


    End Sub



    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        ' Confirmation is asked only when exercises exist; a typed name or description alone does
        ' not trigger it. The form closes only on Yes, read from the message's DialogResult right
        ' after it is built.
        If Me.trainingScheme.Ejercicios.Count > 0 Then

            Dim info As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_ENT_SiContinuaPerderaLosDatosIngresados_"), InfoMessage.ImagenAMostrar.Question, True, True)
            If info.DialogResult = Windows.Forms.DialogResult.Yes Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If
        Else

            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()

        End If

    End Sub

#End Region

    Private Sub tvEjercicios_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvEjercicios.AfterSelect

        If Me.tvEjercicios.SelectedNode IsNot Nothing Then
            Me.btnEliminar.Enabled = True
        End If

    End Sub

    Private Sub btnAgregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregar.Click

        AgregarEjercicio()

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' Child rows are removed from the table through their nodes' Tags before the selected row.
        ' Only rows are removed inside the loop, so the node collection being enumerated is left
        ' intact until the rebuild below.
        If Me.tvEjercicios.SelectedNode IsNot Nothing Then
            Dim nod As TreeNode = Me.tvEjercicios.SelectedNode

            Dim ejer As EsquemaEntrenamiento.EjerciciosRow = DirectCast(nod.Tag, EsquemaEntrenamiento.EjerciciosRow)

            'elemino a los hijos:
            For Each n As TreeNode In nod.Nodes
                Dim eje2 As EsquemaEntrenamiento.EjerciciosRow = DirectCast(n.Tag, EsquemaEntrenamiento.EjerciciosRow)

                Me.trainingScheme.Ejercicios.RemoveEjerciciosRow(eje2)
            Next

            'Los hijos solos se eliminan por el ForeignKeyConstraint del datatable
            Me.trainingScheme.Ejercicios.RemoveEjerciciosRow(ejer)

            CargarArbolDeEjercicios()
            CargarComboPadres()

        End If
    End Sub


    ''' <summary>
    ''' The first request is cancelled and Timer1 started; the tick sets _TimerEdit and calls
    ''' BeginEdit, which re-enters this handler and is let through while the flag is cleared.
    ''' </summary>
    Private Sub tvEjercicios_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tvEjercicios.BeforeLabelEdit
        If Not _TimerEdit Then
            e.CancelEdit = True 'Hago este cancel porque cuando estas editando un item se toma como un click fuera del combo y hace que el AfterSelect tire una excepcion

            Me.Timer1.Start()
        Else
            _TimerEdit = False
        End If
    End Sub

    Private Sub tvEjercicios_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tvEjercicios.AfterLabelEdit

        If e.Label IsNot Nothing AndAlso e.Label.Trim.Length > 0 Then
            ' The tree is never allowed to apply the label itself. On success the trimmed text is
            ' written to both the row and the node, so "  Sprint " becomes "Sprint".
            e.CancelEdit = True
            Dim ejerciciosExistentes As DataRow() = CType(Me.trainingScheme.Ejercicios, DataTable).Select("Nombre = '" & e.Label.Trim.Replace("'", "''") & "'")

            ' The lookup does not skip the edited row, so renaming a node to its current name
            ' finds that row and shows the message.
            If ejerciciosExistentes.Length = 0 Then
                Dim ej As EsquemaEntrenamiento.EjerciciosRow = DirectCast(e.Node.Tag, EsquemaEntrenamiento.EjerciciosRow)
                ej.Nombre = e.Label.Trim()
                e.Node.Text = e.Label.Trim()

            Else
                Dim info As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_ENT_Msg_YaExisteUnEjercicioLlamado_"), e.Label.Trim), InfoMessage.ImagenAMostrar.Information, False, True)
            End If

        Else

            ' Empty or whitespace labels, and the null label given when editing is abandoned, keep
            ' the old name.
            e.CancelEdit = True
            e.Node.Text = e.Node.Text
        End If

    End Sub

    Private Sub timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopped first so the tick fires once per requested edit.
        Me.Timer1.Stop()
        _TimerEdit = True
        Me.tvEjercicios.SelectedNode.Text = Me.tvEjercicios.SelectedNode.Text
        Me.tvEjercicios.SelectedNode.BeginEdit()

    End Sub
End Class
