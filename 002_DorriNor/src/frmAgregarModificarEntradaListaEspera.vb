''' <summary>
''' Dialog that creates or edits a record holding a client, date, offered price, pending flag and
''' service type, tied to the horse passed to either constructor. Passing an existing record selects
''' edit mode: Load copies its fields into the controls, while without one the controls start empty.
''' The service-type combo is filled in Load before any saved value is selected. Accept writes the
''' controls back into the record, creating it if needed, and closes with OK only when the save call
''' succeeds.
''' </summary>
Public Class frmAgregarModificarEntradaListaEspera
    Inherits CommonUI.VentanaBase

    ''' <summary>
    ''' Nothing means add mode; btnAceptar_Click creates the object on first accept, so a failed
    ''' save and a retry reuse the same instance.
    ''' </summary>
    Private currentEspera As GalriRel.EsperaReproductor

    Private caballo As GalriRel.CCaballo

    Sub New(ByVal cab As GalriRel.CCaballo)
        MyBase.New()

        InitializeComponent()

        caballo = cab
    End Sub

    Sub New(ByVal cab As GalriRel.CCaballo, ByVal esp As GalriRel.EsperaReproductor)
        MyBase.New()

        InitializeComponent()

        currentEspera = esp

        caballo = cab
    End Sub

    Private Sub frmAgregarModificarEntradaListaEspera_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'traduccion de formulario
        MetodosShared.Traductor.TranslateForm(Me)

        'Seteo del simbolo de moneda
        lblSimbolo.Text = MetodosShared.userConfigSettings.SimboloMoneda

        'Seteo del formato de la fecha
        dtpFecha.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha

        'Seteo del estilo del campo precio ofrecido
        ntxtPrecioOfrecido.BorderStyle = BorderStyle.FixedSingle

        'Carga de tipos de servicios
        CargarComboTipoDeServicios()

        'Si no hay espera asignada a la propiedad currentEspera, el control realiza un
        'agregado de entrada en la lista, de lo contrario se produce una modificacion
        If currentEspera Is Nothing Then
            btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 28, 28)
        Else
            'Cargar los datos
            txtCliente.Text = currentEspera.Cliente
            rbPendiente.Checked = currentEspera.EnEspera
            dtpFecha.Value = currentEspera.Fecha
            ntxtPrecioOfrecido.Value = currentEspera.PrecioOfrecido
            ' Works only because CargarComboTipoDeServicios ran earlier in Load; before that the
            ' combo has no values to match.
            cbTipoServicio.SelectedValue = currentEspera.TipoDeServicio

            btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 28, 28)
        End If

        'Seteo de la imagen en el boton Cancelar
        Me.btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 28, 28)

    End Sub

    Private Sub CargarComboTipoDeServicios()
        cbTipoServicio.Items.Clear()

        Dim vp As New Collection
        ' The blank first entry carries value -1, so accepting with it selected stores -1 as the
        ' service type.
        vp.Add(New VTPair("", -1))
        vp.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_TipoServicio_1_"), 1))
        vp.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_TipoServicio_2_"), 2))
        vp.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_TipoServicio_3_"), 3))
        vp.Add(New VTPair(MetodosShared.Traductor.GetTextFor("_intl_TipoServicio_4_"), 4))

        cbTipoServicio.DisplayMember = "Texto"
        cbTipoServicio.ValueMember = "Valor"

        ' DisplayMember and ValueMember are set before binding, so the items show Texto and
        ' SelectedValue returns Valor.
        cbTipoServicio.DataSource = vp
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If currentEspera Is Nothing Then
            currentEspera = New GalriRel.EsperaReproductor()
        End If

        currentEspera.PrecioOfrecido = ntxtPrecioOfrecido.Value
        ' .Date drops the time part, so only the calendar day is saved.
        currentEspera.Fecha = dtpFecha.Value.Date
        currentEspera.EnEspera = rbPendiente.Checked
        currentEspera.Cliente = txtCliente.Text.Trim()
        currentEspera.oidCaballo = caballo.oidCaballo
        If cbTipoServicio.SelectedValue IsNot Nothing Then currentEspera.TipoDeServicio = CInt(cbTipoServicio.SelectedValue)

        'Llamar al metodo actualizacion
        If currentEspera.CrearActualizarRegistro Then
            ' If CrearActualizarRegistro returns False the form stays open, the values remain in
            ' place, and the user can correct them and try again.
            Me.DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
