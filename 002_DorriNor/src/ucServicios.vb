''' <summary>
''' A user control that lists the breeding services of one horse within a date range and lets the
''' user add, edit or delete them. Assigning a non-null Caballo reloads the list through
''' CargarListaServicios. Load sets the icons, the date format and a default range from one year ago
''' to today. It also loads the list if a horse was assigned before Load ran. Each row keeps its
''' CServicio in Tag, and the edit and delete handlers read it back from there. Each of the three
''' actions reloads the list after a confirmed change.
''' </summary>
Public Class ucServicios

    'Atributos
#Region "Atributos"
#End Region
    ''' <summary>
    ''' The horse whose services are shown. It is Nothing until Caballo is set. CargarListaServicios
    ''' dereferences it without a check, so every caller tests it first.
    ''' </summary>
    Private _currentCaballo As GalriRel.CCaballo
    'Constructores
#Region "Constructores"
    Public Sub New()
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        InitializeComponent()
        ' This assignment relies on SupportsTransparentBackColor having been enabled above.
        ' Without that style, WinForms rejects a transparent BackColor.
        Me.BackColor = Color.Transparent
    End Sub
#End Region
    'Propiedades
#Region "Propiedades"

    Public Property Caballo() As GalriRel.CCaballo
        Get
            Return _currentCaballo
        End Get
        Set(ByVal Value As GalriRel.CCaballo)
            _currentCaballo = Value
            ' Assigning Nothing stores the value but leaves the previous rows on screen.
            If Not _currentCaballo Is Nothing Then
                Me.CargarListaServicios()
            End If
        End Set
    End Property
#End Region


    Private Sub ucListaDeEsperaReproductor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        btnFiltrarServicios.IconoBoton = GetEmbeddedImage("Filtro.png", 20, 20)
        btnAgregarServicio.IconoBoton = GetEmbeddedImage("agregar.png", 28, 28)
        btnEliminar.IconoBoton = GetEmbeddedImage("eliminar.png", 28, 28)
        btnModificar.IconoBoton = GetEmbeddedImage("Modificar.png", 28, 28)
        pbServicios.Image = GetEmbeddedImage("Servicio.png")
        ' Without user settings, the pickers keep their designer defaults and nothing is loaded
        ' here.
        If Not userConfigSettings Is Nothing Then
            Me.DateTimePicker1.CustomFormat = userConfigSettings.FormatoFecha
            Me.DateTimePicker2.CustomFormat = userConfigSettings.FormatoFecha

            Me.DateTimePicker1.Value = Date.Today.AddYears(-1)
            Me.DateTimePicker2.Value = Date.Today
            If Not userConfigSettings Is Nothing Then
                If Not _currentCaballo Is Nothing Then
                    CargarListaServicios()
                End If
            End If

        End If
    End Sub
#Region "Metodos"
    Private Sub CargarListaServicios()
        Dim lista As New Collection
        Me.lvServicios.Items.Clear()
        Dim filtro As New GalriRel.MGFiltro
        ' Both bounds are inclusive and use only the date part, so services on the first and last
        ' day are included.
        filtro.agregarCondicion("FechaInicial", GalriRel.MGFiltro.Operador.MayorIgual, Me.DateTimePicker1.Value.Date)
        filtro.agregarCondicion("FechaInicial", GalriRel.MGFiltro.Operador.MenorIgual, Me.DateTimePicker2.Value.Date)
        ' Only the exact text "Hembra" takes this branch; any other Sexo value is treated as the
        ' stallion. A mare's services are filtered by OidYegua, and the first column then names
        ' the stallion. The else branch does the opposite.
        If _currentCaballo.Sexo = "Hembra" Then
            filtro.agregarCondicion("OidYegua", GalriRel.MGFiltro.Operador.Igual, _currentCaballo.oidCaballo)
            lista = GalriRel.CServicio.GetServicios(filtro)
            Me.lvServicios.Columns(0).Text = Traductor.GetTextFor("_intl_crioC_Padrillo_")
        Else
            filtro.agregarCondicion("OidPadrillo", GalriRel.MGFiltro.Operador.Igual, _currentCaballo.oidCaballo)
            lista = GalriRel.CServicio.GetServicios(filtro)
            Me.lvServicios.Columns(0).Text = Traductor.GetTextFor("_intl_crioC_Yegua_")
        End If

        Me.lvServicios.BeginUpdate()
        For Each servicio As GalriRel.CServicio In lista
            Dim Lvi As New ListViewItem
            Dim caballo1 As GalriRel.CCaballo
            ' The counterpart horse is read from storage with a separate LeerRegistro call for
            ' each row, just to show its name.
            If _currentCaballo.Sexo = "Hembra" Then
                caballo1 = New GalriRel.CCaballo(servicio.oidPadrillo)
            Else
                caballo1 = New GalriRel.CCaballo(servicio.oidYegua)
            End If
            caballo1.LeerRegistro()
            Lvi.Text = caballo1.Nombre
            ' The edit and delete handlers get the service object back from this Tag.
            Lvi.Tag = servicio
            ' FormatoFecha is read without a null check, so this needs userConfigSettings to be
            ' set.
            Lvi.SubItems.Add(servicio.FechaInicial.ToString(userConfigSettings.FormatoFecha))
            Lvi.SubItems.Add(servicio.FechaFinal.ToString(userConfigSettings.FormatoFecha))
            ' This Date is converted to text implicitly with the current culture, not with
            ' FormatoFecha.
            Lvi.SubItems.Add(servicio.FechaEstimParto.Date)
            ' A Tipo of -1 gives a blank cell. Any other value builds a translation key, for
            ' example Tipo 2 gives "_intl_TipoServicio_2_".
            If servicio.Tipo = -1 Then
                Lvi.SubItems.Add(" ")
            Else
                Lvi.SubItems.Add(Traductor.GetTextFor("_intl_TipoServicio_" & servicio.Tipo.ToString & "_"))
            End If
            Lvi.SubItems.Add(servicio.Descripcion)
            Me.lvServicios.Items.Add(Lvi)
        Next

        Me.lvServicios.EndUpdate()
    End Sub
#End Region
    Private Sub lvListaEspera_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.lvServicios.SelectedItems.Count > 0 Then
            Me.btnEliminar.Enabled = True
            Me.btnModificar.Enabled = True
        Else
            Me.btnEliminar.Enabled = False
            Me.btnModificar.Enabled = False
        End If
    End Sub

    Private Sub btnFiltrarServicios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrarServicios.Click
        ' The start must be strictly earlier than the end, and here the full values are compared,
        ' including the time. Equal values show the date error instead of reloading.
        If Me.DateTimePicker1.Value < Me.DateTimePicker2.Value Then
            CargarListaServicios()
        Else
            Dim mensaje As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnFechas_"), Traductor.GetTextFor("_intl_VerificarFechas_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Sub btnAgregarServicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarServicio.Click
        ' The dialog gets the current horse, and the list reloads only when it closes with OK.
        Dim ingresarservicio As New frmIngresarServicio(Me.Caballo)
        Dim result As DialogResult = ingresarservicio.ShowDialog(Me)
        If result = DialogResult.OK Then
            CargarListaServicios()
        End If
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' The edit runs only when exactly one row is selected.
        If Me.lvServicios.SelectedItems.Count = 1 Then
            Dim servicio As GalriRel.CServicio
            servicio = Me.lvServicios.SelectedItems(0).Tag
            Dim ingresarservicio As New frmIngresarServicio(servicio)
            Dim result As DialogResult = ingresarservicio.ShowDialog(Me)
            If result = DialogResult.OK Then
                CargarListaServicios()
            End If
        End If


    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Me.lvServicios.SelectedItems.Count = 1 Then
            ' The answer is read from the message's DialogResult right after it is constructed.
            ' Only Yes deletes the record and reloads the list.
            Dim mensaje As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_DeseaEliminarElServicio_"), InfoMessage.ImagenAMostrar.Question, True, True)
            If mensaje.DialogResult = DialogResult.Yes Then
                Dim servicio As GalriRel.CServicio
                servicio = Me.lvServicios.SelectedItems(0).Tag
                servicio.EliminarRegistro()
                CargarListaServicios()
            End If
        End If
    End Sub
End Class
