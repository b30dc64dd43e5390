' Runs a step-by-step wizard that adds one kind of record to a group of horses. The user picks an
' action, picks the horses when none were passed in, and then picks whether to enter data horse by
' horse or copy one entry to all. _pasoActual holds the navigation state. The Next and Back
' handlers change it, and CargarPaso swaps the matching step control into pnlPasos and copies its
' title, description and icon. EjecutarIngreso then opens modal dialogs or writes records,
' counting successes in _ingresos for the final summary.
Imports GalriRel

Public Class frmWizardGrupales

    ''' <summary>
    ''' Used when no horses are known yet, so the wizard includes step 2 to choose them;
    ''' _listaCaballos stays Nothing until Next is pressed on that step.
    ''' </summary>
    Public Sub New()
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()
        _usarListaCaballos = False
        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Used when the caller already holds the horses; step 2 is then skipped in both directions,
    ''' going from step 1 straight to step 3 and back.
    ''' </summary>
    Public Sub New(ByVal listaCaballos As Collection)
        ' Alternative sub new call
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me._listaCaballos = listaCaballos
        _usarListaCaballos = True
        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Member variables"

    ''' <summary>
    ''' Horses the entry runs over; EjecutarIngreso enumerates each element as CCaballo, and its
    ''' Count is also the total behind the step 4 summary.
    ''' </summary>
    Dim _listaCaballos As Collection
    ''' <summary>
    ''' Copy mode, step 1 and shoeing are only starting values; steps 1 and 3 overwrite the mode and
    ''' action when Next leaves them.
    ''' </summary>
    Dim _tipoIngreso As TipoIngreso = TipoIngreso.CopiarEnTodosLosCaballos
    Dim _pasoActual As PasoWZ = PasoWZ.SeleccionAccion_1
    Dim _accionActual As AccionWZ = AccionWZ.Herrajes
    ''' <summary>
    ''' True makes Next and Back skip step 2; each constructor overwrites this initializer, setting
    ''' False or True.
    ''' </summary>
    Dim _usarListaCaballos As Boolean = True
#End Region

    ''' <summary>
    ''' Count of horses for which a record was confirmed or written. It is only ever increased or
    ''' set here, and step 4 hides both navigation buttons, so the entry runs once per form
    ''' instance.
    ''' </summary>
    Dim _ingresos As Integer = 0
    ' Variables de paso 
    Dim _wzPaso1 As ucWzAccGrupalesP1
    Dim _wzPaso2 As ucWzAccGrupalesP2
    Dim _wzPaso3 As ucWzAccGrupalesP3
    Dim _wzPaso4 As ucWzAccGrupalesP4

#Region "Eventos"
    Private Sub frmWizardGrupales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Translates the form first; CargarPaso then overwrites the step title and description
        ' labels with the texts supplied by the current step control.
        MetodosShared.Traductor.TranslateForm(Me)
        Me.btnAnterior.IconoBoton() = MetodosShared.GetEmbeddedImage("Izquierda.png", 32, 32)
        Me.btnSiguiente.IconoBoton() = MetodosShared.GetEmbeddedImage("Derecha.png", 32, 32)
        Me.CargarPaso()
        Me.btnAnterior.Visible = False
    End Sub

    ''' <summary>
    ''' Moves one step back and redraws; choices already read from later steps stay in the fields
    ''' until Next reads them again.
    ''' </summary>
    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        ' Retorce el paso y se actualiza la info
        Select Case Me._pasoActual
            Case PasoWZ.SeleccionAccion_1
                ' There is nothing before step 1, so the method returns without calling
                ' CargarPaso.
                Return ' No paso nada

            Case PasoWZ.GrupoDeCaballos_2
                ' Voy al paso 1
                Me._pasoActual = PasoWZ.SeleccionAccion_1


            ' With a preset list step 2 was never shown, so Back mirrors the skip that Next made.
            Case PasoWZ.SeleccionDeModo_3
                If _usarListaCaballos = True Then
                    Me._pasoActual = PasoWZ.SeleccionAccion_1
                Else
                    Me._pasoActual = PasoWZ.GrupoDeCaballos_2
                End If


        End Select

        ' From step 4 no Case matches and this only redraws it, although both buttons are hidden
        ' there anyway.
        Me.CargarPaso()

    End Sub

    ''' <summary>
    ''' Reads the current step control's choice into the matching field before advancing, so each
    ''' step control must already be loaded when Next is pressed on it.
    ''' </summary>
    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click

        ' avanza el paso se actualiaza la info
        Select Case Me._pasoActual
            Case PasoWZ.SeleccionAccion_1
                ' guardo
                Me._accionActual = _wzPaso1.AccionSeleccionada

                ' Default route goes through horse selection.
                Me._pasoActual = PasoWZ.GrupoDeCaballos_2

                ' With a preset list, this overrides the assignment above and jumps to step 3.
                If _usarListaCaballos = True Then Me._pasoActual = PasoWZ.SeleccionDeModo_3

            ' Only reachable after the parameterless constructor; replaces the list with the
            ' horses chosen in step 2.
            Case PasoWZ.GrupoDeCaballos_2
                ' Voy al paso 3
                ' guardo
                Me._listaCaballos = _wzPaso2.CaballosSeleccionados

                Me._pasoActual = PasoWZ.SeleccionDeModo_3

            Case PasoWZ.SeleccionDeModo_3
                'guardo

                Me._tipoIngreso = _wzPaso3.TipoIngresoSeleccionado

                ' Comenzar el ingreso
                ' Los que tengo que hacer 
                Me._pasoActual = PasoWZ.IngresoInformacion_4
                ' The step must be IngresoInformacion_4 before EjecutarIngreso runs, because that
                ' method does nothing otherwise. The wizard stays hidden while the modal dialogs
                ' it opens are shown, reappears afterwards, and then CargarPaso below loads the
                ' summary.
                Me.Hide()
                Me.EjecutarIngreso()
                Me.Show()
        End Select

        Me.CargarPaso()

    End Sub

#End Region

#Region "Metodos de apoyo"

    ''' <summary>
    ''' Shows the control for _pasoActual: creates it on first use, replaces the panel contents with
    ''' it, and sets the header labels, icon and button text and visibility for that step.
    ''' </summary>
    Private Sub CargarPaso()
        Select Case Me._pasoActual
            Case PasoWZ.SeleccionAccion_1
                If _wzPaso1 Is Nothing Then _wzPaso1 = New ucWzAccGrupalesP1

                Me.lblDescPaso.Text = _wzPaso1.Descripcion
                Me.lblTituloPaso.Text = _wzPaso1.Titulo
                Me.pbPaso.Image = _wzPaso1.Icono
                Me.pnlPasos.Controls.Clear()
                Me.pnlPasos.Controls.Add(_wzPaso1)
                _wzPaso1.Show()
                ' Back is hidden on the first step, whichever way it was reached.
                Me.btnAnterior.Visible = False
                Me.btnSiguiente.Text = MetodosShared.Traductor.GetTextFor("_intl_Siguiente_")
                Me.btnSiguiente.IconoBoton = MetodosShared.GetEmbeddedImage("Derecha.png", 32, 32)

            Case PasoWZ.GrupoDeCaballos_2
                If _wzPaso2 Is Nothing Then _wzPaso2 = New ucWzAccGrupalesP2

                Me.lblDescPaso.Text = _wzPaso2.Descripcion
                Me.lblTituloPaso.Text = _wzPaso2.Titulo
                Me.pbPaso.Image = _wzPaso2.Icono
                Me.pnlPasos.Controls.Clear()
                Me.pnlPasos.Controls.Add(_wzPaso2)
                _wzPaso2.Show()
                Me.btnAnterior.Visible = True
                Me.btnSiguiente.Text = MetodosShared.Traductor.GetTextFor("_intl_Siguiente_")
                Me.btnSiguiente.IconoBoton = MetodosShared.GetEmbeddedImage("Derecha.png", 32, 32)

            Case PasoWZ.SeleccionDeModo_3
                If _wzPaso3 Is Nothing Then _wzPaso3 = New ucWzAccGrupalesP3
                _wzPaso3.Show()
                ' Action and horse list are pushed into step 3 on every visit, so going Back and
                ' changing either choice shows up when step 3 is loaded again.
                _wzPaso3.AccionSeleccionada = Me._accionActual
                _wzPaso3.CaballosSeleccionados = Me._listaCaballos
                Me.lblDescPaso.Text = _wzPaso3.Descripcion
                Me.lblTituloPaso.Text = _wzPaso3.Titulo
                Me.pbPaso.Image = _wzPaso3.Icono
                Me.pnlPasos.Controls.Clear()
                Me.pnlPasos.Controls.Add(_wzPaso3)

                Me.btnAnterior.Visible = True
                ' On the last choice step, Next becomes the start button with a play icon.
                Me.btnSiguiente.Text = MetodosShared.Traductor.GetTextFor("_intl_Multiple_Comenzar_")
                Me.btnSiguiente.IconoBoton = MetodosShared.GetEmbeddedImage("Play.png", 30, 30)

            Case PasoWZ.IngresoInformacion_4
                If _wzPaso4 Is Nothing Then _wzPaso4 = New ucWzAccGrupalesP4
                _wzPaso4.Show()
                Me.lblDescPaso.Text = _wzPaso4.Descripcion
                Me.lblTituloPaso.Text = _wzPaso4.Titulo
                Me.pbPaso.Image = _wzPaso4.Icono
                ' Passes the saved count and the rest of the list. For example, 5 horses with OK
                ' on three dialogs and Abort on the fourth give 3 and 2.
                _wzPaso4.MostrarDetalles(_ingresos, _listaCaballos.Count - _ingresos)
                Me.pnlPasos.Controls.Clear()
                Me.pnlPasos.Controls.Add(_wzPaso4)

                ' Hiding both buttons ends navigation, so the form can only be closed from here.
                Me.btnSiguiente.Visible = False
                Me.btnAnterior.Visible = False

        End Select
    End Sub


    ''' <summary>
    ''' Branches on action and mode. One-by-one mode opens a dialog per horse. Copy mode gets a
    ''' single entry from one dialog and applies it to every horse, so each record is created by the
    ''' dialogs or by the loops here.
    ''' </summary>
    Private Sub EjecutarIngreso()
        If Me._pasoActual = PasoWZ.IngresoInformacion_4 Then
            Select Case Me._accionActual
                Case AccionWZ.AsignacionGrupos
                    If Me._tipoIngreso = TipoIngreso.IngresarUnoAuno Then
                        ' Abort stops the whole run and leaves the remaining horses without a
                        ' record; OK counts one; any other result moves on to the next horse
                        ' without counting it.
                        For Each objCaballo As CCaballo In Me._listaCaballos
                            Dim a As New frmGruposDelCaballo(objCaballo)
                            a.PermitirCancelar = True

                            Dim res As System.Windows.Forms.DialogResult = a.ShowDialog(Me)

                            If res = DialogResult.Abort Then
                                ' Cancela
                                Exit For

                            ElseIf res = DialogResult.OK Then
                                ' Fue creado uno, incremento en uno la viariable
                                Me._ingresos += 1
                            End If

                        Next

                    ElseIf Me._tipoIngreso = TipoIngreso.CopiarEnTodosLosCaballos Then
                        ' Crear un grupo para agregar todos los caballos
                        Dim frmSelector As New frmSeleccionDeGrupo()
                        ' If the group selector is not confirmed, no horse is added and _ingresos
                        ' stays 0.
                        Dim resultfrm As System.Windows.Forms.DialogResult = frmSelector.ShowDialog(Me)
                        If resultfrm = System.Windows.Forms.DialogResult.OK Then
                            Dim gSeleccionado As Grupo = frmSelector.GrupoSeleccionado
                            For Each objCaballo As CCaballo In Me._listaCaballos
                                ' Each horse's oid is added to the one chosen group, counting one
                                ' per horse.
                                gSeleccionado.AddCaballo(objCaballo.oidCaballo)
                                Me._ingresos += 1
                            Next
                        End If

                    End If


                ' Only one-by-one mode is handled for this action; in copy mode no dialog opens
                ' and the summary shows every horse as not entered.
                Case AccionWZ.EstadoActual
                    If Me._tipoIngreso = TipoIngreso.IngresarUnoAuno Then

                        For Each objCaballo As CCaballo In Me._listaCaballos
                            Dim a As New frmEstadoActual(objCaballo)
                            a.PermitirCancelar = True

                            Dim res As System.Windows.Forms.DialogResult = a.ShowDialog(Me)

                            If res = DialogResult.Abort Then
                                ' Cancela
                                Exit For

                            ElseIf res = DialogResult.OK Then
                                ' Fue creado uno, incremento en uno la viariable
                                Me._ingresos += 1
                            End If

                        Next
                        ' Solo se ingresa UNO-A-UNO

                    End If

                Case AccionWZ.GastosIngresos
                    If Me._tipoIngreso = TipoIngreso.IngresarUnoAuno Then
                        For Each objCaballo As CCaballo In Me._listaCaballos
                            Dim a As New frmAddAsiento(objCaballo)
                            a.PermitirCancelar = True

                            Dim res As System.Windows.Forms.DialogResult = a.ShowDialog(Me)

                            If res = DialogResult.Abort Then
                                ' Cancela
                                Exit For

                            ElseIf res = DialogResult.OK Then
                                ' Fue creado uno, incremento en uno la viariable
                                Me._ingresos += 1
                            End If

                        Next

                    ElseIf Me._tipoIngreso = TipoIngreso.CopiarEnTodosLosCaballos Then
                        ' pasar el gasto a todos los caballos
                        Dim aa As New frmAddAsiento(Me._listaCaballos, True)

                        ' A single dialog receives the whole list; confirming it counts every
                        ' horse at once, otherwise the count stays 0.
                        Dim res As System.Windows.Forms.DialogResult = aa.ShowDialog(Me)

                        If res = DialogResult.OK Then
                            ' Fue creado uno, incremento en uno la viariable
                            Me._ingresos = Me._listaCaballos.Count
                        End If

                    End If

                Case AccionWZ.Herrajes
                    ' Se puede copiar en todos los caballos
                    If Me._tipoIngreso = TipoIngreso.IngresarUnoAuno Then
                        For Each objCaballo As CCaballo In Me._listaCaballos
                            Dim a As New frmAgregarModificarHerrado(objCaballo)
                            a.PermitirCancelar = True

                            Dim res As System.Windows.Forms.DialogResult = a.ShowDialog(Me)

                            If res = DialogResult.Abort Then
                                ' Cancela
                                Exit For

                            ElseIf res = DialogResult.OK Then
                                ' Fue creado uno, incremento en uno la viariable
                                Me._ingresos += 1
                            End If

                        Next
                    ElseIf Me._tipoIngreso = TipoIngreso.CopiarEnTodosLosCaballos Then
                        ' Creamos un nuevo objeto herraje
                        Dim a As New frmAgregarModificarHerrado(True)
                        ' Cancel is not offered in copy mode; closing the dialog without OK simply
                        ' writes nothing.
                        a.PermitirCancelar = False
                        Dim res As System.Windows.Forms.DialogResult = a.ShowDialog(Me)
                        If res = DialogResult.OK Then
                            ' One Herraje object is reused: its oidCaballo is switched to each
                            ' horse and saved in turn, so the save must happen inside the loop
                            ' before the next reassignment.
                            Dim herrajeM As Herraje = a.HerrajeCreado
                            For Each objCaballo As CCaballo In Me._listaCaballos

                                ' como es activo por caballo.. seteamos al valo correcto
                                herrajeM.oidCaballo = objCaballo.oidCaballo

                                herrajeM.CrearActualizarRegistro()
                                Me._ingresos += 1
                            Next
                        End If

                    End If

                ' Like EstadoActual, only one-by-one entry is handled; copy mode leaves _ingresos
                ' at 0.
                Case AccionWZ.Medidas
                    ' Supongo que se pude ver uno por uno 
                    If Me._tipoIngreso = TipoIngreso.IngresarUnoAuno Then
                        For Each objCaballo As CCaballo In Me._listaCaballos
                            ' The horse's latest measurement, when one exists, is handed to the
                            ' dialog; a horse with none opens it without one.
                            Dim mda As Medida = Medida.GetMedidaMasRecienteDelCaballo(objCaballo.oidCaballo)
                            Dim frmM As frmIngresarMedida

                            If Not mda Is Nothing Then
                                frmM = New frmIngresarMedida(objCaballo, mda)
                            Else
                                frmM = New frmIngresarMedida(objCaballo)
                            End If

                            frmM.PermitirCancelar = True

                            Dim res As System.Windows.Forms.DialogResult = frmM.ShowDialog(Me)

                            If res = DialogResult.Abort Then
                                ' Cancela
                                Exit For

                            ElseIf res = DialogResult.OK Then
                                ' Fue creado uno, incremento en uno la viariable
                                Me._ingresos += 1
                            End If

                        Next
                    End If

                Case AccionWZ.Sanidad
                    If Me._tipoIngreso = TipoIngreso.IngresarUnoAuno Then
                        ' cargar el antecedente sanitario para cada uno de los caballos de forma modal
                        For Each objCaballo As CCaballo In Me._listaCaballos
                            Dim a As New frmAgregarModificarSanidad(objCaballo)
                            a.PermitirCancelar = True

                            Dim res As System.Windows.Forms.DialogResult = a.ShowDialog(Me)

                            If res = DialogResult.Abort Then
                                ' Cancela
                                Exit For

                            ElseIf res = DialogResult.OK Then
                                ' Fue creado uno, incremento en uno la viariable
                                Me._ingresos += 1
                            End If

                        Next

                    ElseIf Me._tipoIngreso = TipoIngreso.CopiarEnTodosLosCaballos Then
                        ' Creamos un nuevo antecedente sanitario
                        Dim a As New frmAgregarModificarSanidad(True)
                        ' As with shoeing, the copy dialog does not offer Cancel, and only OK
                        ' leads to records being written.
                        a.PermitirCancelar = False
                        Dim res As System.Windows.Forms.DialogResult = a.ShowDialog(Me)
                        If res = DialogResult.OK Then
                            Dim antecedenteM As GalriRel.CAntSanitario = a.AntecedenteCreado
                            For Each objCaballo As CCaballo In Me._listaCaballos

                                ' como es activo por caballo.. seteamos al valo correcto
                                antecedenteM.oidC = objCaballo.oidCaballo

                                ' As with shoeing, one antecedent object is retargeted per horse
                                ' and has to be saved before the loop moves on. Its insert gives it
                                ' an oid, which is cleared so each horse gets a record of its own.
                                antecedenteM.oid = "Indefinido"
                                antecedenteM.CrearActualizarRegistro()
                                Me._ingresos += 1
                            Next
                        End If

                    End If

            End Select

        End If
    End Sub

 
#End Region

#Region "Tipos de datos internos"

   
    ''' <summary>
    ''' Declared in on-screen order; Back and Next move between these values by name, not by
    ''' arithmetic.
    ''' </summary>
    Public Enum PasoWZ As Integer
        SeleccionAccion_1
        GrupoDeCaballos_2
        SeleccionDeModo_3
        IngresoInformacion_4
    End Enum

    ''' <summary>
    ''' CopiarEnTodosLosCaballos is 0, and it stays the value of _tipoIngreso until step 3 is read.
    ''' </summary>
    Public Enum TipoIngreso As Integer
        CopiarEnTodosLosCaballos = 0
        IngresarUnoAuno
    End Enum

    ''' <summary>
    ''' Herrajes is 0 and is the starting action; EjecutarIngreso has a Case for each member.
    ''' </summary>
    Public Enum AccionWZ As Integer
        Herrajes = 0
        Medidas
        AsignacionGrupos
        Sanidad
        EstadoActual
        GastosIngresos
    End Enum

#End Region

End Class
