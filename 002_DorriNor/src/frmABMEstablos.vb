''' <summary>
''' Lets the user create, edit and delete barn records and keep their stall records in step with
''' them. Picking a barn in the combo or pressing the new button fills the shared currentEstablo and
''' copies its values into the controls. The row count, per-row stall counts, layout and orientation
''' controls each trigger a repaint of a scaled preview panel. Saving copies the controls back into
''' currentEstablo, writes it, then creates or trims Caballeriza records row by row. After a save or
''' delete the combo is reloaded and currentEstablo is cleared, so editing needs a fresh selection
''' or a new record.
''' </summary>
Public Class frmABMEstablos
    Inherits CommonUI.VentanaBase
    ''' <summary>
    ''' Record being edited: a loaded barn after a combo selection, an unsaved one after the new
    ''' button, and Nothing after save, delete or choosing the blank combo entry.
    ''' </summary>
    Private currentEstablo As GalriRel.Establo

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent so every control already exists when its text is
        ' translated.
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub frmABMEstablos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo is filled first; both panels stay disabled until a barn is selected or the new
        ' button is pressed.
        cargarComboEstablos()
        pnlConfiguracion.Enabled = False
        pnlEjemplo.Enabled = False
        pbEstablo.Image = MetodosShared.GetEmbeddedImage("establo.png")
        btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)

        btnNuevo.IconoBoton = MetodosShared.GetEmbeddedImage("MasDoc.png", 25, 25)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        btnGuardar.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 25, 25)
    End Sub

    Private Sub numCant_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCant1.ValueChanged, numCant4.ValueChanged, numCant3.ValueChanged, numCant2.ValueChanged
        ' Invalidate only queues a repaint, so pnlEjemplo_Paint redraws the preview with the new
        ' counts.
        pnlEjemplo.Invalidate()
    End Sub

    Private Sub RadioButtons_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_2_2.CheckedChanged, rb_1_2_1.CheckedChanged, rb_1_1_1_1.CheckedChanged, rbVertical.CheckedChanged, rbHorizontal.CheckedChanged
        pnlEjemplo.Invalidate()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub numCantHileras_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCantHileras.ValueChanged
        ' Row N's label and count box are enabled only when N is at most the chosen row count.
        ' GetMaximaCantBox reads these Enabled flags, so this also sets the preview's box width.
        ' One row disables the layout panel, and two rows disable the 2-2 layout. A value outside
        ' 1 to 4 leaves every state unchanged.
        If numCantHileras.Value = 1 Then
            lblHilera1.Enabled = True
            lblHilera2.Enabled = False
            lblHilera3.Enabled = False
            lblHilera4.Enabled = False
            numCant1.Enabled = True
            numCant2.Enabled = False
            numCant3.Enabled = False
            numCant4.Enabled = False
            pnlAlineacion.Enabled = False
        ElseIf numCantHileras.Value = 2 Then
            lblHilera1.Enabled = True
            lblHilera2.Enabled = True
            lblHilera3.Enabled = False
            lblHilera4.Enabled = False
            numCant1.Enabled = True
            numCant2.Enabled = True
            numCant3.Enabled = False
            numCant4.Enabled = False
            pnlAlineacion.Enabled = True
            rb_1_1_1_1.Enabled = True
            rb_1_2_1.Enabled = True
            rb_2_2.Enabled = False
        ElseIf numCantHileras.Value = 3 Then
            lblHilera1.Enabled = True
            lblHilera2.Enabled = True
            lblHilera3.Enabled = True
            lblHilera4.Enabled = False
            numCant1.Enabled = True
            numCant2.Enabled = True
            numCant3.Enabled = True
            numCant4.Enabled = False
            pnlAlineacion.Enabled = True
            rb_1_1_1_1.Enabled = True
            rb_1_2_1.Enabled = True
            rb_2_2.Enabled = True
        ElseIf numCantHileras.Value = 4 Then
            lblHilera1.Enabled = True
            lblHilera2.Enabled = True
            lblHilera3.Enabled = True
            lblHilera4.Enabled = True
            numCant1.Enabled = True
            numCant2.Enabled = True
            numCant3.Enabled = True
            numCant4.Enabled = True
            pnlAlineacion.Enabled = True
            rb_1_1_1_1.Enabled = True
            rb_1_2_1.Enabled = True
            rb_2_2.Enabled = True
        End If
        pnlEjemplo.Invalidate()
    End Sub

    Private Sub pnlEjemplo_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlEjemplo.Paint
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' The background is always painted; the rows are drawn only while the panel is enabled.
        CRIOReporting.PrintingLogicCommon.DrawFilledHalfRoundedRect(e.Graphics, Pens.Brown, 0, 0, Me.pnlEjemplo.Width - 1, Me.pnlEjemplo.Height - 1, 10, Color.WhiteSmoke, Color.LightSalmon, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal, CRIOReporting.PrintingLogicCommon.TipoDeRectangulo.Redondeado)

        If Me.pnlEjemplo.Enabled Then

            If rbVertical.Checked Then
                ' Shifts the origin 300 pixels right and turns the axes 90 degrees, so every
                ' coordinate below runs down the panel instead of across it.
                e.Graphics.TranslateTransform(300, 0)
                e.Graphics.RotateTransform(90.0F)
            End If

            Dim posX As Integer = 15
            ' A 15-pixel margin is kept on each side, and the widest enabled row fills the rest.
            ' For example, width 330 with a longest row of 10 gives ancho 300 and anchoBox 30.
            Dim ancho As Integer = Me.pnlEjemplo.Width - 30
            Dim anchoBox As Single = (ancho) / GetMaximaCantBox()
            ' Each row gets a band of alto pixels and a drawn height of half that band. For
            ' example, height 200 with 2 rows gives alto 100 and altoBox 50.
            Dim alto As Integer = Me.pnlEjemplo.Height / numCantHileras.Value
            Dim altoBox As Integer = alto / 2
            Dim posY As Integer

            Dim offsetY As Integer = 0
            If numCantHileras.Value = 1 Then
                ' A single row is centred vertically, so layout and offsets do not apply.
                posY = (Me.pnlEjemplo.Height / 2) - (altoBox / 2)
                DibujarHilera(e.Graphics, posX, posY, ancho, altoBox, anchoBox, numCant1.Value)

            ElseIf numCantHileras.Value = 2 Then
                ' With layout 1-1-1-1 the two rows are pulled apart by altoBox. For example, alto
                ' 100 and altoBox 50 put the rows at 25 and 125, leaving a 50-pixel gap. Any other
                ' layout puts them at 50 and 100, touching.
                If rb_1_1_1_1.Checked Then offsetY = altoBox / 2
                DibujarHilera(e.Graphics, posX, alto - altoBox - offsetY, ancho, altoBox, anchoBox, numCant1.Value)
                DibujarHilera(e.Graphics, posX, alto + offsetY, ancho, altoBox, anchoBox, numCant2.Value)
            ElseIf numCantHileras.Value = 3 Then
                offsetY = altoBox / 2
                Dim posY1 As Integer
                Dim posY2 As Integer
                Dim posY3 As Integer
                ' Example with height 300: alto 100, altoBox 50, offset 25. Layout 1-1-1-1 gives
                ' 25, 125 and 225, all separated. Layout 1-2-1 gives 25, 150 and 200, with rows 2
                ' and 3 touching. The remaining case gives 50, 100 and 225, with rows 1 and 2
                ' touching.
                If rb_1_1_1_1.Checked Then
                    posY1 = alto - altoBox - offsetY
                    posY2 = (2 * alto) - altoBox - offsetY
                    posY3 = (3 * alto) - altoBox - offsetY
                ElseIf rb_1_2_1.Checked Then
                    posY1 = alto - altoBox - offsetY
                    posY2 = (2 * alto) - altoBox
                    posY3 = 2 * alto
                Else
                    posY1 = alto - altoBox
                    posY2 = alto
                    posY3 = (2 * alto) + offsetY
                End If

                DibujarHilera(e.Graphics, posX, posY1, ancho, altoBox, anchoBox, numCant1.Value)
                DibujarHilera(e.Graphics, posX, posY2, ancho, altoBox, anchoBox, numCant2.Value)
                DibujarHilera(e.Graphics, posX, posY3, ancho, altoBox, anchoBox, numCant3.Value)

            ElseIf numCantHileras.Value = 4 Then
                Dim posY1 As Integer
                Dim posY2 As Integer
                Dim posY3 As Integer
                Dim posY4 As Integer
                ' Example with height 400: alto 100, altoBox 50. Layout 1-1-1-1 gives 25, 125, 225
                ' and 325. Layout 2-2 gives 50, 100, 250 and 300, which is two touching pairs.
                ' Layout 1-2-1 gives 50, 150, 200 and 300. With no layout checked, all four rows
                ' are drawn at y 0.
                If rb_1_1_1_1.Checked Then
                    offsetY = altoBox / 2
                    posY1 = alto - altoBox - offsetY
                    posY2 = (2 * alto) - altoBox - offsetY
                    posY3 = (3 * alto) - altoBox - offsetY
                    posY4 = (4 * alto) - altoBox - offsetY
                ElseIf rb_2_2.Checked Then
                    posY1 = alto - altoBox
                    posY2 = alto
                    posY3 = (3 * alto) - altoBox
                    posY4 = (3 * alto)
                ElseIf rb_1_2_1.Checked Then
                    posY1 = alto - altoBox
                    posY2 = (2 * alto) - altoBox
                    posY3 = (2 * alto)
                    posY4 = (3 * alto)
                End If

                DibujarHilera(e.Graphics, posX, posY1, ancho, altoBox, anchoBox, numCant1.Value)
                DibujarHilera(e.Graphics, posX, posY2, ancho, altoBox, anchoBox, numCant2.Value)
                DibujarHilera(e.Graphics, posX, posY3, ancho, altoBox, anchoBox, numCant3.Value)
                DibujarHilera(e.Graphics, posX, posY4, ancho, altoBox, anchoBox, numCant4.Value)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Draws cantidadBoxes outlined rectangles side by side, starting at posX; a count of zero
    ''' draws nothing. The Single width is converted to Integer in both the rectangle and xRef, so
    ''' fractional widths are rounded box by box and a row can end a few pixels away from the exact
    ''' width.
    ''' </summary>
    Private Sub DibujarHilera(ByVal gr As Graphics, ByVal posX As Integer, ByVal posY As Integer, ByVal ancho As Integer, ByVal alto As Integer, ByVal anchoBox As Single, ByVal cantidadBoxes As Integer)
        Dim xRef As Integer = posX
        For i As Integer = 1 To cantidadBoxes
            Dim rect As New Rectangle(xRef, posY, anchoBox, alto)
            gr.DrawRectangle(Pens.Brown, rect)
            xRef = xRef + anchoBox
        Next
    End Sub

    ''' <summary>
    ''' numCant1 is always counted, but the other rows count only while enabled. For example, values
    ''' 5, 8 (enabled) and 12 (disabled) give 8.
    ''' </summary>
    Private Function GetMaximaCantBox() As Integer
        Dim val1 As Integer = numCant1.Value

        If numCant2.Value > val1 And numCant2.Enabled Then
            val1 = numCant2.Value
        End If
        If numCant3.Value > val1 And numCant3.Enabled Then
            val1 = numCant3.Value
        End If
        If numCant4.Value > val1 And numCant4.Enabled Then
            val1 = numCant4.Value
        End If

        GetMaximaCantBox = val1
    End Function

    Private Sub cargarComboEstablos()
        ' The handler is detached while rebinding, so setting DataSource does not load a barn. It
        ' is attached only here, with no Handles clause.
        RemoveHandler cbEstablos.SelectedIndexChanged, AddressOf cbEstablos_SelectedIndexChanged

        Dim results As DataTable = GalriRel.Establo.GetEstablosCombo(Nothing)
        ' A placeholder row with id -1 and an empty name goes at the top. The selection handler
        ' and the delete button treat -1 as no barn selected.
        Dim r As DataRow = results.NewRow
        r("idEstablo") = -1
        r("Nombre") = ""
        results.Rows.InsertAt(r, 0)

        cbEstablos.DataSource = results
        cbEstablos.ValueMember = "idEstablo"
        cbEstablos.DisplayMember = "Nombre"

        AddHandler cbEstablos.SelectedIndexChanged, AddressOf cbEstablos_SelectedIndexChanged
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' Every control value is copied into currentEstablo. If no layout radio is checked,
        ' Disposicion keeps its previous value.
        With currentEstablo
            .Nombre = txbNombre.Text.Trim
            .BoxesHilera1 = numCant1.Value
            .BoxesHilera2 = numCant2.Value
            .BoxesHilera3 = numCant3.Value
            .BoxesHilera4 = numCant4.Value
            .CantidadHileras = numCantHileras.Value
            .TienePosicionHorizontal = rbHorizontal.Checked
            If rb_1_1_1_1.Checked Then
                .Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_1_1_1_1
            ElseIf rb_2_2.Checked Then
                .Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_2_2
            ElseIf rb_1_2_1.Checked Then
                .Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_1_2_1
            End If

        End With

        ' The name has already been trimmed, so blank or whitespace-only names show the
        ' name-required message and nothing is saved.
        If currentEstablo.Nombre.Length > 0 Then
            Dim esNuevoEstablo As Boolean = False
            ' Whether the record is new is captured before the save call, because
            ' ActualizoBoxesDelEstablo uses it to choose between creating every stall and
            ' reconciling the existing ones.
            If currentEstablo.oid = "Indefinido" Then
                esNuevoEstablo = True
            End If
            If currentEstablo.CrearActualizarRegistro() Then
                'PROCESAR LA ELIMINCION O CREACION DE BOXES EN EL ESTABLO
                ActualizoBoxesDelEstablo(esNuevoEstablo)


                ' After a successful save the controls are reset to the defaults of a fresh
                ' Establo. The configuration panel is disabled, the combo is reloaded, and
                ' currentEstablo is cleared.
                currentEstablo = New GalriRel.Establo
                txbNombre.Text = ""
                numCantHileras.Value = currentEstablo.CantidadHileras
                numCant1.Value = currentEstablo.BoxesHilera1
                numCant2.Value = currentEstablo.BoxesHilera2
                numCant3.Value = currentEstablo.BoxesHilera3
                numCant4.Value = currentEstablo.BoxesHilera4

                If currentEstablo.Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_1_1_1_1 Then
                    rb_1_1_1_1.Checked = True
                ElseIf currentEstablo.Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_1_2_1 Then
                    rb_1_2_1.Checked = True
                ElseIf currentEstablo.Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_2_2 Then
                    rb_2_2.Checked = True
                End If

                If currentEstablo.TienePosicionHorizontal Then
                    rbHorizontal.Checked = True
                Else
                    rbVertical.Checked = True
                End If

                'desactivar pnl configuracion
                pnlConfiguracion.Enabled = False

                cargarComboEstablos()
                currentEstablo = Nothing

            Else
                ' A False result from CrearActualizarRegistro shows the already-exists message and
                ' selects the name so it can be retyped.
                Dim resMsg As New InfoMessage(ANCHO_MSG, "CRIO", "_intl_BARN_YaExisteEstabloMsg_", InfoMessage.ImagenAMostrar.Information, False, True)
                Me.txbNombre.SelectAll()
                txbNombre.Focus()
            End If
        Else
            Dim msgERR As New InfoMessage(ANCHO_MSG, "CRIO", "_intl_BARN_DebeIngresarUnNombreMsg_", InfoMessage.ImagenAMostrar.Information, False, True)
            txbNombre.Focus()
        End If
    End Sub

    ''' <summary>
    ''' For a new barn, creates a stall for every position in each row, numbered from 1 with no
    ''' horse. For an existing barn, each active row gets its stored stalls looked up; missing
    ''' numbers are created up to the new count and the new count is passed to EliminarCaballerizas.
    ''' Rows above CantidadHileras are passed 0.
    ''' </summary>
    Private Sub ActualizoBoxesDelEstablo(ByVal esNuevoEstablo As Boolean)
        'ver si es creacion o actualizacion
        If esNuevoEstablo Then
            For i As Integer = 1 To currentEstablo.CantidadHileras
                Dim cantBox As Integer = currentEstablo.BoxesHilera1
                If i = 2 Then
                    cantBox = currentEstablo.BoxesHilera2
                ElseIf i = 3 Then
                    cantBox = currentEstablo.BoxesHilera3
                ElseIf i = 4 Then
                    cantBox = currentEstablo.BoxesHilera4
                End If

                For j As Integer = 1 To cantBox
                    Dim box As New GalriRel.Caballeriza
                    box.idEstablo = currentEstablo.oid
                    box.oidCaballo = Nothing
                    box.NumeroDeHilera = i
                    box.NumeroDeBox = j
                    box.CrearActualizarRegistro()
                Next
            Next
        Else
            Dim criteriosBox As GalriRel.MGFiltro
            For i As Integer = 1 To currentEstablo.CantidadHileras
                Dim cantBoxAcambiar As Integer = currentEstablo.BoxesHilera1
                If i = 2 Then
                    cantBoxAcambiar = currentEstablo.BoxesHilera2
                ElseIf i = 3 Then
                    cantBoxAcambiar = currentEstablo.BoxesHilera3
                ElseIf i = 4 Then
                    cantBoxAcambiar = currentEstablo.BoxesHilera4
                End If

                criteriosBox = New GalriRel.MGFiltro
                ' Integer.Parse requires oid to be numeric, which this branch relies on because it
                ' only runs for a record that was not marked Indefinido.
                criteriosBox.agregarCondicion("idEstablo", GalriRel.MGFiltro.Operador.Igual, Integer.Parse(currentEstablo.oid))
                criteriosBox.agregarCondicion("NumeroHilera", GalriRel.MGFiltro.Operador.Igual, i)
                Dim listaBox As Collection = GalriRel.Caballeriza.GetCaballerizas(criteriosBox)
                ' Example: a row with 6 stored stalls and a new count of 9 creates stalls 7, 8 and
                ' 9. A new count of 4 makes the loop empty, so only the EliminarCaballerizas call
                ' acts.
                For j As Integer = listaBox.Count + 1 To cantBoxAcambiar
                    Dim box As New GalriRel.Caballeriza
                    box.idEstablo = currentEstablo.oid
                    box.oidCaballo = Nothing
                    box.NumeroDeHilera = i
                    box.NumeroDeBox = j
                    box.CrearActualizarRegistro()
                Next
                GalriRel.Caballeriza.EliminarCaballerizas(currentEstablo.oid, i, cantBoxAcambiar)
            Next
            'si hay hileras que ya no estan no debe de quedar ninguno de esa hilera

            For i As Integer = currentEstablo.CantidadHileras + 1 To 4
                GalriRel.Caballeriza.EliminarCaballerizas(currentEstablo.oid, i, 0)
            Next

        End If
    End Sub

    Private Sub cbEstablos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'cargar Establo y mostrarlo en form.
        If Me.cbEstablos.SelectedValue <> -1 Then
            'activar pnl configuracion
            pnlConfiguracion.Enabled = True
            pnlEjemplo.Enabled = True

            ' The selected id is turned into a string key, and LeerRegistro fills the properties
            ' before they are copied into the controls.
            currentEstablo = New GalriRel.Establo(CType(Me.cbEstablos.SelectedValue, Integer).ToString)
            currentEstablo.LeerRegistro()

            Me.txbNombre.Text = currentEstablo.Nombre
            ' The row count is set before the per-row counts, so its ValueChanged handler enables
            ' the right controls first. Each later assignment triggers another repaint.
            Me.numCantHileras.Value = currentEstablo.CantidadHileras
            Me.numCant1.Value = currentEstablo.BoxesHilera1
            Me.numCant2.Value = currentEstablo.BoxesHilera2
            Me.numCant3.Value = currentEstablo.BoxesHilera3
            Me.numCant4.Value = currentEstablo.BoxesHilera4

            If currentEstablo.Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_1_1_1_1 Then
                rb_1_1_1_1.Checked = True
            ElseIf currentEstablo.Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_1_2_1 Then
                rb_1_2_1.Checked = True
            ElseIf currentEstablo.Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_2_2 Then
                rb_2_2.Checked = True
            End If

            If currentEstablo.TienePosicionHorizontal Then
                rbHorizontal.Checked = True
            Else
                rbVertical.Checked = True
            End If
            btnEliminar.Enabled = True
        Else
            'desactivar pnl configuracion
            currentEstablo = Nothing
            pnlConfiguracion.Enabled = False
            pnlEjemplo.Enabled = False
            btnEliminar.Enabled = False

        End If

    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' A new, unsaved barn supplies default values for the controls. Delete stays disabled
        ' because nothing is stored yet, and the combo selection is left as it was.
        currentEstablo = New GalriRel.Establo

        Me.txbNombre.Text = currentEstablo.Nombre
        Me.numCantHileras.Value = currentEstablo.CantidadHileras
        Me.numCant1.Value = currentEstablo.BoxesHilera1
        Me.numCant2.Value = currentEstablo.BoxesHilera2
        Me.numCant3.Value = currentEstablo.BoxesHilera3
        Me.numCant4.Value = currentEstablo.BoxesHilera4

        If currentEstablo.Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_1_1_1_1 Then
            rb_1_1_1_1.Checked = True
        ElseIf currentEstablo.Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_1_2_1 Then
            rb_1_2_1.Checked = True
        ElseIf currentEstablo.Disposicion = GalriRel.Establo.TipoDeDisposicion.Layout_2_2 Then
            rb_2_2.Checked = True
        End If

        If currentEstablo.TienePosicionHorizontal Then
            rbHorizontal.Checked = True
        Else
            rbVertical.Checked = True
        End If

        'activar pnl configuracion
        pnlConfiguracion.Enabled = True
        pnlEjemplo.Enabled = True
        btnEliminar.Enabled = False
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' Nothing happens while the placeholder entry is selected.
        If Me.cbEstablos.SelectedValue <> -1 Then

            ' The barn's name is inserted into the translated question, and deletion goes ahead
            ' only on a Yes answer.
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_BARN_MsgEliminarEstablo_"), currentEstablo.Nombre), InfoMessage.ImagenAMostrar.Question, True, True)
            If msg.DialogResult = Windows.Forms.DialogResult.Yes Then
                ' After deletion the combo is reloaded without firing the selection handler, so
                ' the panels and the delete button are disabled here directly.
                currentEstablo.EliminarRegistro()
                currentEstablo = Nothing
                cargarComboEstablos()
                pnlConfiguracion.Enabled = False
                pnlEjemplo.Enabled = False
                btnEliminar.Enabled = False
            End If
        End If
    End Sub
End Class
