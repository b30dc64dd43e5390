' Stand-in for a third-party plug-in: plug-ins are outside code. It is free and offers one function
' in each place the host shows them, each working through the host: the horse count (its menu),
' the mares count (a main-window button) and the selected horse's competitions (search window).
Imports PluginInterfaces

Public Class ContadorDeCaballos
    Implements IPlugin

    Private _host As IPluginHost
    ''' <summary>The text the last function showed.</summary>
    Public Resultado As String

    Public Property Host() As IPluginHost Implements IPlugin.Host
        Get
            Return _host
        End Get
        Set(ByVal value As IPluginHost)
            _host = value
        End Set
    End Property

    Public ReadOnly Property Name() As String Implements IPlugin.Name
        Get
            Return "Contador de caballos"
        End Get
    End Property

    Public ReadOnly Property Author() As String Implements IPlugin.Author
        Get
            Return "Stand-in"
        End Get
    End Property

    Public ReadOnly Property Description() As String Implements IPlugin.Description
        Get
            Return "Cuenta los caballos y las yeguas, y las competencias del caballo elegido."
        End Get
    End Property

    Public ReadOnly Property Version() As String Implements IPlugin.Version
        Get
            Return "1.0"
        End Get
    End Property

    Public ReadOnly Property PluginIcon() As Image Implements IPlugin.PluginIcon
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property Screenshot() As Image Implements IPlugin.Screenshot
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property IsFree() As Boolean Implements IPlugin.IsFree
        Get
            Return True
        End Get
    End Property

    Public Function GetIdCliente() As String Implements IPlugin.GetIdCliente
        Return ""
    End Function

    Public Sub Initialize() Implements IPlugin.Initialize
    End Sub

    Public Function GetPluginConfig() As PluginConfigDS Implements IPlugin.GetPluginConfig
        Dim config As New PluginConfigDS
        config.Funciones.Rows.Add("total", "Contar caballos", "Cuenta los caballos registrados.", 1)
        config.Funciones.Rows.Add("yeguas", "Contar yeguas", "Cuenta las yeguas registradas.", 3)
        config.Funciones.Rows.Add("competencias", "Competencias", "Competencias del caballo elegido.", 2)
        Return config
    End Function

    Public Sub ExecuteFunction(ByVal idFuncion As String) Implements IPlugin.ExecuteFunction
        Select Case idFuncion
            Case "total"
                Resultado = "Caballos: " & _host.GetCaballos("").Tables(0).Rows.Count
            Case "yeguas"
                Resultado = "Yeguas: " & _host.GetCaballos("Sexo = 'Hembra'").Tables(0).Rows.Count
            Case "competencias"
                Dim oid As String = _host.GetCaballoSeleccionado()
                For Each caballo As DataRow In _host.GetCaballos("").Tables(0).Rows
                    If caballo("oidCaballo").ToString() = oid Then
                        Resultado = caballo("Nombre").ToString() & ": " & _host.GetCompetencias(oid).Tables(0).Rows.Count & " competencias"
                    End If
                Next
        End Select
        Dim ventana As New Form
        ventana.Text = Name
        ventana.Controls.Add(New Label With {.Text = Resultado, .Dock = DockStyle.Fill})
        ventana.Show()
    End Sub

    Public Sub ExecuteDefaultFunction() Implements IPlugin.ExecuteDefaultFunction
        ExecuteFunction("total")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
