' Lets the user pick horses (all active horses, or those of a chosen group) and replaces that
' user's horse data on the CRIO Web synchronization service with it. The Load handler reads the
' web user id, and if one is set, it fills the horse list. The colCaballos field holds the current
' selection: group changes overwrite it, and btnSiguiente_Click syncs whatever it holds. The sync
' steps run in a fixed order (horses, health records, competitions, images, tasks) inside one Try.
' An exception stops the remaining steps and is shown in a message box.
Imports GalriRel
Imports HelperFunctions

Public Class frmSincronizar

#Region "Local Vars"

    ''' <summary>
    ''' Current horse selection, read as CCaballo items. Load fills it with the active horses, and
    ''' choosing a group replaces it.
    ''' </summary>
    Private colCaballos As Collection
    ''' <summary>
    ''' Trimmed at load, so an id made only of whitespace counts as no web user. It is passed to
    ''' every service call.
    ''' </summary>
    Private idUsuarioWebEd As String

#End Region

    Private Sub frmSincronizar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Traductor.TranslateForm(Me)

        ' The image list is filled before any horse is listed, so the ImageIndex values set in
        ' CargarCaballos point at loaded images.
        CargarImageList()
        ' The group controls stay disabled until rbGrupos_CheckedChanged enables them.
        lblGrupo.Enabled = False
        cbGrupos.Enabled = False
        lnkSeleccionarCaballos.Enabled = False

        ' sincro web
        CargarComboGrupos()

        idUsuarioWebEd = ManagerBD.GetInstance.GetIdUsuarioWebEd().Trim()
        If idUsuarioWebEd.Length > 0 Then
            'ok, hay un usuario web config
            'Cargo los caballos activos
            Dim f As New MGFiltro()
            f.agregarCondicion("Activo", MGFiltro.Operador.Igual, True)
            Me.colCaballos = CCaballo.GetCaballos(f)
            CargarCaballos()
        Else
            'no hay un usuario webEd loggeado
            Panel4.Enabled = False
            lvCaballosSeleccionados.Enabled = False
            btnSiguiente.Enabled = False
            lblMensaje.Text = Traductor.GetTextFor("_intl_Synchro_UstedNoTieneRegistradoUsuarioCRIOWebEdition_")

        End If

    End Sub

    ''' <summary>
    ''' Adds a blank row with idGrupo -1 as the "no group" entry, which the selection handlers skip.
    ''' The handler is attached by code only after the DataSource is bound, so the binding itself
    ''' doesn't trigger a group load. RemoveHandler first keeps a single subscription if this runs
    ''' again.
    ''' </summary>
    Private Sub CargarComboGrupos()
        Dim dr As DataRow
        Dim dt As DataTable = Grupo.GetGruposCombo(Nothing)

        dr = dt.NewRow()
        dr("Nombre") = ""
        dr("idGrupo") = -1
        dt.Rows.Add(dr)

        Dim dv As DataView = New DataView(dt)
        dv.Sort = "Nombre ASC"

        cbGrupos.DataSource = dv
        cbGrupos.DisplayMember = "Nombre"
        cbGrupos.ValueMember = "idGrupo"

        RemoveHandler cbGrupos.SelectedIndexChanged, AddressOf cbGrupos_SelectedIndexChanged
        AddHandler cbGrupos.SelectedIndexChanged, AddressOf cbGrupos_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' The add order fixes the image indexes 0, 1 and 2, which the ListImageEnum values used in
    ''' CargarCaballos must line up with.
    ''' </summary>
    Private Sub CargarImageList()
        ImageListHelper.AddFromImage(MetodosShared.GetEmbeddedImage("Hembra16p.png"), ImageList1)
        ImageListHelper.AddFromImage(MetodosShared.GetEmbeddedImage("Macho16p.png"), ImageList1)
        ImageListHelper.AddFromImage(MetodosShared.GetEmbeddedImage("MachoCastrado16p.png"), ImageList1)
    End Sub

    ''' <summary>
    ''' Carga los caballos en el listview
    ''' </summary>
    Private Sub CargarCaballos()

        ' The list is cleared first, so an empty collection leaves an empty list.
        lvCaballosSeleccionados.Items.Clear()

        If Me.colCaballos.Count > 0 Then
            ' piola, hay caballos
            lvCaballosSeleccionados.BeginUpdate()
            Dim caballoActual As CCaballo
            Dim item As ListViewItem
            For Each caballoActual In colCaballos

                item = New ListViewItem
                item.Text = caballoActual.Nombre

                ' The castrated case is tested before plain "Macho", otherwise castrated males
                ' would take the Macho icon. Any other Sexo value gets no image index.
                If caballoActual.Sexo = "Hembra" Then
                    item.ImageIndex = ListImageEnum.Hembra
                ElseIf caballoActual.Sexo = "Macho" And caballoActual.EstaCastrado Then
                    item.ImageIndex = ListImageEnum.MachoCastrado
                ElseIf caballoActual.Sexo = "Macho" Then
                    item.ImageIndex = ListImageEnum.Macho
                End If

                ' Tag keeps the CCaballo object behind each row.
                item.Tag = caballoActual
                lvCaballosSeleccionados.Items.Add(item)

            Next
            lvCaballosSeleccionados.EndUpdate()
        End If

    End Sub

    ''' <summary>
    ''' selecciono la opcion "Todos los caballos del grupo:"
    ''' lo vinculo al combo para hacer la siguiente busqueda
    ''' caballos/grupo
    ''' </summary>
    Private Sub rbGrupos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGrupos.CheckedChanged
        If rbGrupos.Checked Then
            cbGrupos.Enabled = True
            lblGrupo.Enabled = True

            ' If a group is already chosen when the option is checked, its horses load at once.
            ' The blank entry (-1) leaves the previous selection in place.
            If Not cbGrupos.SelectedValue = -1 Then
                ' cargo los caballos del grupo en la grilla
                colCaballos = CCaballo.GetCaballosDelGrupo(CType(cbGrupos.SelectedValue, Integer))
                CargarCaballos()
            End If
        Else
            cbGrupos.Enabled = False
            lblGrupo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Cada vez que cambio el control, agrego la lista
    ''' de caballos del grupo a la colCaballos
    ''' </summary>
    Private Sub cbGrupos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same -1 rule as rbGrupos_CheckedChanged: the blank entry doesn't change colCaballos.
        If Not Me.cbGrupos.SelectedValue = -1 Then
            ' cargo los caballos del grupo en la grilla
            Me.colCaballos = CCaballo.GetCaballosDelGrupo(CType(Me.cbGrupos.SelectedValue, Integer))
            CargarCaballos()
        End If
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click

        ' With no selection, or an empty one, the click does nothing.
        If Me.colCaballos IsNot Nothing Then

            If Me.colCaballos.Count > 0 Then
                ' VerificarEstado is called first, so an unreachable service gets a message
                ' instead of a failed partial sync.
                If Me.TengoAccesoWebservice Then
                    ' dataset de caballos
                    Dim dsCaballosSinc As DataSet
                    Dim f As New MGFiltro()
                    f.agregarCondicion("sexo", MGFiltro.Operador.Igual, "Otro")

                    ' The dataset is handed to SincronizadorWebEd, built over the selected horses,
                    ' before AgregarCaballos uploads it.
                    dsCaballosSinc = CCaballo.GetDatasetCaballos(f)
                    Dim wsync As New SincronizadorWebEd(colCaballos)
                    wsync.CargarDatasetASincronizar(dsCaballosSinc)

                    Dim svc As New WebAccessSynchronization.SynchroService()
                    Try
                        lblMensaje.Text = "Sincronizando caballos..."
                        ' The user's horses are deleted before being re-added, so the server copy
                        ' is replaced, not merged.
                        Dim res As Boolean = svc.EliminarCaballos(Me.idUsuarioWebEd)
                        svc.AgregarCaballos(Me.idUsuarioWebEd, dsCaballosSinc)

                        lblMensaje.Text = "Sincronizando antecedentes sanitarios..."
                        Me.SincronizoAntecedentesSanitarios(Me.idUsuarioWebEd, Me.colCaballos)

                        lblMensaje.Text = "Sincronizando competencias..."
                        Me.SincronizoCompetencias(Me.idUsuarioWebEd, Me.colCaballos)

                        lblMensaje.Text = "Sincronizando imágenes..."
                        Me.SincronizoImagenes(Me.idUsuarioWebEd, Me.colCaballos)

                        lblMensaje.Text = "Sincronizando tareas..."
                        Me.SincronizoTareas(Me.idUsuarioWebEd, Me.colCaballos)

                        lblMensaje.Text = ""
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    MsgBox("No es posible comunicarse con CRIO Web. Verifique que tiene conexión a internet.")
                End If

            End If

        End If

    End Sub

    Private Function SincronizoCompetencias(ByVal idUsuario As String, ByRef caballos As Collection) As Boolean


    End Function

    ''' <summary>
    ''' Builds one OR filter over the selected horses (horses 5 and 8 give oidC=5 OR oidC=8),
    ''' deletes all of the user's images on the service, then uploads each image file that exists on
    ''' disk.
    ''' </summary>
    Private Function SincronizoImagenes(ByVal idUsuario As String, ByRef caballos As Collection) As Boolean

        ' sincronizar imagenes
        ' selecciono todas las imagenes de los caballos del grupo
        Dim f As MGFiltro
        Dim imagenes As Collection

        Dim caballoActual As CCaballo

        For Each caballoActual In caballos
            ' The first horse creates the filter. Each later horse adds an OR before its
            ' condition.
            If f Is Nothing Then
                f = New MGFiltro
            Else
                f.agregarOR()
            End If
            f.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballoActual.oidCaballo)
        Next

        imagenes = CImagen.GetImagenes(f)

        Dim svc As WebAccessSynchronization.SynchroService
        svc = New WebAccessSynchronization.SynchroService()

        svc.EliminarImagenes(idUsuario)

        Dim imagenActual As CImagen
        Dim imgTmp As System.Drawing.Image
        Dim strImg As String
        Dim ims As System.IO.MemoryStream

        For Each imagenActual In imagenes

            ' Ubicacion is appended to DIR_IMG to find the file. The same Ubicacion value is also
            ' sent with the image.
            strImg = (DIR_IMG & imagenActual.Ubicacion)

            ' Images whose file is missing are skipped, and nothing is uploaded for them.
            If IO.File.Exists(strImg) Then
                imgTmp = System.Drawing.Image.FromFile(strImg)
                ' Disposing the image releases the file handle that Image.FromFile holds.
                Using imgTmp

                    ims = New System.IO.MemoryStream
                    Using ims
                        ' The image is saved in its original format (RawFormat), and the stream
                        ' bytes are what AgregarImagen receives.
                        imgTmp.Save(ims, imgTmp.RawFormat)

                        svc.AgregarImagen(ims.ToArray(), idUsuario, imagenActual.oidImagen, imagenActual.oidC, imagenActual.Ubicacion, imagenActual.Nombre, imagenActual.Secuencia, imagenActual.Fecha, imagenActual.Descripcion)
                        ims.Close()
                    End Using
                End Using
            End If
        Next

    End Function

    ''' <summary>
    ''' Uses the same OR filter on oidC as SincronizoImagenes. It deletes the user's health records
    ''' on the service, then uploads the dataset.
    ''' </summary>
    Private Function SincronizoAntecedentesSanitarios(ByVal idUsuario As String, ByRef caballos As Collection) As Boolean

        Dim caballoActual As CCaballo

        Dim f As MGFiltro
        For Each caballoActual In caballos
            If f Is Nothing Then
                f = New MGFiltro
            Else
                f.agregarOR()
            End If
            f.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballoActual.oidCaballo)
        Next

        Dim dsCaballos As DataSet

        dsCaballos = CAntSanitario.GetDatasetAntecedentes(f)

        Dim svc As WebAccessSynchronization.SynchroService
        svc = New WebAccessSynchronization.SynchroService()

        svc.EliminarAntecedentesSanitarios(idUsuario)
        svc.AgregarAntecedentesSanitarios(idUsuario, dsCaballos)
    End Function

    Private Function SincronizoTareas(ByVal idUsuario As String, ByRef caballos As Collection) As Boolean
        ' Tasks are read with no filter, so this upload doesn't depend on the horses passed in.
        Dim dsTareas As DataSet = CTarea.GetDSTareas(Nothing)

        Dim svc As WebAccessSynchronization.SynchroService
        svc = New WebAccessSynchronization.SynchroService()

        svc.EliminarTareas(idUsuario)
        svc.AgregarTareas(idUsuario, dsTareas)
    End Function

    ''' <summary>
    ''' Any exception while creating the service or calling VerificarEstado counts as "no access".
    ''' </summary>
    Private Function TengoAccesoWebservice() As Boolean
        Dim resultado As Boolean
        Try
            Dim svc As WebAccessSynchronization.SynchroService
            svc = New WebAccessSynchronization.SynchroService()
            resultado = svc.VerificarEstado
        Catch ex As Exception
            resultado = False
        End Try

        Return resultado
    End Function
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

End Class
