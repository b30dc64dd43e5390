' Discovers plugin assemblies in a folder and creates an object from each public, non-abstract
' type that implements an interface named IPlugin. It keeps only plugins that are free or tied to
' the current buyer's client ID, storing them in colAvailablePlugins. Each kept plugin receives
' its own new HostServices as host. Through that host it asks for horse, image, competition and
' training data, the plugin database connection, and the breeder's name and logo. FindPlugins
' replaces the list on each call, and ClosePlugins disposes every listed instance before emptying
' the list.
Imports System.IO
Imports System.Reflection
Imports DorriNor.PluginTypes
Imports GalriRel
Imports System.Data.OleDb

Public Class HostServices
    Implements PluginInterfaces.IPluginHost

#Region "Constructor"

    Public Sub New()
        MyBase.New()
    End Sub
#End Region

    Private colAvailablePlugins As New PluginTypes.AvailablePlugins
    Private conexion As OleDbConnection

    Public Property AvailablesPlugins() As PluginTypes.AvailablePlugins
        Get
            Return colAvailablePlugins

        End Get
        Set(ByVal Value As PluginTypes.AvailablePlugins)

            colAvailablePlugins = Value

        End Set
    End Property

    Public Sub FindPlugins(ByVal path As String) Implements PluginInterfaces.IPluginHost.FindPlugins

        ' Clearing first makes each scan replace the list rather than add to it; call ClosePlugins
        ' beforehand to dispose the earlier instances.
        colAvailablePlugins.Clear()

        'get a list of files in the given directory
        Dim theFileInfo As FileInfo
        Dim theFile As String
        For Each theFile In Directory.GetFiles(path)
            theFileInfo = New FileInfo(theFile)
            ' GetFiles lists only the top folder, and Equals is ordinal and case-sensitive, so
            ' files named like Plugin.DLL, or DLLs in subfolders, are not loaded.
            If theFileInfo.Extension.Equals(".dll") Then
                'list this file as a plugin
                AddPlugin(theFile)
            End If
        Next

    End Sub

    Public Sub ClosePlugins() Implements PluginInterfaces.IPluginHost.ClosePlugins

        ' Dispose is called on each Instance without a null check, so every entry must still hold
        ' its plugin object.
        For Each pluginInstant As PluginInstance In colAvailablePlugins
            pluginInstant.Instance.Dispose()
            pluginInstant.Instance = Nothing
        Next
        colAvailablePlugins.Clear()

    End Sub

    Private Sub AddPlugin(ByVal FileName As String)

        ' LoadFrom is outside the Try, so a file that cannot be loaded raises its exception to the
        ' caller of FindPlugins and ends the scan of the remaining files.
        Dim pluginAssembly As Assembly = Assembly.LoadFrom(FileName)

        ' Any failure below is swallowed: plugins this assembly already added stay in the list,
        ' and its remaining types are skipped.
        Try

            For Each pluginType As Type In pluginAssembly.GetTypes
                If pluginType.IsPublic And Not pluginType.IsAbstract Then
                    ' The case-insensitive lookup matches by simple name, so the CType below can
                    ' still fail for an unrelated interface called IPlugin, which ends this
                    ' assembly's scan through the Catch.
                    Dim typeInterface As Type = pluginType.GetInterface("IPlugin", True)
                    If Not typeInterface Is Nothing Then
                        'plugin found, create iinstance and setup host
                        Dim pPluginTemp As New PluginInstance
                        pPluginTemp.AssemblyPath = FileName
                        pPluginTemp.Instance = _
                        CType(Activator.CreateInstance(pluginAssembly.GetType(pluginType.ToString)), _
                        PluginInterfaces.IPlugin)

                        'add the new plugin
                        If pPluginTemp.Instance.IsFree OrElse pPluginTemp.Instance.GetIdCliente = MetodosShared.DatosComprador.IDCliente Then

                            ' Only plugins that report IsFree, or whose GetIdCliente equals the
                            ' buyer's IDCliente, get here. Each gets its own new HostServices, set
                            ' before Initialize so the plugin can call back during it, and its
                            ' configuration is read afterwards.
                            pPluginTemp.Instance.Host = New HostServices
                            pPluginTemp.Instance.Initialize()
                            'cargar la configuración del plugin
                            pPluginTemp.Configuration = pPluginTemp.Instance.GetPluginConfig
                            'agregar a la coleccion de plugins
                            colAvailablePlugins.Add(pPluginTemp)
                        End If
                    End If
                    typeInterface = Nothing
                End If
            Next
        Catch ex As Exception
            Dim Message As String = ""
        End Try
        pluginAssembly = Nothing
    End Sub

#Region "Métodos a implementar"

    Public Function GetCaballos(ByVal pFiltro As String) As DataSet Implements PluginInterfaces.IPluginHost.GetCaballos
        Return CCaballo.GetDatasetCaballos(pFiltro)
    End Function

    Public Function GetCaballoSeleccionado() As String Implements PluginInterfaces.IPluginHost.GetCaballoSeleccionado
        ' Returns an empty string rather than Nothing when no horse is selected, so plugins always
        ' receive a string.
        If MetodosShared.idCaballoSeleccionadoPlugin Is Nothing Then Return ""
        Return MetodosShared.idCaballoSeleccionadoPlugin
    End Function

    Public Function GetImagenesDeUnCaballos(ByVal pIdCaballo As String) As DataSet Implements PluginInterfaces.IPluginHost.GetImagenesDeUnCaballos
        Dim pFiltro As New MGFiltro
        ' Each per-horse query here uses the single condition oidC equal to the given horse ID,
        ' then passes it to its data class.
        pFiltro.agregarCondicion("oidC", MGFiltro.Operador.Igual, pIdCaballo)
        Return CImagen.GetDSImagenes(pFiltro)
    End Function

    Public Function GetCompetencias(ByVal pIdCaballo As String) As DataSet Implements PluginInterfaces.IPluginHost.GetCompetencias
        Dim pFiltro As New MGFiltro
        pFiltro.agregarCondicion("oidC", MGFiltro.Operador.Igual, pIdCaballo)
        Return CCompetencia.GetDatasetCompetencias(pFiltro)
    End Function

    Public Function GetEntrenamientos(ByVal pIdCaballo As String) As DataSet Implements PluginInterfaces.IPluginHost.GetEntrenamientos
        Dim pFiltro As New MGFiltro
        pFiltro.agregarCondicion("oidC", MGFiltro.Operador.Igual, pIdCaballo)
        Return CEntrenamiento.GetDSEntrenamientos(pFiltro)
    End Function

    Public Function GetServicios(ByVal pIdCaballo As String) As DataSet Implements PluginInterfaces.IPluginHost.GetServicios
        Return Nothing
    End Function

    Public Function GetSesionesResistencia(ByVal pIdEntrenamiento As String) As DataSet Implements PluginInterfaces.IPluginHost.GetSesionesResistencia
        Return Nothing
    End Function

    Public Function GetSesionesRienda(ByVal pIdEntrenamiento As String) As DataSet Implements PluginInterfaces.IPluginHost.GetSesionesRienda
        Return Nothing
    End Function

    Public Function GetAntecedentesSanitarios(ByVal pIdCaballo As String) As DataSet Implements PluginInterfaces.IPluginHost.GetAntecedentesSanitarios
        Return Nothing
    End Function

    Public Sub AgregarTareaRecordatorio(ByVal pIdCaballos As Collection) Implements PluginInterfaces.IPluginHost.AgregarTareaRecordatorio
        Try

        Catch ex As Exception

            Return

        End Try
    End Sub

    Public Function GetConexionBD() As OleDbConnection Implements PluginInterfaces.IPluginHost.GetConexionBD
        Try
            Return ManagerBD.GetInstance.GetPluginDBConnection()
        Catch ex As Exception
            ' On failure the message is shown and Nothing is returned, so plugins must check the
            ' connection before using it.
            MsgBox("Plugin Error: " & ex.Message)
        End Try
        Return Nothing
    End Function

    Public Function GetLogoCriador() As System.Drawing.Image Implements PluginInterfaces.IPluginHost.GetLogoCriador

        ' The logo and the name come from the buyer data held in MetodosShared rather than from a
        ' database query.
        Return MetodosShared.DatosComprador.GetImagenCabañaVertical

    End Function

    Public Function GetNombreCriador() As String Implements PluginInterfaces.IPluginHost.GetNombreCriador
        Return MetodosShared.DatosComprador.GetNombreCabaña
    End Function

#End Region

End Class
