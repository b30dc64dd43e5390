''' <summary>
''' What the program offers a plug-in: the horses and their data, the plug-in database and the
''' breeder's name and logo. Per-horse calls take the horse's oid.
''' </summary>
Public Interface IPluginHost
    Sub FindPlugins(ByVal path As String)
    Sub ClosePlugins()
    Function GetCaballos(ByVal pFiltro As String) As DataSet
    Function GetCaballoSeleccionado() As String
    Function GetImagenesDeUnCaballos(ByVal pIdCaballo As String) As DataSet
    Function GetCompetencias(ByVal pIdCaballo As String) As DataSet
    Function GetEntrenamientos(ByVal pIdCaballo As String) As DataSet
    Function GetServicios(ByVal pIdCaballo As String) As DataSet
    Function GetSesionesResistencia(ByVal pIdEntrenamiento As String) As DataSet
    Function GetSesionesRienda(ByVal pIdEntrenamiento As String) As DataSet
    Function GetAntecedentesSanitarios(ByVal pIdCaballo As String) As DataSet
    Sub AgregarTareaRecordatorio(ByVal pIdCaballos As Collection)
    Function GetConexionBD() As OleDb.OleDbConnection
    Function GetLogoCriador() As Image
    Function GetNombreCriador() As String
End Interface
