' Event handlers of the frmBuscador form. Each detail toolbar button opens a modal window for the
' CCaballo stored in the Tag of the first selected ListaCaballos item. ConfiguroPlugins goes
' through the host's available plugins and has ConfiguroFuncionesPlugin add context-menu items or
' footer buttons for their functions. The two hashtables map each added control to its plugin
' instance and function id, and MenuItemPlugin_Click reads them back from the clicked sender. The
' select buttons work on check marks, while the toolbar and plugin actions use the selection.
Option Explicit On 

Imports DorriNor.PluginTypes
Imports PluginInterfaces
Imports CommonUI

Partial Public Class frmBuscador
    Inherits VentanaBase

#Region " Windows Form Designer generated code "

#End Region

#Region " EventHandlers - ToolStrip "

    ''' <summary>
    ''' Each toolbar handler does nothing when no item is selected. Otherwise it casts the first
    ''' selected item's Tag, shows the window modally with this form as owner, and disposes it after
    ''' ShowDialog returns, because a form shown modally is not disposed when it closes.
    ''' </summary>
    Private Sub toolbarAlimentacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbarAlimentacion.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim cab As GalriRel.CCaballo = CType(Me.ListaCaballos.SelectedItems(0).Tag, GalriRel.CCaballo)
            Dim ventana As New frmAlimentacionDelCaballo(cab)
            ventana.ShowDialog(Me)
            ventana.Dispose()
        End If
    End Sub
    Private Sub toolbarEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbarEstado.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim cab As GalriRel.CCaballo = CType(Me.ListaCaballos.SelectedItems(0).Tag, GalriRel.CCaballo)
            Dim ventana As New frmEstadoActual(cab)
            ventana.ShowDialog(Me)
            ventana.Dispose()

            ' This is the only toolbar handler that refreshes the row after its dialog. It reads
            ' the row's index from the selection again and passes the same cab object to
            ' actualizarLista.
            actualizarLista(ListaCaballos.SelectedItems(0).Index, cab)
        End If
    End Sub
    Private Sub toolbarMedidas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbarMedidas.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim cab As GalriRel.CCaballo = CType(Me.ListaCaballos.SelectedItems(0).Tag, GalriRel.CCaballo)
            Dim ventana As New frmMedidas(cab)
            ventana.ShowDialog(Me)
            ventana.Dispose()
        End If
    End Sub
    Private Sub toolbarReproduccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbarReproduccion.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim cab As GalriRel.CCaballo = CType(Me.ListaCaballos.SelectedItems(0).Tag, GalriRel.CCaballo)
            Dim ventana As New frmReproduccion(cab)
            ventana.ShowDialog(Me)
            ventana.Dispose()
        End If
    End Sub
    Private Sub toolbarHerrajes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbarHerrajes.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim cab As GalriRel.CCaballo = CType(Me.ListaCaballos.SelectedItems(0).Tag, GalriRel.CCaballo)
            Dim ventana As New frmHerraje(cab)
            ventana.ShowDialog(Me)
            ventana.Dispose()
        End If
    End Sub
    Private Sub toolbarAdjuntos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolbarAdjuntos.Click
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Dim cab As GalriRel.CCaballo = CType(Me.ListaCaballos.SelectedItems(0).Tag, GalriRel.CCaballo)
            Dim ventana As New frmAdjuntos(cab)
            ventana.ShowDialog(Me)
            ventana.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' Each plugin is configured inside its own Try, so one failing plugin does not stop the others
    ''' from being set up. Failures only set a flag, so one message appears after the loop however
    ''' many plugins failed.
    ''' </summary>
    Private Sub ConfiguroPlugins()
        Dim errores As Boolean = False
        For Each foundPlugin As PluginTypes.PluginInstance In MetodosShared.Host.AvailablesPlugins
            Try
                ConfiguroFuncionesPlugin(foundPlugin)
            Catch ex As Exception
                errores = True
            End Try
        Next
        If errores Then
            Dim NotifyError As New InfoMessage(ANCHO_MSG, "CRIO :: Extensiones", "No fue posible configurar por lo menos una de las extensiones instaladas.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Ubicacion chooses where each function row goes: 2 adds a context-menu item, 4 adds a footer
    ''' button, and any other value adds nothing. Both kinds of control become keys in the two
    ''' hashtables, which is what lets MenuItemPlugin_Click find their plugin and function.
    ''' </summary>
    Private Sub ConfiguroFuncionesPlugin(ByVal foundPlugin As PluginTypes.PluginInstance)
        Dim lFunction As PluginConfigDS.FuncionesRow
        For Each lFunction In foundPlugin.Configuration.Funciones.Rows
            'Crear items en menu contextual
            If lFunction.Ubicacion = 2 Then
                Dim itemMenu As MenuItem
                itemMenu = Me.ContextMenu1.MenuItems.Add(lFunction.Texto)
                hashItemsPlugin.Add(itemMenu, foundPlugin.Instance)
                hashItemsFuncionesPlugin.Add(itemMenu, lFunction.idFuncion)
                AddHandler itemMenu.Click, AddressOf MenuItemPlugin_Click
                ' Crear items en Toolbar de 'Caballo'
            ElseIf lFunction.Ubicacion = 4 Then
                Dim botonPlugin As New MGButton
                ' Plugin buttons copy toolbarAdjuntos' size and use transparent colors, so they
                ' match the built-in toolbar buttons.
                botonPlugin.Size = Me.toolbarAdjuntos.Size

                botonPlugin.ColorBorde = Color.Transparent
                botonPlugin.ColorBordeDisabled = Color.Transparent
                botonPlugin.ColorBordeFocus = Color.Transparent
                botonPlugin.ColorFinal = Color.Transparent
                botonPlugin.ColorFinalDisabled = Color.Transparent
                botonPlugin.ColorFinalOver = Color.Transparent
                botonPlugin.ColorInicial = Color.Transparent
                botonPlugin.ColorInicialDisabled = Color.Transparent
                botonPlugin.ColorInicialOver = Color.Transparent

                botonPlugin.MargenIcono = 0

                If Not foundPlugin.Instance.PluginIcon Is Nothing Then
                    Dim pluginImage As Image = CType(foundPlugin.Instance.PluginIcon, Image)
                    ' The plugin icon is scaled to a 22x22 thumbnail. The embedded fallback image
                    ' is loaded at the same size.
                    botonPlugin.IconoBoton = pluginImage.GetThumbnailImage(22, 22, Nothing, IntPtr.Zero)
                Else
                    botonPlugin.IconoBoton = MetodosShared.GetEmbeddedImage("Plugins.png", 22, 22)
                End If

                panelFooter.Controls.Add(botonPlugin)
                ' Plugin buttons line up to the right of toolbarAdjuntos. For example, with
                ' toolbarAdjuntos at X=300 and width 30, the first button (Count 0) lands at 330
                ' and the second at 360. This depends on the Add at the end of the block running
                ' after the button is placed.
                botonPlugin.Location = New Point(Me.toolbarAdjuntos.Location.X + Me.toolbarAdjuntos.Size.Width * (botonesAdicionalesToolbar.Count + 1), Me.toolbarAdjuntos.Location.Y)
                botonPlugin.Anchor = Me.toolbarAdjuntos.Anchor

                hashItemsPlugin.Add(botonPlugin, foundPlugin.Instance)
                hashItemsFuncionesPlugin.Add(botonPlugin, lFunction.idFuncion)
                AddHandler botonPlugin.Click, AddressOf MenuItemPlugin_Click
                AddHandler botonPlugin.MouseEntra, AddressOf MouseEntrando
                AddHandler botonPlugin.MouseSale, AddressOf MouseSaliendo

                botonPlugin.AccessibleDescription = lFunction.Descripcion
                botonesAdicionalesToolbar.Add(botonPlugin)

            End If
        Next
    End Sub
    ''' <summary>
    ''' The clicked control (sender) is the key for finding its plugin instance and function id. The
    ''' plugin gets a new HostServices before ExecuteFunction is called. Any exception in these
    ''' steps, including a failed cast, shows one generic error. With nothing selected, the click
    ''' does nothing.
    ''' </summary>
    Private Sub MenuItemPlugin_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.ListaCaballos.SelectedItems.Count > 0 Then
            Try
                Dim cab As GalriRel.CCaballo = CType(Me.ListaCaballos.SelectedItems(0).Tag, GalriRel.CCaballo)
                ' This is assigned before ExecuteFunction runs, so the shared field holds the
                ' current selection's oidCaballo during the call.
                MetodosShared.idCaballoSeleccionadoPlugin = cab.oidCaballo
                Dim pluginToExecute As PluginInterfaces.IPlugin = CType(hashItemsPlugin(sender), PluginInterfaces.IPlugin)
                pluginToExecute.Host = New HostServices
                Dim idFuncion As String = CType(hashItemsFuncionesPlugin(sender), String)
                pluginToExecute.ExecuteFunction(idFuncion)
            Catch ex As Exception
                Dim NotifyError As New InfoMessage(ANCHO_MSG, "CRIO :: Error al ejecutar extensión.", "Se ha producido un error al ejecutar esta funcionalidad externa. Por favor contáctese con el autor de la misma.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            End Try
        End If
    End Sub

#End Region

#Region " EventHandlers - Buttons "
    ''' <summary>
    ''' These three buttons change Checked on every item and leave the selection as it is. The
    ''' toolbar and plugin handlers read SelectedItems, so checking items does not change what those
    ''' handlers act on.
    ''' </summary>
    Private Sub btnSelectALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectALL.Click
        For Each lItem As ListViewItem In ListaCaballos.Items
            lItem.Checked = True
        Next
    End Sub

    Private Sub btnSelectNONE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectNONE.Click
        For Each lItem As ListViewItem In ListaCaballos.Items
            lItem.Checked = False
        Next
    End Sub

    Private Sub btnINVERT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnINVERT.Click
        For Each lItem As ListViewItem In ListaCaballos.Items
            ' Each item flips on its own. For example, a checked A and an unchecked B become an
            ' unchecked A and a checked B.
            lItem.Checked = Not lItem.Checked
        Next
    End Sub
#End Region

End Class
