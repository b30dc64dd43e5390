''' <summary>
''' Lists the plugins known to the shared host, shows the details of the selected one and runs its
''' default function. Load sets the button icons and then fills the list, keeping each plugin
''' instance in its item's Tag so the selection and button handlers can read it back. Choosing
''' exactly one item fills the detail fields, gives the plugin a new HostServices and enables the
''' load button. Clicking the button gives the plugin another HostServices and then executes it.
''' </summary>
Public Class frmFunciones
    Inherits CommonUI.VentanaBase


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Translation runs after InitializeComponent because the controls it translates must already
    ''' exist.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub


#End Region


    Private Sub frmFunciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnLoadFunction.IconoBoton = MetodosShared.GetEmbeddedImage("Play.png", 30, 30)

        GetPlugins()

    End Sub

    Private Sub GetPlugins()
        ' If the host has no plugin collection, the list stays empty, but the alternating row
        ' colours are still applied.
        If MetodosShared.Host.AvailablesPlugins IsNot Nothing Then
            For Each plug As PluginTypes.PluginInstance In MetodosShared.Host.AvailablesPlugins
                Dim lv As New ListViewItem
                lv.Text = plug.Instance.Name
                ' The item keeps the whole plugin instance, not just its name, so the handlers can
                ' recover it with DirectCast.
                lv.Tag = plug
                lvPlugins.Items.Add(lv)
            Next
        End If
        IntercalarColoresListView(lvPlugins, Drawing.Color.WhiteSmoke, Drawing.Color.White)
    End Sub

    Private Sub lvPlugins_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvPlugins.SelectedIndexChanged
        ' Zero or several selected items clear every detail field and disable the load button.
        If lvPlugins.SelectedItems.Count = 1 Then
            Dim PluginToReport As PluginTypes.PluginInstance = DirectCast(lvPlugins.SelectedItems(0).Tag, PluginTypes.PluginInstance)
            lblAutor.Text = PluginToReport.Instance.Author
            If PluginToReport.Instance.PluginIcon IsNot Nothing Then
                Dim ima As Image = PluginToReport.Instance.PluginIcon
                PictureBox1.Image = ima
            Else
                ' A built-in 32x32 icon is used when the plugin supplies none.
                PictureBox1.Image = MetodosShared.GetEmbeddedImage("Plugins.png", 32, 32)
            End If
            lblDescripcion.Text = PluginToReport.Instance.Description
            lblNombre.Text = PluginToReport.Instance.Name
            lblVersion.Text = PluginToReport.Instance.Version
            PictureBoxScreenshot.Image = PluginToReport.Instance.Screenshot
            PluginToReport.Instance.Host = New HostServices
            btnLoadFunction.Enabled = True
        Else
            lblAutor.Text = ""
            lblDescripcion.Text = ""
            lblNombre.Text = ""
            lblVersion.Text = ""
            PictureBoxScreenshot.Image = Nothing
            btnLoadFunction.Enabled = False
            PictureBox1.Image = Nothing
        End If

    End Sub

    Private Sub btnLoadFunction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadFunction.Click
        If lvPlugins.SelectedItems.Count = 1 Then
            Dim PluginToReport As PluginTypes.PluginInstance = DirectCast(lvPlugins.SelectedItems(0).Tag, PluginTypes.PluginInstance)
            ' Host is set again here, so the execution gets a fresh HostServices rather than the
            ' one assigned on selection.
            PluginToReport.Instance.Host = New HostServices
            PluginToReport.Instance.ExecuteDefaultFunction()
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
End Class
