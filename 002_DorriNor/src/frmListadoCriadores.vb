' A Windows Forms screen that lists breeders, searches them, and creates, updates or deletes one.
' The same text boxes act as search criteria for filtros and as edit fields filled from the
' selected list row. criadorActual holds the breeder being edited: selecting a row sets it, and
' every search, save or delete clears it. Saving or deleting writes through the CCriador object
' and then reloads the list with no filter.
Imports GalriRel
Imports CommonUI
Imports DorriNor.MetodosCaballos
Imports DorriNor.MetodosShared
Imports System.Drawing.Imaging

Public Class frmListadoCriadores
    Inherits VentanaBase
    ''' <summary>
    ''' While Nothing, the next save creates a new breeder; otherwise the save updates the object
    ''' taken from the selected row's Tag.
    ''' </summary>
    Public criadorActual As GalriRel.CCriador

#Region " Constructor "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
        ' The same unfiltered load that runs after each save and delete.
        cargoLista(Nothing)
    End Sub
#End Region

#Region " Miembros Compartidos"

    ''' <summary>
    ''' An empty address passes. Otherwise the text must contain exactly one "@": "a@b" splits into
    ''' two parts and passes, while "ab" gives one part and "a@b@c" gives three, and both fail. No
    ''' other part of the format is checked.
    ''' </summary>
    Private Function chequeoEMail() As Boolean
        Dim chequeo As Boolean = True
        If Me.TBeMail.Text <> "" Then
            Dim arrayDeMalls As Array
            arrayDeMalls = Me.TBeMail.Text.Split("@")
            If arrayDeMalls.Length = 1 Or arrayDeMalls.Length > 2 Then
                chequeo = False
            End If
        End If
        Return chequeo
    End Function


#End Region

#Region " Miembros Instanciados"

    ''' <summary>
    ''' Clears Observaciones too, although filtros never searches on it.
    ''' </summary>
    Public Sub limpioTexto()
        Me.TBCiudad.Text = ""
        Me.TBDireccion.Text = ""
        Me.TBeMail.Text = ""
        Me.TBNombre.Text = ""
        Me.TBTelefonos.Text = ""
        Me.TBObservaciones.Text = ""
    End Sub

    ''' <summary>
    ''' Each item's Tag stores its CCriador so that selection and the delete paths can recover the
    ''' object. Subitems are added in the order Direccion, Telefonos, Ciudad, Email after the name.
    ''' </summary>
    Public Sub cargoLista(ByVal pFiltro As GalriRel.MGFiltro)
        Me.ListView1.Items.Clear()
        Me.ListView1.BeginUpdate()

        For Each crio As GalriRel.CCriador In GalriRel.CCriador.GetCriadores(pFiltro)
            Dim objItem As New System.Windows.Forms.ListViewItem
            objItem.Text = crio.Nombre
            objItem.Tag = crio
            objItem.SubItems.Add(crio.Direccion)
            objItem.SubItems.Add(crio.Telefonos)
            objItem.SubItems.Add(crio.Ciudad)
            objItem.SubItems.Add(crio.Email)
            Me.ListView1.Items.Add(objItem)
        Next

        Me.ListView1.EndUpdate()
        ' Row colours are applied only after the items exist, so each reload repaints them.
        VentanaBase.IntercalarColoresListView(Me.ListView1, Color.WhiteSmoke, Color.White)
    End Sub


    ''' <summary>
    ''' Adds one LIKE condition for each non-empty field. A "*" becomes "%", and a trailing "%"
    ''' makes the text match as a prefix: "Mar*ez" in Nombre becomes the pattern "Mar%ez%".
    ''' </summary>
    Public Function filtros() As GalriRel.MGFiltro
        Dim objFiltro As New GalriRel.MGFiltro

        If Me.TBNombre.Text.Trim <> "" Then
            Dim strNombre As String = Me.TBNombre.Text.Trim.Replace("*", "%")
            objFiltro.agregarCondicion("Nombre", GalriRel.MGFiltro.Operador.OperadorLike, strNombre & "%")
        End If

        If Me.TBDireccion.Text.Trim <> "" Then
            Dim strDireccion As String = Me.TBDireccion.Text.Trim.Replace("*", "%")
            objFiltro.agregarCondicion("Direccion", GalriRel.MGFiltro.Operador.OperadorLike, strDireccion & "%")
        End If

        If Me.TBTelefonos.Text.Trim <> "" Then
            Dim strTelefonos As String = Me.TBTelefonos.Text.Trim.Replace("*", "%")
            objFiltro.agregarCondicion("Telefonos", GalriRel.MGFiltro.Operador.OperadorLike, strTelefonos & "%")
        End If

        If Me.TBCiudad.Text.Trim <> "" Then
            Dim strCiudad As String = Me.TBCiudad.Text.Trim.Replace("*", "%")
            objFiltro.agregarCondicion("Ciudad", GalriRel.MGFiltro.Operador.OperadorLike, strCiudad & "%")
        End If

        If Me.TBeMail.Text.Trim <> "" Then
            Dim strEMail As String = Me.TBeMail.Text.Trim.Replace("*", "%")
            objFiltro.agregarCondicion("email", GalriRel.MGFiltro.Operador.OperadorLike, strEMail & "%")
        End If

        Return objFiltro
    End Function

#End Region

#Region " Eventos "
    ''' <summary>
    ''' Selecting a row loads that breeder into the fields, so a later Agregar click updates it.
    ''' Because the fields are also search criteria, a Buscar click right after selecting filters by
    ''' that breeder's values.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If Me.ListView1.SelectedItems.Count > 0 Then
            criadorActual = CType(Me.ListView1.SelectedItems(0).Tag, GalriRel.CCriador)
            Me.TBNombre.Text = criadorActual.Nombre
            Me.TBeMail.Text = criadorActual.Email
            Me.TBCiudad.Text = criadorActual.Ciudad
            Me.TBDireccion.Text = criadorActual.Direccion
            Me.TBTelefonos.Text = criadorActual.Telefonos
            Me.TBObservaciones.Text = criadorActual.Observaciones
        End If

    End Sub

    Private Sub btnVOLVER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVOLVER.Click
        Me.Close()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        ' Clearing criadorActual here means the next save creates a new breeder, even if the
        ' fields still show a previously selected one.
        cargoLista(filtros)
        criadorActual = Nothing
    End Sub

    ''' <summary>
    ''' Relies on criadorActual matching the selected row, which the selection handler or
    ''' MenuItem1_Click sets.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim info As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_CRI_EstaSeguroDeEliminarCriador_"), InfoMessage.ImagenAMostrar.Question, True, True)
            ' The answer is read from DialogResult immediately after the message is built.
            If info.DialogResult = DialogResult.Yes Then
                criadorActual.EliminarRegistro()
                ' Called with the same object whose record was just deleted; afterwards the fields
                ' and selection are cleared and the whole list is reloaded.
                Call MetodosCaballos.eliminarReferenciasAlCriador(criadorActual)
                Me.limpioTexto()
                criadorActual = Nothing
                cargoLista(Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs a non-empty name and an address that passes chequeoEMail. It reuses the selected
    ''' breeder if there is one, or else creates a new CCriador.
    ''' </summary>
    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        If Me.TBNombre.Text <> "" Then
            If chequeoEMail() = True Then
                If criadorActual Is Nothing Then
                    criadorActual = New GalriRel.CCriador
                End If
                Dim cadena As New String("")
                ' Capitalises a lowercase first letter: "juan" gives cadena "J", the box becomes
                ' "uan", and "Juan" is saved. Otherwise cadena stays empty and the name is saved
                ' exactly as typed.
                If Char.IsLower((Me.TBNombre.Text).Chars(0)) Then
                    cadena = (Me.TBNombre.Text).Chars(0)
                    cadena = cadena.ToUpper()
                    Me.TBNombre.Text = Me.TBNombre.Text.Remove(0, 1)
                End If
                criadorActual.Nombre = cadena + Me.TBNombre.Text
                criadorActual.Direccion = Me.TBDireccion.Text
                criadorActual.Telefonos = Me.TBTelefonos.Text
                criadorActual.Email = Me.TBeMail.Text
                criadorActual.Ciudad = Me.TBCiudad.Text
                criadorActual.Observaciones = Me.TBObservaciones.Text
                criadorActual.CrearActualizarRegistro()
                Me.limpioTexto()
                ' Resetting criadorActual makes the next Agregar click start a new breeder.
                criadorActual = Nothing
                cargoLista(Nothing)
            Else
                Dim info As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_CRI_MailFormatoIncorrecto_"), InfoMessage.ImagenAMostrar.Information, False, True)
            End If
        Else
            Dim info As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_CRI_DebeIngresarCriador_"), InfoMessage.ImagenAMostrar.Information, False, True)

        End If
    End Sub

    ''' <summary>
    ''' The context-menu delete sets criadorActual from the selected row, then runs the delete
    ''' button handler with no sender or event arguments.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If Me.ListView1.SelectedItems.Count > 0 Then
            criadorActual = CType(Me.ListView1.SelectedItems(0).Tag, GalriRel.CCriador)
            btnEliminar_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub frmListadoCriadores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnVOLVER.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        Me.btnAgregar.IconoBoton = GetEmbeddedImage("agregar.png", 35, 35)
        Me.btnEliminar.IconoBoton = GetEmbeddedImage("eliminar.png", 35, 35)
        Me.btnBuscar.IconoBoton = GetEmbeddedImage("Filtro.png", 30, 30)
        Me.PictureBox1.Image = GetEmbeddedImage("Phonebook64.png")
        ' Column-header clicks on the list are routed to Listas_ColumnClick.
        AddHandler Me.ListView1.ColumnClick, AddressOf Listas_ColumnClick
    End Sub
#End Region

End Class
