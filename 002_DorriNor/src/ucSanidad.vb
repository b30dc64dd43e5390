''' <summary>
''' Shows the CCaballo assigned through CaballoAMostrar as a list of its sanitary records, and opens
''' a detail dialog for a record on double-click. Assigning a value reloads the ListView, building a
''' filter on the record's oidCaballo sorted by newest date first. Each row stores its CAntSanitario
''' in Tag, which the double-click handler reads back.
''' </summary>
Public Class ucSanidad
    Private _caballo As GalriRel.CCaballo

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        ' The transparent back color set below needs SupportsTransparentBackColor, or assigning it
        ' throws.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        'Esta llamada es exigida por el Diseñador de Windows.Forms.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        BackColor = Color.Transparent

    End Sub

    Public Property CaballoAMostrar() As Object
        Get
            Return _caballo
        End Get
        Set(ByVal Value As Object)
            ' The value is narrowed to CCaballo, so anything else throws. Setting Nothing clears
            ' the list.
            _caballo = Value
            If Not _caballo Is Nothing Then
                CargoLista()
            Else
                lvSanidad.Items.Clear()
            End If
        End Set
    End Property

    ''' <summary>
    ''' _caballo must be set first. Clearing first means repeated calls never duplicate rows.
    ''' </summary>
    Public Sub CargoLista()
        lvSanidad.Items.Clear()
        Dim filtro As New GalriRel.MGFiltro
        filtro.agregarCondicion("oidC", GalriRel.MGFiltro.Operador.Igual, _caballo.oidCaballo)
        filtro.ordenarPor("Fecha DESC")
        Dim colAntecedentes As Collection = GalriRel.CAntSanitario.GetAntecedentes(filtro)
        For Each antecedente As GalriRel.CAntSanitario In colAntecedentes
            With lvSanidad.Items.Add(antecedente.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha))
                lvSanidad.Items(.Index).Tag = antecedente
                ' The translation key is built from the type id, so id 3 gives
                ' "_intl_EHR_TipoAntecedente3_".
                .SubItems.Add(MetodosShared.Traductor.GetTextFor("_intl_EHR_TipoAntecedente" & antecedente.IdTipoAntecedente.ToString & "_"))
                lvSanidad.Items(.Index).SubItems.Add(antecedente.Producto)
                lvSanidad.Items(.Index).SubItems.Add(antecedente.CantidadProducto)
                lvSanidad.Items(.Index).SubItems.Add(antecedente.Descripcion)
            End With
        Next
    End Sub

    Private Sub lvSanidad_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSanidad.DoubleClick
        ' With nothing selected, a double-click does nothing.
        If lvSanidad.SelectedItems.Count <> 0 Then
            ' Using disposes the modal dialog once it closes.
            Using frmMostrar As New frmMostrarAntecedente(CType(lvSanidad.SelectedItems(0).Tag, GalriRel.CAntSanitario))
                frmMostrar.ShowDialog()
            End Using
        End If
    End Sub

End Class
