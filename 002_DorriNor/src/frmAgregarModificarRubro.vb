Imports GalriRel

Public Class frmAgregarModificarRubro
    Inherits CommonUI.VentanaBase
    Private currentRubro As Rubro

    Sub New(ByVal unaRubro As Rubro)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        'Traducimos las etiquetas de la capa funcional.
        MetodosShared.Traductor.TranslateForm(Me)

        'Asigno las instancias
        Me.currentRubro = unaRubro


    End Sub

    ''' <summary>
    ''' Leaves currentRubro as Nothing, so the form opens in add mode with Salida and Activo
    ''' checked.
    ''' </summary>
    Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        'Traducimos las etiquetas de la capa funcional.
        MetodosShared.Traductor.TranslateForm(Me)

        'No hago nada cn las instancias

    End Sub

    Private Sub frmAgregarModificarRubro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Si el rubro es nothing, lo asumimos un alta, si no, es una edición


        If currentRubro Is Nothing Then
            'Asigno Imagen al boton
            btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        Else
            'Asigno Imagen al boton
            btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)

            'Si currentRubro es distinto de nothing lo asigno a la "vitrina"
            txbNombre.Text = currentRubro.Nombre
            txbDescripcion.Text = currentRubro.Descripcion
            ' Only one button per group is set; the other keeps its designer default of checked or
            ' is cleared when this one is checked.
            rbEntrada.Checked = currentRubro.esEntrada
            rbActivo.Checked = currentRubro.estaActivo
        End If

        'Asigno Imagen al boton
        btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)

    End Sub


    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim unaRubro As Rubro
        ' A name of only spaces counts as empty; the name is stored trimmed.
        If txbNombre.Text.Trim.Length > 0 Then


            If currentRubro Is Nothing Then
                unaRubro = New Rubro()
            Else
                ' The caller's object is edited in place; its values are restored below when the
                ' save returns False.
                unaRubro = currentRubro
            End If

            'Creamos los objetos para guardar
            Dim resultadoPersistencia As Boolean

            Dim nombreAnterior As String = unaRubro.Nombre
            Dim descripcionAnterior As String = unaRubro.Descripcion
            Dim esEntradaAnterior As Boolean = unaRubro.esEntrada
            Dim estaActivoAnterior As Boolean = unaRubro.estaActivo

            'Seteamos los valores del rubro
            unaRubro.Nombre = txbNombre.Text.Trim
            unaRubro.Descripcion = txbDescripcion.Text.Trim
            unaRubro.esEntrada = rbEntrada.Checked
            unaRubro.estaActivo = rbActivo.Checked

            'Creamos o Actualizamos el rubro.
            resultadoPersistencia = unaRubro.CrearActualizarRegistro()

            'Validamos el resultado de la persistencia
            If resultadoPersistencia Then
                ' OK is returned only after the category was saved.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                ' A False result is reported as the name already being in use.
                Dim miInfoMessage As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_CTA_YaExisteUnRubroConElNombre_"), unaRubro.Nombre), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                unaRubro.Nombre = nombreAnterior
                unaRubro.Descripcion = descripcionAnterior
                unaRubro.esEntrada = esEntradaAnterior
                unaRubro.estaActivo = estaActivoAnterior
                txbNombre.SelectAll()
            End If

        Else
            Dim miInfoMessage As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_CTA_DebeIngresarNombreDelRubro_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            txbNombre.Focus()
            txbNombre.SelectAll()
        End If

    End Sub

End Class
