' Holds per-user options as public fields on a UserSettingsBase subclass; both constructors assign
' the same defaults to every field, and one also passes a storage option to the base class.
Option Strict Off
Option Explicit On 

Imports System
Imports System.IO.IsolatedStorage
Imports vbUserSettings

Public Class dorriNorSettings
    Inherits vbUserSettings.UserSettingsBase

#Region "Default instance"

    Public Sub New()
        Idioma = "Español"
        ' The counter is stored only in the form returned by MetodosShared.encriptoTexto, so its
        ' default is the encoded form of "-1".
        Contador = MetodosShared.encriptoTexto("-1")
        GeneracionArbol = 3
        VerFactorX = False
        SimboloMoneda = "$"
        NombreEstadoCustom1 = "EstadoCustom1"
        NombreEstadoCustom2 = "EstadoCustom2"
        ' A .NET custom date format, so 9 March 2024 would display as "09/03/2024".
        FormatoFecha = "dd/MM/yyyy"
        NombreCategoría = ""
        MostrarCategoriaEnPedigrees = False
        MostrarToolTips = True
        DiasEntreHerrajes = 30
        CustomReportFootertext = ""
    End Sub

    ''' <summary>
    ''' Each constructor repeats the full default list, so a default added or changed in one must be
    ''' matched in the other.
    ''' </summary>
    Public Sub New(ByVal StorageOption As UserStorageOption)
        MyBase.New(StorageOption)


        Idioma = "Español"
        Contador = MetodosShared.encriptoTexto("-1")
        GeneracionArbol = 3
        VerFactorX = False
        SimboloMoneda = "$"
        NombreEstadoCustom1 = "EstadoCustom1"
        NombreEstadoCustom2 = "EstadoCustom2"
        FormatoFecha = "dd/MM/yyyy"
        NombreCategoría = ""
        MostrarCategoriaEnPedigrees = False
        MostrarToolTips = True
        DiasEntreHerrajes = 30
        CustomReportFootertext = ""

    End Sub

#End Region

#Region "Userproperties"
    Public Idioma As String
    Public Contador As String
    Public GeneracionArbol As Integer
    Public VerFactorX As Boolean
    Public SimboloMoneda As String
    Public NombreEstadoCustom1 As String
    Public NombreEstadoCustom2 As String
    Public FormatoFecha As String
    Public NombreCategoría As String
    Public MostrarCategoriaEnPedigrees As Boolean
    Public MostrarToolTips As Boolean
    Public DiasEntreHerrajes As Integer
    Public CustomReportFootertext As String

#End Region

End Class
