' A user control that collects search criteria from text boxes, combos and a date picker and turns
' them into a GalriRel.MGFiltro condition set. On Load, outside the designer, it fills every combo
' from MetodosShared helpers and from the Categoria, CCriador, Grupo and Raza data classes.
' GetFiltros reads all fields into the filter at once, and GetOidsCaballosDelGrupo separately
' turns the chosen group into a quoted id list. The sex and pregnancy combos are linked through
' their SelectedIndexChanged handlers, which use cbSexo.Enabled as the guard between them.
' LimpiarCampos puts every field back to its blank entry.
Imports GalriRel
Public Class MGOpcionesBusqueda
    Inherits System.Windows.Forms.UserControl


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' This style must be set before BackColor is made Transparent, because WinForms rejects a
        ' transparent back color on a control that lacks it.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
    End Sub

#End Region

    Private Sub MGOpcionesBusqueda_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The loaders call data classes, so they are skipped when the control is hosted in the
        ' designer.
        If Not Me.DesignMode Then
            MetodosShared.cargoComboSexoEx(Me.cbSexo)
            MetodosShared.cargoComboFechaNac(Me.ComboNacimiento)
            MetodosShared.cargoComboSiNo(Me.ComboPreñadas)
            MetodosShared.cargoComboSiNo(Me.ComboMuerto)
            MetodosShared.cargoComboSiNo(Me.ComboDomado)
            MetodosShared.cargoComboSiNo(Me.ComboActivo)
            Me.cargoCombosCriadores()
            Me.CargarComboGrupos()
            Me.CargarComboRazas()
            Me.CargarComboCategorias()
            Me.DateTimePicker1.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        End If
        ' This is the same focus call the GotFocus handler makes, so the first focus matches later
        ' refocusing.
        Me.tbNombre.SelectNextControl(Me.tbBU, False, True, False, False)
    End Sub

#Region " Cargo combos de Criadores, Raza y grupos "

    ''' <summary>
    ''' The blank item has Tag Nothing, and GetFiltros treats it as no category filter. Items are
    ''' appended without clearing, so this runs only once, from Load.
    ''' </summary>
    Private Sub CargarComboCategorias()
        Dim cats As Collection = Categoria.GetCategorias(Nothing)
        Me.ComboCategoria.Items.Add(New ImageComboItem("", -1, False, Me.ForeColor, Nothing))
        Dim i As Categoria
        For Each i In cats
            Me.ComboCategoria.Items.Add(New ImageComboItem(i.Nombre, i.IndiceImagen, False, Me.ForeColor, i))
        Next
    End Sub
    ''' <summary>
    ''' Both lists are cleared before refilling, so repeated calls from ActualizarComboCriadores
    ''' don't duplicate names. Only names are stored, and GetFiltros maps them back to a CCriador.
    ''' </summary>
    Private Sub cargoCombosCriadores()
        Me.comboCriador.Items.Clear()
        Me.comboPropietario.Items.Clear()
        Me.comboCriador.Items.Add("")
        Me.comboPropietario.Items.Add("")
        For Each cria As CCriador In CCriador.GetCriadores(Nothing)
            Me.comboCriador.Items.Add(cria.Nombre)
            Me.comboPropietario.Items.Add(cria.Nombre)
        Next
    End Sub

    Private Sub CargarComboGrupos()
        Dim tGrupos As DataTable
        Dim Row As DataRow
        tGrupos = Grupo.GetGruposCombo(Nothing)
        Row = tGrupos.NewRow
        Row.Item("Nombre") = ""
        Row.Item("idGrupo") = -1
        ' The blank row has idGrupo -1, which GetOidsCaballosDelGrupo reads as no group. Once
        ' sorted by Nombre, the empty name comes first, so it sits at index 0, the index
        ' LimpiarCampos selects.
        tGrupos.Rows.Add(Row)
        Dim dv As New DataView(tGrupos)
        dv.Sort = "Nombre ASC"
        Me.cbGrupos.DataSource = dv
        Me.cbGrupos.DisplayMember = "Nombre"
        Me.cbGrupos.ValueMember = "idGrupo"
    End Sub

    ''' <summary>
    ''' No blank row is added here. GetFiltros skips a name that is empty or starts with "---", and
    ''' LimpiarCampos selects index 0.
    ''' </summary>
    Private Sub CargarComboRazas()
        Dim razas As DataTable = Raza.GetRazasCombo()
        Me.cbRaza.DataSource = razas
        Me.cbRaza.DisplayMember = "Nombre"
        Me.cbRaza.ValueMember = "idRaza"
    End Sub

#End Region

    Private Sub cbSexo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSexo.SelectedIndexChanged
        ' Any sex other than Hembra disables the pregnancy filter and clears it. A disabled sex
        ' combo is being cleared by a Si/No pregnancy choice, which must stay as picked.
        If Not Me.cbSexo.Enabled Then Exit Sub
        If Me.cbSexo.SelectedValue = "Hembra" Or Me.cbSexo.SelectedValue Is Nothing Then
            Me.ComboPreñadas.Enabled = True
            Me.ComboPreñadas.SelectedItem = ""
        Else
            ' Clearing the pregnancy combo raises its own SelectedIndexChanged handler, which
            ' writes back to cbSexo. The two handlers therefore re-enter each other, and the
            ' Enabled check at the top of this handler ends that loop.
            Me.ComboPreñadas.Enabled = False
            Me.ComboPreñadas.SelectedItem = ""
        End If
    End Sub

    Private Sub ComboPreñadas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboPreñadas.SelectedIndexChanged
        ' Any Si/No choice locks and clears the sex combo. The sex combo is disabled before it is
        ' cleared, so cbSexo_SelectedIndexChanged leaves this choice alone.
        If Me.ComboPreñadas.SelectedValue Is Nothing Then
            Me.cbSexo.Enabled = True
            Me.cbSexo.SelectedItem = ""
        ElseIf Me.ComboPreñadas.SelectedValue = "Si" Then
            Me.cbSexo.Enabled = False
            Me.cbSexo.SelectedItem = ""
        ElseIf Me.ComboPreñadas.SelectedValue = "No" Then
            Me.cbSexo.Enabled = False
            Me.cbSexo.SelectedItem = ""
        End If
    End Sub

    ''' <summary>
    ''' Each filled field adds its own condition to one MGFiltro. Empty fields and blank combo
    ''' entries add nothing.
    ''' </summary>
    Public Function GetFiltros() As GalriRel.MGFiltro
        Dim filtro As New GalriRel.MGFiltro()
        '''''''''''
        '''Texto
        '''''''''''
        Dim _like As String
        If Me.tbNombre.Text.Trim <> "" Then
            ' * becomes % and a trailing % makes it a prefix match. For example, "O'Ne*l" gives
            ' "O'Ne%l%". agregarCondicion doubles the single quotes for the SQL literal.
            _like = Me.tbNombre.Text.Trim
            _like = _like.Replace("*", "%")
            ' The negation checkbox affects only the name condition.
            If Me.CheckNegacion.Checked Then
                filtro.agregarCondicion("Nombre", MGFiltro.Operador.OperadorNOTLike, _like & "%")
            Else
                filtro.agregarCondicion("Nombre", MGFiltro.Operador.OperadorLike, _like & "%")
            End If
        End If


        Dim tBU As String
        If Me.tbBU.Text.Trim <> "" Then
            ' Only the emptiness check trims here, and * is not translated. A BU of " 12 " becomes
            ' the pattern " 12 %".
            tBU = Me.tbBU.Text
            filtro.agregarCondicion("BU", MGFiltro.Operador.OperadorLike, tBU & "%")
        End If

        Dim tRP As String
        If Me.tbRP.Text.Trim <> "" Then
            tRP = Me.tbRP.Text
            filtro.agregarCondicion("RP", MGFiltro.Operador.OperadorLike, tRP & "%")
        End If

        Dim _cabaña As String
        If Me.tbCriadero.Text.Trim <> "" Then
            _cabaña = Me.tbCriadero.Text.Trim
            filtro.agregarCondicion("Cabaña", MGFiltro.Operador.OperadorLike, _cabaña & "%")
        End If
        ''''''''''''
        '''Combos
        ''''''''''''
        Dim _raza As String
        If Me.cbRaza.SelectedItem IsNot Nothing Then
            ' cbRaza is bound to a DataTable, so its items are DataRowViews. The filter matches
            ' the race name, not idRaza.
            _raza = CStr(CType(Me.cbRaza.SelectedItem, System.Data.DataRowView)("Nombre"))
            If _raza = "" Or _raza.StartsWith("---") Then
                ''''No se filtra por raza
            Else
                filtro.agregarCondicion("Raza", MGFiltro.Operador.Igual, _raza)
            End If
        End If
        ''''''''''''''''''''''''
        '''Pelo
        ''''''''''''''''''''''''
        If Me.tbPelo.Text.Trim <> "" Then
            ' Unlike the other text fields, which are prefix matches, Pelo is a contains match.
            ' For example, "oscuro" gives "%oscuro%".
            filtro.agregarCondicion("Pelo", MGFiltro.Operador.OperadorLike, "%" & Me.tbPelo.Text & "%")
        End If

        Dim criador As CCriador
        ' A missing selection compares equal to "" in VB, so it also adds no filter. Both combos
        ' filter on the resolved record's oidCriador.
        If Not Me.comboCriador.SelectedItem = "" Then
            criador = CCriador.GetCriadorDeNombre(Me.comboCriador.SelectedItem)
            filtro.agregarCondicion("oidCriador", MGFiltro.Operador.Igual, criador.oidCriador)
        End If

        Dim propietario As CCriador
        If Not Me.comboPropietario.SelectedItem = "" Then
            propietario = CCriador.GetCriadorDeNombre(Me.comboPropietario.SelectedItem)
            filtro.agregarCondicion("oidPropietario", MGFiltro.Operador.Igual, propietario.oidCriador)
        End If

        If Not Me.cbSexo.SelectedValue Is Nothing Then
            If Me.cbSexo.SelectedValue = "Hembra" Then
                filtro.agregarCondicion("Sexo", MGFiltro.Operador.Igual, "Hembra")
            ElseIf Me.cbSexo.SelectedValue = "Macho" Then
                filtro.agregarCondicion("Sexo", MGFiltro.Operador.Igual, "Macho")
            ElseIf Me.cbSexo.SelectedValue = "Macho Castrado" Then
                ' "Macho Castrado" expands into two conditions. Plain "Macho" leaves Castrado
                ' unconstrained, so it matches castrated and uncastrated records alike.
                filtro.agregarCondicion("Sexo", MGFiltro.Operador.Igual, "Macho")
                filtro.agregarCondicion("Castrado", MGFiltro.Operador.Igual, True)
            End If
        End If

        If Not Me.ComboDomado.SelectedValue Is Nothing Then
            If Me.ComboDomado.SelectedValue = "Si" Then
                filtro.agregarCondicion("Domado", MGFiltro.Operador.Igual, True)
            ElseIf Me.ComboDomado.SelectedValue = "No" Then
                filtro.agregarCondicion("Domado", MGFiltro.Operador.Igual, False)
            End If
        End If


        If Not Me.ComboMuerto.SelectedItem Is Nothing Then
            If Me.ComboMuerto.SelectedValue = "Si" Then
                filtro.agregarCondicion("Muerto", MGFiltro.Operador.Igual, True)
            ElseIf Me.ComboMuerto.SelectedValue = "No" Then
                filtro.agregarCondicion("Muerto", MGFiltro.Operador.Igual, False)
            End If
        End If

        If Not Me.ComboActivo.SelectedItem Is Nothing Then
            If Me.ComboActivo.SelectedValue = "Si" Then
                filtro.agregarCondicion("Activo", MGFiltro.Operador.Igual, True)
            ElseIf Me.ComboActivo.SelectedValue = "No" Then
                filtro.agregarCondicion("Activo", MGFiltro.Operador.Igual, False)
            End If
        End If

        If Not Me.ComboPreñadas.SelectedValue Is Nothing Then
            If Me.ComboPreñadas.SelectedValue = "Si" Then
                filtro.agregarCondicion("Preñada", MGFiltro.Operador.Igual, True)
            ElseIf Me.ComboPreñadas.SelectedValue = "No" Then
                filtro.agregarCondicion("Preñada", MGFiltro.Operador.Igual, False)
            End If
        End If

        If Not Me.ComboNacimiento.SelectedValue Is Nothing Then
            If Me.ComboNacimiento.SelectedValue = "En" Then
                ' .Date drops the time of day, so a picker value of 10:30 compares as midnight of
                ' that day. Both "Despues de" and "Antes de" include the chosen day.
                filtro.agregarCondicion("Nacimiento", MGFiltro.Operador.Igual, Me.DateTimePicker1.Value.Date)
            ElseIf Me.ComboNacimiento.SelectedValue = "Despues de" Then
                filtro.agregarCondicion("Nacimiento", MGFiltro.Operador.MayorIgual, Me.DateTimePicker1.Value.Date)
            ElseIf Me.ComboNacimiento.SelectedValue = "Antes de" Then
                filtro.agregarCondicion("Nacimiento", MGFiltro.Operador.MenorIgual, Me.DateTimePicker1.Value.Date)
            End If
        End If

        ' The Tag holds the Categoria set in CargarComboCategorias. The blank first item has no
        ' Tag, so it is skipped.
        If ComboCategoria.SelectedItem IsNot Nothing AndAlso ComboCategoria.SelectedItem.Tag IsNot Nothing Then
            Dim c As Categoria = ComboCategoria.SelectedItem.Tag
            filtro.agregarCondicion("idCategoria", MGFiltro.Operador.Igual, c.idCategoria)
        End If

        ' A blank WHERE clause means no field added a condition. Callers then get Nothing instead
        ' of an empty filter.
        If filtro.GetSentenciaWHERE().Trim().Length > 0 Then
            Return filtro
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Nothing means no group was chosen. A group with no rows instead gives "". Otherwise
    ''' first-column values are quoted and joined, so "a1" and "b2" give "'a1','b2'".
    ''' </summary>
    Public Function GetOidsCaballosDelGrupo() As String
        If Me.cbGrupos.SelectedValue = -1 Then
            Return Nothing
        End If
        Dim dt As DataTable
        dt = Grupo.GetCaballosDelGrupo(Me.cbGrupos.SelectedValue)
        Dim resul As String = ""
        For Each row As DataRow In dt.Rows
            resul += "'" + row.Item(0) + "',"
        Next
        ' The loop leaves a trailing comma after the last id, and this removes it.
        If resul.EndsWith(",") Then
            resul = resul.Substring(0, resul.Length - 1)
        End If
        Return resul
    End Function

    Public Sub LimpiarCampos()
        Me.tbNombre.Text = ""
        Me.CheckNegacion.Checked = False
        Me.tbRP.Text = ""
        Me.tbBU.Text = ""
        Me.tbPelo.Text = ""
        Me.comboCriador.SelectedItem = ""
        Me.comboPropietario.SelectedItem = ""
        Me.cbSexo.SelectedItem = ""
        Me.ComboDomado.SelectedItem = ""
        Me.ComboMuerto.SelectedItem = ""
        Me.ComboActivo.SelectedItem = ""
        Me.ComboPreñadas.SelectedItem = ""
        Me.ComboNacimiento.SelectedItem = ""
        ' The date is reset even though it is used only when ComboNacimiento picks a comparison.
        Me.DateTimePicker1.Value = Now.Date
        ' Data-bound combos are reset by index, because index 0 is their blank or first entry.
        Me.cbGrupos.SelectedIndex = 0
        Me.cbRaza.SelectedIndex = 0
        Me.cbSexo.SelectedIndex = 0
        ' Index 0 is the blank category row added first in CargarComboCategorias.
        Me.ComboCategoria.SelectedIndex = 0
        Me.tbCriadero.Text = ""
    End Sub

    ''' <summary>
    ''' Reloads both breeder lists, for callers whose breeder data has changed. Any current breeder
    ''' or owner selection is cleared by the reload.
    ''' </summary>
    Public Sub ActualizarComboCriadores()
        Me.cargoCombosCriadores()
    End Sub

    Private Sub MGOpcionesBusqueda_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Invalidate()
        ' The control's Invalidate does not reach child controls, so the category combo is
        ' repainted separately after a resize.
        Me.ComboCategoria.Invalidate()
    End Sub

    Private Sub MGOpcionesBusqueda_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Repeats the Load focus step each time the user control itself receives focus.
        Me.tbNombre.SelectNextControl(Me.tbBU, False, True, False, False)
    End Sub
End Class
