' Main window of the training center: it lists the horses whose training is currently active and
' opens a dialog for each action on the selected one. CargarListaEntrenando fills the list from
' the table returned by CCaballo.GetCaballosEnEntrenamiento and stores each DataRow in its item's
' Tag. The button and double-click handlers read oidEntrenamiento, oidCaballo and
' TipoEntrenamiento back from that Tag. A TipoEntrenamiento of 1 picks the resistance dialogs and
' any other value picks the custom ones. The list is reloaded after adding, modifying or
' successfully finishing a training, so it matches what is stored.
Imports GalriRel

Public Class frmTrainingCenterMain
    Inherits VentanaBaseTraining

    Sub New()


        ' Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()

        ' Traducir textos en el formulario segun el idioma definido por el
        'usuario.
        Traductor.TranslateForm(Me)

        'Agrego las imagenes de los machos y hembras al imagelist
        ImageList1.Images.Add(GetEmbeddedImage("MachoCastrado16p.png"), Color.Transparent)
        ' Together with the add just above, these adds fix the ImageList order at 0 castrated
        ' male, 1 male, 2 female. CargarListaEntrenando uses those indices directly, so reordering
        ' the adds would show the wrong icon for each horse.
        ImageList1.Images.Add(GetEmbeddedImage("Macho16p.png"), Color.Transparent)
        ImageList1.Images.Add(GetEmbeddedImage("Hembra16p.png"), Color.Transparent)


   End Sub

#Region " Ventanas "

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The horse picker is modal, and its Seleccionado is read only after it closes. If it is
    ''' Nothing, no training dialog opens and the list is not reloaded. Either way the picker is
    ''' disposed at the end.
    ''' </summary>
    Private Sub btnAgregarEntrenamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarEntrenamiento.Click
        'Mostrar frmSeleccCaballo para que el usuario me diga que caballo quiere entrenar.
        Dim form As frmSeleccCaballo
        form = New frmSeleccCaballo(False)
        form.ShowDialog(Me)

        'Si eligió uno, cargo una nueva ventana de enterar un nuevo (bueno, ya entrenado caballo)
        If Not form.Seleccionado Is Nothing Then
            Dim caballo As CCaballo
            caballo = form.Seleccionado

            Dim form2 As frmNuevoEntrenamiento
            ' The one-argument constructor is used for a new training. btnModificarEntrenamiento
            ' passes the loaded CEntrenamiento as a second argument to edit an existing one.
            form2 = New frmNuevoEntrenamiento(caballo)
            form2.ShowDialog(Me)
            ' The list is reloaded whether or not the dialog saved anything, because its result is
            ' not checked.
            form2.Dispose()
            'Fui a ver que pasa, y volví... que me dijo?
            'Antes de que se cargara el dialogo, nada... pero ya que se hizo, 
            'Me voy a fijar si algo ha cambiado.
            Me.CargarListaEntrenando()
        End If
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Icons, the header image and the column-sort handler are set here instead of in the
    ''' constructor. The list is then loaded once the form is about to appear.
    ''' </summary>
    Private Sub frmTrainingCenterMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The exit icon is 35x35, the add icon 64x64 and every per-row action icon 30x30.
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnAgregarEntrenamiento.IconoBoton = GetEmbeddedImage("agregar.png", 64, 64)
        btnDefiniciones.IconoBoton = GetEmbeddedImage("def_Entrenamientos.png", 30, 30)
        btnFinalizarEntrenamiento.IconoBoton = GetEmbeddedImage("finalizar_entrenamiento.png", 30, 30)
        btnModificarEntrenamiento.IconoBoton = GetEmbeddedImage("modificar_entrenamiento.png", 30, 30)
        btnNuevaSesion.IconoBoton = GetEmbeddedImage("MasDoc.png", 30, 30)
        btnVerEvolucion.IconoBoton = GetEmbeddedImage("evolucion_caballo.png", 30, 30)
        btnVerSesiones.IconoBoton = GetEmbeddedImage("Sesiones.png", 30, 30)


        Dim miImage As Image
        miImage = DatosComprador.GetImagenCabañaHorizontal()
        MgPicture1.Imagen = miImage

        ' Agregar Ordenamiento automatico 
        AddHandler lstvCaballosEnEntrenamiento.ColumnClick, AddressOf Listas_ColumnClick
        
        'Cargo la lista desde bdas
        Me.CargarListaEntrenando()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from storage instead of patching items, so each Tag afterwards
    ''' points to a freshly read DataRow. Both type labels are translated once, before the loop, and
    ''' reused for every row.
    ''' </summary>
    Private Sub CargarListaEntrenando()
        Dim tipoResistencia As String = Traductor.GetTextFor("_intl_CE_Resistencia_")
        Dim tipoCustom As String = Traductor.GetTextFor("_intl_CE_Custom_")

        Dim tabla As DataTable
        Me.lstvCaballosEnEntrenamiento.Items.Clear()
        'Traigo los caballos que están "Activos" en entrenamiento
        tabla = CCaballo.GetCaballosEnEntrenamiento(True).Tables(0)

        For Each row As DataRow In tabla.Rows
            'Averiguo que imagen le tengo que poner. Si es hembra=2
            'Si es macho y esta castrado = 0, si no castrado = 1
            Dim imageIndex As Integer
            ' Example: Sexo "Macho" with Castrado True gives index 0, "Macho" with Castrado False
            ' gives 1, and "Hembra" gives 2.
            If row("Sexo") = "Hembra" Then
                imageIndex = 2
            ElseIf row("Sexo") = "Macho" And row("Castrado") Then
                imageIndex = 0
            ElseIf row("Sexo") = "Macho" Then
                imageIndex = 1
            End If
            Dim li As New ListViewItem
            li.Text = row("Nombre")
            ' Every handler reads the training and horse ids back from this DataRow, so the row's
            ' column names are shared between this method and all the handlers.
            li.Tag = row
            li.ImageIndex = imageIndex
            ' This is the same test on TipoEntrenamiento = 1 that the handlers use to choose
            ' between the resistance and custom dialogs. Keep them consistent.
            If row("TipoEntrenamiento") = 1 Then
                li.SubItems.Add(tipoResistencia)
            Else
                li.SubItems.Add(tipoCustom)
            End If
            li.SubItems.Add(row("TipoPrueba"))
            
            Me.lstvCaballosEnEntrenamiento.Items.Add(li)
        Next

        ' Alternating row colors are applied after all items are added, because they depend on
        ' each item's final position.
        CommonUI.VentanaBase.IntercalarColoresListView(lstvCaballosEnEntrenamiento, Color.WhiteSmoke, Color.White)
        'Que el primero este seleccionado.
        If Me.lstvCaballosEnEntrenamiento.Items.Count > 0 Then
            ' Selecting the first item raises SelectedIndexChanged, which enables the per-row
            ' buttons without any extra click from the user.
            Me.lstvCaballosEnEntrenamiento.Items(0).Selected = True
        End If
    End Sub

#End Region

#Region " Click Botones "
    ''' <summary>
    ''' Opens the finished-trainings dialog. The active list is not reloaded afterwards.
    ''' </summary>
    Private Sub btnEntrenamientosPrevios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntrenamientosPrevios.Click
        Dim form2 As frmYaEntrenados
        form2 = New frmYaEntrenados
        form2.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Opens a session dialog for the selected training, chosen by type. Each dialog receives only
    ''' oidEntrenamiento.
    ''' </summary>
    Private Sub btnNuevaSesion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaSesion.Click
        If Me.lstvCaballosEnEntrenamiento.SelectedItems.Count = 1 Then
            Dim rowEntre As DataRow

            rowEntre = Me.lstvCaballosEnEntrenamiento.SelectedItems(0).Tag

            If rowEntre("TipoEntrenamiento") = 1 Then

                Dim form As frmNuevaSesionResistencia
                form = New frmNuevaSesionResistencia(rowEntre("oidEntrenamiento"))

                form.ShowDialog(Me)

            Else
                Dim form As frmNuevaSesionCustom
                form = New frmNuevaSesionCustom(rowEntre("oidEntrenamiento"))
                form.ShowDialog(Me)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Only a Yes answer to the confirmation goes on. The training is then re-read from storage,
    ''' marked inactive with today's end date, and saved.
    ''' </summary>
    Private Sub btnFinalizarEntrenamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizarEntrenamiento.Click
        If Me.lstvCaballosEnEntrenamiento.SelectedItems.Count = 1 Then
            Dim mp As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_CE_ASKFinalizarEntrenamiento_"), InfoMessage.ImagenAMostrar.Question, True, True)

            If mp.DialogResult = Windows.Forms.DialogResult.Yes Then

                Dim rowEntre As DataRow
                rowEntre = Me.lstvCaballosEnEntrenamiento.SelectedItems(0).Tag
                Dim entrenamiento As CEntrenamiento
                entrenamiento = New CEntrenamiento(rowEntre("oidEntrenamiento"))
                entrenamiento.LeerRegistro()

                entrenamiento.EstaActivo = False
                ' .Date drops the time of day, so only the calendar date is stored as the end
                ' date.
                entrenamiento.FechaFin = Date.Now.Date

                ' The list is refreshed only when the save reports success. Because only active
                ' trainings are listed, the finished one then disappears from the list.
                If entrenamiento.CrearActualizarRegistro Then
                    'Refresco
                    Me.CargarListaEntrenando()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads both the training and the horse fresh from storage before opening the performance
    ''' view. TipoEntrenamiento decides between the resistance and custom variants.
    ''' </summary>
    Private Sub btnVerEvolucion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerEvolucion.Click
        If Me.lstvCaballosEnEntrenamiento.SelectedItems.Count = 1 Then
            Dim rowEntre As DataRow

            rowEntre = Me.lstvCaballosEnEntrenamiento.SelectedItems(0).Tag

            Dim entrenamiento As CEntrenamiento
            entrenamiento = New CEntrenamiento(rowEntre("oidEntrenamiento"))
            entrenamiento.LeerRegistro()

            Dim caballo As CCaballo

            caballo = New CCaballo(rowEntre("oidCaballo"))
            caballo.LeerRegistro()

            If rowEntre("TipoEntrenamiento") = 1 Then
                Dim form As frmDesempeñoResistencia
                form = New frmDesempeñoResistencia(caballo, entrenamiento)
                form.ShowDialog(Me)

            Else

                Dim form As frmDesempeñoCustom
                form = New frmDesempeñoCustom(caballo, entrenamiento)
                form.ShowDialog(Me)
            End If


        End If

    End Sub

    ''' <summary>
    ''' Shows the sessions recorded for the selected training, identified by oidEntrenamiento.
    ''' </summary>
    Private Sub btnVerSesiones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerSesiones.Click
        If Me.lstvCaballosEnEntrenamiento.SelectedItems.Count = 1 Then
            Dim rowEntre As DataRow

            rowEntre = Me.lstvCaballosEnEntrenamiento.SelectedItems(0).Tag

            Dim form As frmVerSesionesDeEntrenamiento
            form = New frmVerSesionesDeEntrenamiento(rowEntre("oidEntrenamiento"))
            form.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Loads the current records and reuses frmNuevoEntrenamiento in edit mode by passing the
    ''' existing training. The list is reloaded after the dialog closes, whatever its result.
    ''' </summary>
    Private Sub btnModificarEntrenamiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarEntrenamiento.Click
        If Me.lstvCaballosEnEntrenamiento.SelectedItems.Count = 1 Then
            Dim rowEntre As DataRow

            rowEntre = Me.lstvCaballosEnEntrenamiento.SelectedItems(0).Tag

            Dim entrenamiento As CEntrenamiento
            entrenamiento = New CEntrenamiento(rowEntre("oidEntrenamiento"))
            entrenamiento.LeerRegistro()

            Dim caballo As CCaballo

            caballo = New CCaballo(rowEntre("oidCaballo"))
            caballo.LeerRegistro()

            Dim form2 As frmNuevoEntrenamiento
            form2 = New frmNuevoEntrenamiento(caballo, entrenamiento)
            form2.ShowDialog(Me)
            Me.CargarListaEntrenando()

        End If
    End Sub


    ''' <summary>
    ''' Opens the training definitions dialog. Nothing on this form is refreshed afterwards.
    ''' </summary>
    Private Sub btnDefiniciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefiniciones.Click
        Dim form As frmDefinicionesEntrenamientos
        form = New frmDefinicionesEntrenamientos
        form.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The five per-row buttons are enabled only when exactly one item is selected. This matches
    ''' the Count = 1 guard that each of their handlers also checks.
    ''' </summary>
    Private Sub lstvCaballosEnEntrenamiento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstvCaballosEnEntrenamiento.SelectedIndexChanged
        If Me.lstvCaballosEnEntrenamiento.SelectedItems.Count() = 1 Then
            Me.btnModificarEntrenamiento.Enabled = True
            Me.btnNuevaSesion.Enabled = True
            Me.btnVerSesiones.Enabled = True
            Me.btnVerEvolucion.Enabled = True
            Me.btnFinalizarEntrenamiento.Enabled = True
        Else
            Me.btnModificarEntrenamiento.Enabled = False
            Me.btnNuevaSesion.Enabled = False
            Me.btnVerSesiones.Enabled = False
            Me.btnVerEvolucion.Enabled = False
            Me.btnFinalizarEntrenamiento.Enabled = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' A double-click does the same as btnNuevaSesion, opening the new-session dialog for the row's
    ''' type. Change both together.
    ''' </summary>
    Private Sub lstvCaballosEnEntrenamiento_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstvCaballosEnEntrenamiento.DoubleClick
        If Me.lstvCaballosEnEntrenamiento.SelectedItems.Count = 1 Then
            Dim rowEntre As DataRow

            rowEntre = Me.lstvCaballosEnEntrenamiento.SelectedItems(0).Tag

            If rowEntre("TipoEntrenamiento") = 1 Then

                Dim form As frmNuevaSesionResistencia
                form = New frmNuevaSesionResistencia(rowEntre("oidEntrenamiento"))

                form.ShowDialog(Me)

            Else
                Dim form As frmNuevaSesionCustom
                form = New frmNuevaSesionCustom(rowEntre("oidEntrenamiento"))
                form.ShowDialog(Me)
            End If

        End If
    End Sub
End Class
