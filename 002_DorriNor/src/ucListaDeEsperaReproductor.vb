' A user control that lists the waiting-list entries (EsperaReproductor) of the horse held in
' Caballo, newest first, and lets the user add, edit, delete and print them. Every path that
' changes what is shown ends in CargarListaDeEspera: setting Caballo, the Load event, a change of
' filter radio button, and a successful add, edit or delete. That method builds a filter from the
' current horse and the checked radio button, and btnImprimirLista_Click builds the same filter
' again so the printout matches the list. Each row keeps its entry object in Tag, which the edit
' and delete handlers read back.
Imports GalriRel
Imports CommonUI
Imports HelperFunctions
Imports FormTranslator
Imports CRIOReporting

Public Class ucListaDeEsperaReproductor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Shared state for every handler; all of them read the horse's oidCaballo from it, so the list
    ''' only loads once it is set.
    ''' </summary>
    Private _currentCaballo As CCaballo
    ''' <summary>
    ''' Assigning a non-Nothing horse reloads the list at once, and assigning Nothing leaves the
    ''' current rows as they are.
    ''' </summary>
    Public Property Caballo() As CCaballo
        Get
            Return _currentCaballo
        End Get
        Set(ByVal Value As CCaballo)
            _currentCaballo = Value
            If Not _currentCaballo Is Nothing Then
                CargarListaDeEspera()
            End If
        End Set
    End Property

    Public Sub New()
        MyBase.new()

        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' SupportsTransparentBackColor must be on before BackColor can be set to Color.Transparent
        ' after InitializeComponent, and the other styles give double-buffered, flicker-free
        ' repainting.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = Color.Transparent
    End Sub

    Private Sub ucListaDeEsperaReproductor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All button icons are scaled to 28x28 from embedded resources.
        btnEliminarEntrada.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 28, 28)
        btnModificarEntrada.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 28, 28)
        btnNuevaEntrada.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 28, 28)
        btnImprimirLista.IconoBoton = MetodosShared.GetEmbeddedImage("print_listado.png", 28, 28)

        pbLista.Image = MetodosShared.GetEmbeddedImage("listaEspera.png")

        ' The load is deferred until user settings exist because CargarListaDeEspera formats dates
        ' and money with userConfigSettings.
        If Not MetodosShared.userConfigSettings Is Nothing Then
            If Not _currentCaballo Is Nothing Then
                CargarListaDeEspera()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the ListView from scratch; with rbTodas checked no EnEspera condition is added, so
    ''' both pending and done entries appear.
    ''' </summary>
    Private Sub CargarListaDeEspera()

        Dim tFiltro As New MGFiltro()
        tFiltro.agregarCondicion("oidC", MGFiltro.Operador.Igual, Me._currentCaballo.oidCaballo)
        tFiltro.ordenarPor("Fecha DESC")


        If Me.rbListas.Checked Then
            tFiltro.agregarCondicion("EnEspera", MGFiltro.Operador.Igual, False)
        ElseIf Me.rbPendientes.Checked Then
            tFiltro.agregarCondicion("EnEspera", MGFiltro.Operador.Igual, True)
        End If

        Me.lvListaEspera.Items.Clear()
        Me.lvListaEspera.BeginUpdate()

        Dim lER As EsperaReproductor
        Dim itemListaER As ListViewItem
        For Each lER In EsperaReproductor.GetListaDeEspera(tFiltro)
            itemListaER = New ListViewItem
            itemListaER.Text = lER.Fecha.ToString(userConfigSettings.FormatoFecha)
            ' The service type is turned into a translation key, so a TipoDeServicio whose
            ' ToString gives "Monta" becomes "_intl_TipoServicio_Monta_".
            itemListaER.SubItems.Add(Traductor.GetTextFor("_intl_TipoServicio_" & lER.TipoDeServicio.ToString & "_"))
            ' With "N2" and a dollar symbol, a price of 1500 shows as "$ 1,500.00" in an en-US
            ' culture.
            itemListaER.SubItems.Add(userConfigSettings.SimboloMoneda & " " & lER.PrecioOfrecido.ToString("N2"))
            itemListaER.SubItems.Add(lER.Cliente)
            ' Pending entries are drawn in black and done ones in dim gray, with a translated
            ' status in the last column.
            If lER.EnEspera Then
                itemListaER.ForeColor = Color.Black
                itemListaER.SubItems.Add(Traductor.GetTextFor("_intl_ListaPendiente_"))
            Else
                itemListaER.ForeColor = Color.DimGray
                itemListaER.SubItems.Add(Traductor.GetTextFor("_intl_ListaListo_"))
            End If
            ' The entry object is kept in Tag so the edit and delete handlers can act on it
            ' without looking it up again.
            itemListaER.Tag = lER
            Me.lvListaEspera.Items.Add(itemListaER)

        Next
        Me.lvListaEspera.EndUpdate()
        If Me.lvListaEspera.Items.Count > 0 Then
            ' Selecting the first row raises SelectedIndexChanged, which enables the edit, delete
            ' and print buttons.
            Me.lvListaEspera.Items(0).Selected = True
        End If

    End Sub

    Private Sub btnNuevaEntrada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevaEntrada.Click
        ' The form is built with only the horse, so it adds a new entry; the list reloads only
        ' when the dialog returns OK.
        Dim entradaListaEspera As New frmAgregarModificarEntradaListaEspera(Me._currentCaballo)
        If entradaListaEspera.ShowDialog() = DialogResult.OK Then
            CargarListaDeEspera()
        End If
    End Sub

    Private Sub btnModificarEntrada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificarEntrada.Click
        If Me.lvListaEspera.SelectedItems.Count > 0 Then

            ' Only the first selected row is edited, passed as its Tag entry.
            Dim entradaListaEspera As New frmAgregarModificarEntradaListaEspera(Me._currentCaballo, CType(Me.lvListaEspera.SelectedItems.Item(0).Tag, EsperaReproductor))
            If entradaListaEspera.ShowDialog() = DialogResult.OK Then
                CargarListaDeEspera()
            End If
        End If

    End Sub

    Private Sub btnEliminarEntrada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarEntrada.Click

        If Me.lvListaEspera.SelectedItems.Count > 0 Then
            If MsgBox("¿Está seguro que desea eliminar esta entrada de la lista de espera?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The entry is deleted from its Tag object and the whole list is reloaded so the
                ' row disappears.
                CType(Me.lvListaEspera.SelectedItems.Item(0).Tag, EsperaReproductor).EliminarRegistro()
                CargarListaDeEspera()
            End If
        End If

    End Sub

    ''' <summary>
    ''' A single handler serves all three filter buttons. CheckedChanged fires for the button being
    ''' cleared as well as the one being checked, so one click may reload twice, which does no harm
    ''' because the reload starts from empty.
    ''' </summary>
    Private Sub rbTodas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTodas.CheckedChanged, rbListas.CheckedChanged, rbPendientes.CheckedChanged
        If Not MetodosShared.userConfigSettings Is Nothing Then
            If Not _currentCaballo Is Nothing Then
                CargarListaDeEspera()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edit and delete need a selected row, while print only needs the list to be non-empty.
    ''' </summary>
    Private Sub lvListaEspera_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvListaEspera.SelectedIndexChanged

        If Me.lvListaEspera.SelectedItems.Count > 0 Then
            Me.btnEliminarEntrada.Enabled = True
            Me.btnModificarEntrada.Enabled = True
        Else
            Me.btnEliminarEntrada.Enabled = False
            Me.btnModificarEntrada.Enabled = False
        End If

        If Me.lvListaEspera.Items.Count > 0 Then
            Me.btnImprimirLista.Enabled = True
        Else
            Me.btnImprimirLista.Enabled = False
        End If

    End Sub

    Private Sub btnImprimirLista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimirLista.Click

        If Me.lvListaEspera.Items.Count > 0 Then
            ' The filter is built the same way as in CargarListaDeEspera, so the report holds
            ' exactly the rows on screen.
            Dim tFiltro As New MGFiltro()
            tFiltro.agregarCondicion("oidC", MGFiltro.Operador.Igual, Me._currentCaballo.oidCaballo)
            If Me.rbListas.Checked Then
                tFiltro.agregarCondicion("EnEspera", MGFiltro.Operador.Igual, False)
            ElseIf Me.rbPendientes.Checked Then
                tFiltro.agregarCondicion("EnEspera", MGFiltro.Operador.Igual, True)
            End If
            tFiltro.ordenarPor("Fecha DESC")

            Try
                ' Without an installed printer no page setup is shown, and the error message is
                ' built instead.
                If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then

                    Dim listaDeEsperaReproductor As New PrintingLogic(PrintingLogic.TipoImpresion.Reproduccion_ListaEsperaReproductor, tFiltro)
                    listaDeEsperaReproductor.CaballoEncabezadoDeListado = Me.Caballo
                    Me.PageSetupDialog1.Document = listaDeEsperaReproductor.PrintingDocument
                    ' The report is locked to portrait, and the page setup dialog cannot change
                    ' it.
                    Me.PageSetupDialog1.PageSettings.Landscape = False
                    Me.PageSetupDialog1.AllowOrientation = False

                    If Me.PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                        Dim PrintPreviewDialog1 As New PrintPreviewDialog()
                        PrintPreviewDialog1.Document = Me.PageSetupDialog1.Document
                        PrintPreviewDialog1.Text = Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                        ImprimirDesdeLaVistaPrevia(PrintPreviewDialog1)
                        ' The document is printed only if the preview dialog returns OK.
                        If PrintPreviewDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                            listaDeEsperaReproductor.PrintingDocument.Print()
                        End If

                    End If

                Else
                    Dim infoMessage As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End If
            Catch
                ' Any exception while setting up or printing gives the same printer-error message.
                Dim infoMessage As New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        Else
            ' Reached when the list is empty, which tells the user the horse has no waiting list.
            Dim infoMessage As New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_ElCaballoNoTieneListaDeEspera_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If

    End Sub

End Class
