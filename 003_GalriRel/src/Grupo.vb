' Holds a named group keyed by a string oid and manages which oidCaballo keys belong to it. Some
' reads and writes go through the broker instance from BrokerMgr (GetGrupos, GetGruposDelCaballo,
' AddCaballo). The others are called directly on the GrupoBroker type name.
Imports System.Data.SqlClient
Public Class Grupo
    Inherits ObjetoPersistente


    Private _nombre As String = ""
    Private _descripcion As String = ""

#Region "Constructores"
    Public Sub New()
    End Sub
    Public Sub New(ByVal oidGrupo As String)
        MyBase.New()
        Me.oid = oidGrupo
    End Sub
#End Region
#Region "Metodos Redefinidos"
#End Region
#Region "Propiedades de la Clase"
    Public Property oidGrupo() As String
        Get
            Return Me.oid
        End Get
        Set(ByVal Value As String)
            Me.oid = Value
        End Set
    End Property
    Public Property Nombre() As String
        Get
            Return Me._nombre
        End Get
        Set(ByVal Value As String)
            Me._nombre = Value
        End Set
    End Property
    Public Property Descripcion() As String
        Get
            Return Me._descripcion
        End Get
        Set(ByVal Value As String)
            Me._descripcion = Value
        End Set
    End Property
    ''' <summary>
    ''' Joins name and description; for example, "A" and "B" give "A - B".
    ''' </summary>
    Public Overrides Function toString() As String

        Return Me._nombre.ToString + " - " + Me._descripcion

    End Function
#End Region
    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance().BrokerGrupo
    End Function
    Public Shared Function GetGrupos(ByVal pFiltro As MGFiltro) As Collection
        Return BrokerMgr.GetInstance().BrokerGrupo.Leer(pFiltro)
    End Function
    Public Shared Function GetGruposCombo(ByVal pFiltro As MGFiltro) As DataTable
        ' Called on the GrupoBroker type itself rather than on the BrokerMgr instance.
        Return GrupoBroker.LeerGruposCombo(pFiltro)
    End Function
    Public Shared Function GetCaballosDelGrupo(ByVal pIdGrupo As Int32) As DataTable
        Return GrupoBroker.GetCaballosDelGrupo(pIdGrupo)
    End Function
    Public Shared Function GetListaDeCaballosDelGrupo(ByVal pIdGrupo As Int32) As Collection
        Return GrupoBroker.GetListaDeCaballosDelGrupo(pIdGrupo)
    End Function
    Public Shared Function GetGruposDelCaballo(ByVal pCaballo As String) As Collection
        Return BrokerMgr.GetInstance().BrokerGrupo.GetGruposDelCaballos(pCaballo)
    End Function
    Public Shared Sub SetGruposDelCaballo(ByVal pCaballo As String, ByVal pGrupos As Collection)
        ' Passes the whole Collection on; how existing memberships are treated is left to
        ' GrupoBroker.
        GrupoBroker.SetGruposDelCaballo(pCaballo, pGrupos)
    End Sub
    Public Shared Sub DeleteCaballoDeGrupo(ByVal pCaballo As String, ByVal pGrupos As Int32)
        GrupoBroker.DeleteCaballoDeGrupo(pCaballo, pGrupos)
    End Sub

    Public Sub AddCaballo(ByVal oidCaballo As String)
        ' CInt parses the group's oid, so an oid such as "abc" throws InvalidCastException before
        ' the broker is called.
        Dim aux As Int32 = CInt(Me.oidGrupo)
        BrokerMgr.GetInstance.BrokerGrupo.AddCaballo(oidCaballo, aux)
    End Sub

End Class
