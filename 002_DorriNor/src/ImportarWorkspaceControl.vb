' Checks whether a license file matches this machine and records the licensed user, and provides a
' SOAP client for a synchronization web service. CheckConfig.ValidateConfig reads CRIO.lic from
' the base folder and decodes it from Base64. It passes the bytes through DesEncripyt and parses
' the resulting text as XML. GetMatches then counts how many of four hardware identifiers in that
' XML equal the MachineConfiguration values, and only with more than two matches does
' SetUserParams pass the user id and name to ManagerBD. SynchroService exposes each remote
' operation as a blocking call plus a Begin/End pair, and every operation except VerificarEstado
' sends the user id.
Imports System.Xml
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
Imports DorriNor.CustomFolderDialog
Imports GalriRel
Imports System.Drawing.Drawing2D

''' <summary>
''' CheckConfig keeps no state between calls; each ValidateConfig call rereads the file and
''' recomputes the hardware matches from scratch.
''' </summary>
Public Class CheckConfig

    ''' <summary>
    ''' Returns True only when the file exists, is non-blank, decodes and parses as XML, and at
    ''' least three of four identifiers match; decoding and parsing failures are caught here and
    ''' turned into False rather than propagating.
    ''' </summary>
    Public Function ValidateConfig() As Boolean
        Dim strLicense As String
        Dim xDoc As XmlDocument = New XmlDocument
        ' A missing license file counts as invalid at once, before any decoding is tried.
        If (System.IO.File.Exists(System.IO.Path.Combine(MetodosShared.GetBaseFolder(), "CRIO.lic"))) Then
            ' The whole file is read as UTF-8 text, which must be a single Base64 string.
            Dim reader As StreamReader = New StreamReader(System.IO.Path.Combine(MetodosShared.GetBaseFolder(), "CRIO.lic"), System.Text.Encoding.UTF8)
            strLicense = reader.ReadToEnd()
        Else : Return False
        End If

        ' A file holding only whitespace skips decoding and falls through to the final False.
        If strLicense.Trim.Length > 0 Then
            Try
                ' Convert.FromBase64String throws FormatException on text that is not valid
                ' Base64; that, or any exception from DesEncripyt, lands in the Catch below and
                ' yields False. The returned string replaces strLicense and must be XML for
                ' LoadXml to succeed.
                strLicense = HelperFunctions.Encryption.RijndaelUtils.DesEncripyt(Convert.FromBase64String(strLicense), "{LICENSE-KEY-PLACEHOLDER}")
                xDoc.LoadXml(strLicense)
                ' Both statements after Then belong to the single-line If, so SetUserParams runs
                ' and True is returned only past the threshold. Greater than 2 means three of
                ' four: CPU, disk and board matching while the MAC differs gives 3 and is
                ' accepted, but only CPU and MAC matching gives 2 and is rejected. If
                ' SetUserParams throws, the Catch returns False even though its Finally has
                ' already called SetConfigUser.
                If Me.GetMatches(xDoc) > 2 Then SetUserParams(xDoc) : Return True
            Catch ex As Exception
                Return False
            End Try
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns how many of the four license identifiers equal this machine's values, from 0 to 4.
    ''' It returns 0 outright if config/val is missing or not "OK", if any one of the four id nodes
    ''' is missing, or if anything throws, so an incomplete document never earns partial credit.
    ''' </summary>
    Private Function GetMatches(ByVal xDoc As XmlDocument) As Integer
        ' One MachineConfiguration instance supplies all four values that the license nodes are
        ' compared against.
        Dim n As HelperFunctions.MachineConfiguration = New HelperFunctions.MachineConfiguration
        Try
            Dim matchedValues As Integer = 0
            Dim tempNode As XmlNode = xDoc.SelectSingleNode("config/val")
            If Not tempNode Is Nothing Then
                ' This text is compared untrimmed, unlike the id nodes below, so surrounding
                ' whitespace around the marker makes the check fail.
                If Not tempNode.InnerText = "OK" Then Return 0

            Else : Return 0
            End If
            ' Each of the four blocks follows one rule: a missing node ends the count with 0,
            ' while a present node that differs just adds nothing. Only the license side is
            ' trimmed; GetCPUId and the other getters are compared exactly as they return.
            tempNode = xDoc.SelectSingleNode("config/idC")
            If Not tempNode Is Nothing Then
                If tempNode.InnerText.Trim = n.GetCPUId Then matchedValues = matchedValues + 1
            Else : Return 0
            End If

            tempNode = xDoc.SelectSingleNode("config/idD")
            If Not tempNode Is Nothing Then
                ' A disk serial mismatch costs one point, but the license can still pass if the
                ' other three identifiers match.
                If tempNode.InnerText.Trim = n.GetDiskSerialNumber Then matchedValues = matchedValues + 1
            Else : Return 0
            End If

            tempNode = xDoc.SelectSingleNode("config/idB")
            If Not tempNode Is Nothing Then
                ' The board serial is checked third; the order of checks does not affect the
                ' count, only which missing node triggers the early 0.
                If tempNode.InnerText.Trim = n.GetMotherBoardSerialNumber Then matchedValues = matchedValues + 1
            Else : Return 0
            End If

            tempNode = xDoc.SelectSingleNode("config/idM")
            If Not tempNode Is Nothing Then
                ' The MAC address is the last of the four, so with all nodes present matchedValues
                ' ends between 0 and 4.
                If tempNode.InnerText.Trim = n.GetMACAddress Then matchedValues = matchedValues + 1
            Else : Return 0
            End If

            Return matchedValues
        Catch ex As Exception
            ' Any exception, including one thrown by a MachineConfiguration getter, counts as no
            ' matches and so fails validation.
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Reads config/idUser and config/user and hands them to ManagerBD; a node that is missing
    ''' leaves its value as an empty string.
    ''' </summary>
    Private Sub SetUserParams(ByVal xDoc As XmlDocument)
        Dim strId As String = ""
        Dim strUser As String = ""
        Try
            Dim tmpNode As XmlNode = xDoc.SelectSingleNode("config/idUser")
            Dim tmpNodeU As XmlNode = xDoc.SelectSingleNode("config/user")
            If Not tmpNode Is Nothing Then strId = tmpNode.InnerText
            If Not tmpNodeU Is Nothing Then strUser = tmpNodeU.InnerText
        Finally
            ' Sits in Finally so SetConfigUser is called even when a node lookup throws, using
            ' whatever was read so far (empty strings by default); the exception then still
            ' propagates to ValidateConfig, which returns False.
            ManagerBD.GetInstance.SetConfigUser(strId, strUser)
        End Try
    End Sub
End Class

Namespace WebAccessSynchronization

    ''' <summary>
    ''' SOAP client proxy: SoapHttpClientProtocol's Invoke, BeginInvoke and EndInvoke do the
    ''' serialization and transport, looking up each call by the method name string, which must
    ''' match the name of the proxy method carrying the SoapDocumentMethod attribute.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="SynchroServiceSoap", Namespace:="http://sync.example/")> _
    Public Class SynchroService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The endpoint comes from the appSettings key read below; when that key is absent a fixed
        ''' local default address is used, and callers can still change Url afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Dim urlSetting As String = System.Configuration.ConfigurationSettings.AppSettings("DorriNor.WebAccessSynchronization.SynchroService")
            If (Not (urlSetting Is Nothing)) Then
                Me.Url = (CType(IIf((Not (urlSetting Is Nothing)), urlSetting, ""), String) + "")
            Else
                Me.Url = "http://localhost:4143/CRIOSynchroService/SynchroService.asmx"
            End If
        End Sub

        ''' <summary>
        ''' Each operation comes in three forms: a blocking call, and a Begin/End pair for
        ''' asynchronous use. Arguments go to Invoke as a positional array, so its order must match
        ''' the parameter list; in wrapped literal style the parameter names also become the
        ''' request's XML element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/AgregarCaballos", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AgregarCaballos(ByVal idUsuario As String, ByVal dsCaballos As System.Data.DataSet) As Boolean
            ' results(0) holds the value the service returned; CType throws InvalidCastException
            ' if it is not a Boolean.
            Dim results() As Object = Me.Invoke("AgregarCaballos", New Object() {idUsuario, dsCaballos})
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Returns without waiting; the callback, if given, runs when the response arrives, and
        ''' asyncState comes back through the IAsyncResult.
        ''' </summary>
        Public Function BeginAgregarCaballos(ByVal idUsuario As String, ByVal dsCaballos As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AgregarCaballos", New Object() {idUsuario, dsCaballos}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Must receive the IAsyncResult from BeginAgregarCaballos; it blocks until that call
        ''' finishes and rethrows any error it hit.
        ''' </summary>
        Public Function EndAgregarCaballos(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Same request shape as AgregarCaballos: the user id followed by a DataSet, answered with
        ''' a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/AgregarAntecedentesSanitarios", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AgregarAntecedentesSanitarios(ByVal idUsuario As String, ByVal dsSanidad As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("AgregarAntecedentesSanitarios", New Object() {idUsuario, dsSanidad})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginAgregarAntecedentesSanitarios(ByVal idUsuario As String, ByVal dsSanidad As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AgregarAntecedentesSanitarios", New Object() {idUsuario, dsSanidad}, callback, asyncState)
        End Function

        Public Function EndAgregarAntecedentesSanitarios(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' The DataSet parameter is named dsSanidad here as well, and that name is what appears as
        ''' the element name in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/AgregarCompetencias", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AgregarCompetencias(ByVal idUsuario As String, ByVal dsSanidad As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("AgregarCompetencias", New Object() {idUsuario, dsSanidad})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginAgregarCompetencias(ByVal idUsuario As String, ByVal dsSanidad As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AgregarCompetencias", New Object() {idUsuario, dsSanidad}, callback, asyncState)
        End Function

        Public Function EndAgregarCompetencias(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Follows the same user-id-plus-DataSet pattern as the other Agregar calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/AgregarTareas", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AgregarTareas(ByVal idUsuario As String, ByVal dsTareas As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("AgregarTareas", New Object() {idUsuario, dsTareas})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginAgregarTareas(ByVal idUsuario As String, ByVal dsTareas As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AgregarTareas", New Object() {idUsuario, dsTareas}, callback, asyncState)
        End Function

        Public Function EndAgregarTareas(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' The byte array is sent as a base64Binary element, as the XmlElement attribute specifies,
        ''' and unlike the other Agregar calls this one returns a String. Its nine arguments must
        ''' keep this order in the Invoke array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/AgregarImagen", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AgregarImagen(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal imagen() As Byte, ByVal idUsuario As String, ByVal idImagen As String, ByVal idCaballo As String, ByVal ubicacion As String, ByVal nombre As String, ByVal secuencia As Integer, ByVal fecha As Date, ByVal comentario As String) As String
            Dim results() As Object = Me.Invoke("AgregarImagen", New Object() {imagen, idUsuario, idImagen, idCaballo, ubicacion, nombre, secuencia, fecha, comentario})
            Return CType(results(0), String)
        End Function

        Public Function BeginAgregarImagen(ByVal imagen() As Byte, ByVal idUsuario As String, ByVal idImagen As String, ByVal idCaballo As String, ByVal ubicacion As String, ByVal nombre As String, ByVal secuencia As Integer, ByVal fecha As Date, ByVal comentario As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array must list the same nine values in the same order as the
            ' synchronous AgregarImagen.
            Return Me.BeginInvoke("AgregarImagen", New Object() {imagen, idUsuario, idImagen, idCaballo, ubicacion, nombre, secuencia, fecha, comentario}, callback, asyncState)
        End Function

        Public Function EndAgregarImagen(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The only call returning an Integer; the number is whatever the service reports for the
        ''' given user id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/GetCantidadCaballos", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetCantidadCaballos(ByVal idUsuario As String) As Integer
            Dim results() As Object = Me.Invoke("GetCantidadCaballos", New Object() {idUsuario})
            Return CType(results(0), Integer)
        End Function

        Public Function BeginGetCantidadCaballos(ByVal idUsuario As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCantidadCaballos", New Object() {idUsuario}, callback, asyncState)
        End Function

        Public Function EndGetCantidadCaballos(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Integer)
        End Function

        ''' <summary>
        ''' The Eliminar calls send only the user id and report a Boolean; what gets removed for
        ''' that user is decided by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/EliminarCaballos", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function EliminarCaballos(ByVal idUsuario As String) As Boolean
            Dim results() As Object = Me.Invoke("EliminarCaballos", New Object() {idUsuario})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginEliminarCaballos(ByVal idUsuario As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarCaballos", New Object() {idUsuario}, callback, asyncState)
        End Function

        Public Function EndEliminarCaballos(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/EliminarImagenes", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function EliminarImagenes(ByVal idUsuario As String) As Boolean
            Dim results() As Object = Me.Invoke("EliminarImagenes", New Object() {idUsuario})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginEliminarImagenes(ByVal idUsuario As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarImagenes", New Object() {idUsuario}, callback, asyncState)
        End Function

        Public Function EndEliminarImagenes(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/EliminarAntecedentesSanitarios", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function EliminarAntecedentesSanitarios(ByVal idUsuario As String) As Boolean
            Dim results() As Object = Me.Invoke("EliminarAntecedentesSanitarios", New Object() {idUsuario})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginEliminarAntecedentesSanitarios(ByVal idUsuario As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarAntecedentesSanitarios", New Object() {idUsuario}, callback, asyncState)
        End Function

        Public Function EndEliminarAntecedentesSanitarios(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/EliminarCompetencias", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function EliminarCompetencias(ByVal idUsuario As String) As Boolean
            Dim results() As Object = Me.Invoke("EliminarCompetencias", New Object() {idUsuario})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginEliminarCompetencias(ByVal idUsuario As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarCompetencias", New Object() {idUsuario}, callback, asyncState)
        End Function

        Public Function EndEliminarCompetencias(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/EliminarTareas", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function EliminarTareas(ByVal idUsuario As String) As Boolean
            Dim results() As Object = Me.Invoke("EliminarTareas", New Object() {idUsuario})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginEliminarTareas(ByVal idUsuario As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarTareas", New Object() {idUsuario}, callback, asyncState)
        End Function

        Public Function EndEliminarTareas(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' EliminarSignosVitales is the last of the single-argument Eliminar calls and has the same
        ''' user-id-only request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/EliminarSignosVitales", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function EliminarSignosVitales(ByVal idUsuario As String) As Boolean
            Dim results() As Object = Me.Invoke("EliminarSignosVitales", New Object() {idUsuario})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginEliminarSignosVitales(ByVal idUsuario As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarSignosVitales", New Object() {idUsuario}, callback, asyncState)
        End Function

        Public Function EndEliminarSignosVitales(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' The only operation with no arguments; New Object(-1) {} is a zero-length array, since
        ''' Invoke still needs an array when nothing is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sync.example/VerificarEstado", RequestNamespace:="http://sync.example/", ResponseNamespace:="http://sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function VerificarEstado() As Boolean
            Dim results() As Object = Me.Invoke("VerificarEstado", New Object(-1) {})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginVerificarEstado(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("VerificarEstado", New Object(-1) {}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Like every End method here, it must be given the IAsyncResult from the matching Begin
        ''' call.
        ''' </summary>
        Public Function EndVerificarEstado(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

    End Class

End Namespace
