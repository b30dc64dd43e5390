''' <summary>
''' A plug-in: its description, its functions (GetPluginConfig) and how the host runs them. The host
''' sets Host before Initialize and before every ExecuteFunction.
''' </summary>
Public Interface IPlugin
    Inherits IDisposable
    Property Host() As IPluginHost
    ReadOnly Property Name() As String
    ReadOnly Property Author() As String
    ReadOnly Property Description() As String
    ReadOnly Property Version() As String
    ReadOnly Property PluginIcon() As Image
    ReadOnly Property Screenshot() As Image
    ReadOnly Property IsFree() As Boolean
    Function GetIdCliente() As String
    Sub Initialize()
    Function GetPluginConfig() As PluginConfigDS
    Sub ExecuteFunction(ByVal idFuncion As String)
    Sub ExecuteDefaultFunction()
End Interface
