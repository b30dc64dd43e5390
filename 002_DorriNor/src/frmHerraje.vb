' Lists the shoeing records of one horse and lets the user add, edit, view, delete and print them.
' The horse given to the constructor is kept in currentCaballo and is used both to filter the
' records and as the print header. Load sets the icons, translates the form and then calls
' CargarHerrajes to fill the list. A successful add, edit or delete calls CargarHerrajes again so
' the list shows the stored data. Each row's Tag holds its Herraje, which the edit, delete and
' detail handlers read back from the first selected row.
Imports System
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Design
Imports System.Drawing.Imaging

Imports HFC = HelperFunctions.Compression

Imports GalriRel


Public Class frmHerraje
    Inherits CommonUI.VentanaBase

#Region "Form Designer"

    ''' <summary>
    ''' Set only in the constructor. Load, CargarHerrajes, the add handler and printing all read it.
    ''' </summary>
    Private currentCaballo As CCaballo

    ''' <summary>
    ''' The horse must not be Nothing, because CargarHerrajes reads its oidCaballo during Load.
    ''' </summary>
    Public Sub New(ByVal unC As CCaballo)
        MyBase.New()

        InitializeComponent()

        currentCaballo = unC
    End Sub

#End Region

    Private Sub frmHerraje_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.UcHorseName1.Caballo = currentCaballo
        Me.btnEliminar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 25, 25)
        Me.btnAgregar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        Me.btnModificar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        Me.btnImprimir.IconoBoton = MetodosShared.GetEmbeddedImage("print_listado.png", 25, 25)
        Me.pbHerrajes.Image = MetodosShared.GetEmbeddedImage("Herrajes.png")
        MetodosShared.Traductor.TranslateForm(Me)
        CargarHerrajes()
    End Sub

    ''' <summary>
    ''' Clears and rebuilds the whole list from the records of the current horse, newest date first.
    ''' </summary>
    Private Sub CargarHerrajes()
        Dim fHerrajes As MGFiltro
        Dim unH As Herraje
        ' The translated Yes and No texts are fetched once per reload and shared by all the flag
        ' columns.
        Dim unSi As String = MetodosShared.Traductor.GetTextFor("_intl_crioC_Si_")
        Dim unNo As String = MetodosShared.Traductor.GetTextFor("_intl_crioC_No_")
        fHerrajes = New MGFiltro
        fHerrajes.ordenarPor("Fecha DESC")
        fHerrajes.agregarCondicion("oidC", MGFiltro.Operador.igual, currentCaballo.oidCaballo)
        Me.lvHerrajes.Items.Clear()
        ' BeginUpdate and EndUpdate wrap the fill so the list view redraws once, not once per row.
        Me.lvHerrajes.BeginUpdate()
        For Each unH In Herraje.GetHerrajes(fHerrajes)
            Dim unaFila As New ListViewItem
            unaFila.Text = unH.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha)
            If unH.EsHerrajeAnterior Then
                unaFila.SubItems.Add(unSi)
            Else
                unaFila.SubItems.Add(unNo)
            End If
            If unH.EsHerrajePosterior Then
                unaFila.SubItems.Add(unSi)
            Else
                unaFila.SubItems.Add(unNo)
            End If
            If unH.EsCorreccionAplomos Then
                unaFila.SubItems.Add(unSi)
            Else
                unaFila.SubItems.Add(unNo)
            End If
            If unH.EsHerrajeEspecial Then
                unaFila.SubItems.Add(unH.DescripcionHerrajeEspecial)
            Else
                unaFila.SubItems.Add("")
            End If
            ' A next date that compares equal to Nothing (the default value) shows as an empty
            ' cell, not as a formatted date.
            If unH.ProximaFecha = Nothing Then
                unaFila.SubItems.Add("")
            Else
                unaFila.SubItems.Add(unH.ProximaFecha.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            End If
            ' Sub-items go in a fixed order: date, front, hind, alignment correction, special
            ' description, next date, farrier, observations. Changing the columns means keeping
            ' this order.
            unaFila.SubItems.Add(unH.Herrador)
            unaFila.SubItems.Add(unH.Observaciones)

            ' Later handlers cast this Tag back to Herraje, so each row must carry its record.
            unaFila.Tag = unH

            Me.lvHerrajes.Items.Add(unaFila)
        Next
        Me.lvHerrajes.EndUpdate()
        ' Selecting the first (newest) row runs lvHerrajes_SelectedIndexChanged, which enables
        ' Modify and Delete.
        If Me.lvHerrajes.Items.Count > 0 Then
            Me.lvHerrajes.Items.Item(0).Selected = True
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Modify and Delete are enabled only while a row is selected, because both read the first
    ''' selected item.
    ''' </summary>
    Private Sub lvHerrajes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvHerrajes.SelectedIndexChanged
        If Me.lvHerrajes.SelectedItems.Count > 0 Then
            Me.btnModificar.Enabled = True
            Me.btnEliminar.Enabled = True
        Else
            Me.btnModificar.Enabled = False
            Me.btnEliminar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the detail form for the selected record. The list is not reloaded afterwards.
    ''' </summary>
    Private Sub lvHerrajes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvHerrajes.DoubleClick
        Dim unH As Herraje
        If Me.lvHerrajes.SelectedItems.Count > 0 Then
            unH = Me.lvHerrajes.SelectedItems.Item(0).Tag
            Dim f As New frmMostrarHerrado(unH)
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The add form gets the horse, not a record. The list reloads only when that form returns OK.
    ''' </summary>
    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Dim f As New frmAgregarModificarHerrado(currentCaballo)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            CargarHerrajes()
        End If
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If Me.lvHerrajes.SelectedItems.Count > 0 Then
            Dim unH As Herraje = Me.lvHerrajes.SelectedItems.Item(0).Tag
            ' For editing, the form gets the existing record instead of the horse.
            Dim f As New frmAgregarModificarHerrado(unH)

            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                CargarHerrajes()
            End If
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim unH As Herraje

        If Me.lvHerrajes.SelectedItems.Count > 0 Then
            unH = Me.lvHerrajes.SelectedItems.Item(0).Tag
            ' The prompt shows the record's date in the user's configured date format.
            If MsgBox("¿Está seguro que quiere eliminar el Herraje del día " & unH.Fecha.ToString(MetodosShared.userConfigSettings.FormatoFecha) & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The list reloads only when EliminarRegistro returns True.
                If unH.EliminarRegistro Then
                    CargarHerrajes()
                End If
            End If
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        ' Printing needs at least one row. Otherwise an information message says the horse has no
        ' records.
        If Me.lvHerrajes.Items.Count > 0 Then
            Try
                ' With no installed printer, an error message is built instead of opening the page
                ' setup.
                If PrinterSettings.InstalledPrinters.Count > 0 Then
                    ' The print job is created with an empty Collection. The current horse is
                    ' passed as the listing header.
                    Dim wImpresion As New CRIOReporting.PrintingLogic(CRIOReporting.PrintingLogic.TipoImpresion.Herrajes_ListaHerrajes, New Collection)
                    wImpresion.CaballoEncabezadoDeListado = Me.currentCaballo

                    PageSetupDialog1.Document = wImpresion.PrintingDocument
                    ' Portrait is forced and orientation changes are blocked in the page setup
                    ' dialog.
                    PageSetupDialog1.PageSettings.Landscape = False
                    PageSetupDialog1.AllowOrientation = False
                    If PageSetupDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        Dim wForm As New PrintPreviewDialog
                        wForm.Icon = Me.Icon
                        wForm.Document = PageSetupDialog1.Document
                        wForm.Text = MetodosShared.Traductor.GetTextFor("_intl_PRINT_VistaPrevia_")
                        MetodosShared.ImprimirDesdeLaVistaPrevia(wForm)
                        ' The document is printed only when the preview dialog returns OK.
                        If wForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            wImpresion.PrintingDocument.Print()
                        End If
                    End If
                Else
                    Dim i As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                End If
            Catch ex As Exception
                ' Any exception while setting up or printing ends in the same printer-error
                ' message.
                Dim i As New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_dorriNor-ErrorEnImpresora_"), MetodosShared.Traductor.GetTextFor("_intl_ErrorEnImpresora_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        Else
            Dim i As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_ElCaballoNoTieneHerrajes_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If

    End Sub
End Class
