' Creates or edits one health record for a horse, or, in multiple mode, only gathers the values
' without saving them. The constructor used sets the mode: a horse plus a record edits that
' record, a horse alone starts a new one, and the Boolean constructor leaves the horse unset. On
' load the type list is bound and any existing record fills the fields. On save the fields are
' copied into antActual, which callers read back through AntecedenteCreado along with the
' DialogResult (OK, Cancel or Abort).
Imports GalriRel

Public Class frmAgregarModificarSanidad
    Inherits CommonUI.VentanaBase

    Public caballo As CCaballo
    Public antActual As CAntSanitario
    Dim dtTipos As DataTable
    Public Sub New(ByVal horse As CCaballo, ByVal ant As CAntSanitario)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        Traductor.TranslateForm(Me)

        caballo = horse
        antActual = ant

    End Sub

    Public Sub New(ByVal horse As CCaballo)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        Traductor.TranslateForm(Me)

        caballo = horse
        antActual = Nothing

    End Sub

    ''' <summary>
    ''' Here caballo is Nothing and antActual stays unset, so saving always builds a new record. The
    ''' cancel-all link starts hidden until PermitirCancelar shows it.
    ''' </summary>
    Public Sub New(ByVal multiple As Boolean)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        Traductor.TranslateForm(Me)
        lnkCancelarTodos.Visible = False

        caballo = Nothing
        _esMultiple = multiple

    End Sub
    Public ReadOnly Property AntecedenteCreado() As CAntSanitario
        Get
            Return antActual
        End Get
    End Property
    ''' <summary>
    ''' Has only a setter, so it can show or hide the link that closes the form with Abort.
    ''' </summary>
    Public WriteOnly Property PermitirCancelar() As Boolean
        Set(ByVal value As Boolean)
            lnkCancelarTodos.Visible = value
        End Set
    End Property

    Private Sub btnGuardarModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarModificar.Click
        ' SelectedValue comes from the idTipoAntecedente column that CargarTipoAntecedentes binds
        ' as ValueMember.
        Dim idTipo As Integer = CInt(cbTipoAntecedente.SelectedValue)

        ' Needs a non-empty description and a type other than -1; otherwise a message is shown and
        ' the form stays open with the values kept.
        If txtDescripcion.Text <> "" And idTipo <> -1 Then
            Dim hayNuevoAnt As Boolean = False
            ' hayNuevoAnt records that the record was created here, so the money prompt below is
            ' offered only for new records, never for edits.
            If antActual Is Nothing Then
                antActual = New CAntSanitario()
                hayNuevoAnt = True
            End If

            antActual.Fecha = Me.dtpFecha.Value.Date
            antActual.Descripcion = txtDescripcion.Text.Trim()
            antActual.Veterinario = txtResponsable.Text.Trim()
            antActual.CantidadProducto = txtCantProducto.Text.Trim()
            antActual.Producto = txtProducto.Text.Trim()
            antActual.IdTipoAntecedente = idTipo

            ' In single mode the record is linked to the horse's oid and written at once. In
            ' multiple mode it stays only in antActual for the caller to use.
            If Not _esMultiple Then
                antActual.oidC = caballo.oid
                antActual.CrearActualizarRegistro()
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
                'No guardo en la DB porque hago muchas operaciones
            End If

            If hayNuevoAnt And Not _esMultiple Then 'pregunta por el importe
                'Pregunto si quiere hacer un egreso en la cuenta------------------------------------------------------------
                Dim newMessage As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_Cuenta_DeseaAgregarUnMontoAEstaTransaccion_"), InfoMessage.ImagenAMostrar.Question, True, True)
                If newMessage.DialogResult = Windows.Forms.DialogResult.Yes Then

                    ' The collection holds just this horse, keyed by oidCaballo, and the entry
                    ' form starts with the record's description as its text.
                    Dim caballos As New Collection
                    caballos.Add(caballo, caballo.oidCaballo)
                    Dim frmAdd As frmAddAsiento = New frmAddAsiento(caballos, False)
                    frmAdd.txbDescripcion.Text = antActual.Descripcion
                    frmAdd.ShowDialog(Me)
                End If
            End If
            ' The form closes only after the optional entry dialog, and DialogResult is already OK
            ' by then.
            Me.Close()
        Else
            Dim newMessage As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_MSG_FaltaDescripcionEnSanidad_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmIngresarAntSanit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnGuardarModificar.IconoBoton = GetEmbeddedImage("ok.png", 30, 30)

        dtpFecha.CustomFormat = userConfigSettings.FormatoFecha

        CargarTipoAntecedentes()

        If _esMultiple Then
            ' The horse name control is collapsed and the form shortened by 62 pixels, because
            ' there is no single horse to show.
            Me.UcHorseName1.Height = 0
            Me.Height = Me.Height - 62
        Else
            Me.UcHorseName1.Caballo = caballo
        End If

        If Not antActual Is Nothing Then
            Me.txtResponsable.Text = Me.antActual.Veterinario
            Me.txtDescripcion.Text = Me.antActual.Descripcion
            Me.dtpFecha.Value = Me.antActual.Fecha
            Me.txtCantProducto.Text = Me.antActual.CantidadProducto
            Me.txtProducto.Text = Me.antActual.Producto
            ' Maps the stored type id back to its display name. If no row matches, nombre stays
            ' empty and no type ends up selected.
            Dim dr() As DataRow = Me.dtTipos.Select("idTipoAntecedente = " & antActual.IdTipoAntecedente)
            Dim nombre As String = ""
            If dr.Length > 0 Then
                nombre = CType(dr(0)("Nombre"), String)
            End If
            ' FindStringExact matches the whole name, so the type with exactly this name is
            ' selected.
            Dim index As Integer = cbTipoAntecedente.FindStringExact(nombre)
            Me.cbTipoAntecedente.SelectedIndex = index
        End If
    End Sub
    ''' <summary>
    ''' Types are loaded in the user's Idioma. dtTipos is kept so the load code can turn ids into
    ''' names. Display and value members are set before DataSource is bound.
    ''' </summary>
    Private Sub CargarTipoAntecedentes()
        Dim idioma As String = userConfigSettings.Idioma
        Me.cbTipoAntecedente.DisplayMember = "Nombre"
        Me.cbTipoAntecedente.ValueMember = "idTipoAntecedente"
        dtTipos = CAntSanitario.GetTiposAntecedentes(idioma)
        Me.cbTipoAntecedente.DataSource = dtTipos

    End Sub

    Private Sub lnkCancelarTodos_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancelarTodos.LinkClicked
        ' Abort, unlike btnSalir's Cancel, lets the caller tell "cancel all" apart from skipping
        ' one record.
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only the Boolean constructor sets this field, so both horse constructors leave it False.
    ''' </summary>
    Private _esMultiple As Boolean = False
End Class
