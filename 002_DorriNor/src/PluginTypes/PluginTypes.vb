' Holds the loaded plugins as PluginInstance records in a typed list built on CollectionBase. Each
' record pairs a plugin object with the path of its assembly and its configuration. Find scans the
' records in insertion order and returns the first whose plugin Name or assembly path equals the
' given text exactly, or Nothing when none matches.
Imports PluginInterfaces


Namespace PluginTypes


    Public Class AvailablePlugins

        Inherits System.Collections.CollectionBase

        Public Sub Add(ByVal pluginToAdd As PluginInstance)

            Me.List.Add(pluginToAdd)

        End Sub


        Public Sub Remove(ByVal pluginToRemove As PluginInstance)

            ' PluginInstance defines no Equals override, so only the same object reference is
            ' removed.
            Me.List.Remove(pluginToRemove)

        End Sub

        Public Function Find(ByVal pluginNameOrPath As String) As PluginInstance

            Dim lresult As PluginInstance = Nothing

            For Each loopPlugin As PluginInstance In Me.List

                ' Or evaluates both sides, so every stored record needs a non-null Instance and
                ' AssemblyPath, or Equals throws a NullReferenceException.
                If loopPlugin.Instance.Name.Equals(pluginNameOrPath) Or loopPlugin.AssemblyPath.Equals(pluginNameOrPath) Then

                    lresult = loopPlugin
                    Exit For

                End If

            Next

            Return lresult

        End Function

    End Class


    Public Class PluginInstance

        Private _instance As IPlugin = Nothing
        Private _assemblyPath As String = Nothing
        Private _pluginConfiguration As PluginConfigDS = Nothing

        Public Property Instance() As IPlugin
            Get
                Return _instance
            End Get
            Set(ByVal Value As IPlugin)
                _instance = Value
            End Set
        End Property


        Public Property AssemblyPath() As String
            Get
                Return _assemblyPath
            End Get
            Set(ByVal Value As String)
                _assemblyPath = Value
            End Set
        End Property


        Public Property Configuration() As PluginConfigDS
            Get
                Return _pluginConfiguration
            End Get
            Set(ByVal Value As PluginConfigDS)
                _pluginConfiguration = Value
            End Set
        End Property

    End Class


End Namespace
