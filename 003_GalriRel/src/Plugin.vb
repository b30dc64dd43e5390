''' <summary>
''' Shared entry points for grouping horses that pass every call on to GrupoBroker. All methods
''' except GetGruposDelCaballo call its shared members.
''' </summary>
Public Class Plugin

  Public Shared Function GetGruposCombo(ByVal pFiltro As MGFiltro) As DataTable
    Return GrupoBroker.LeerGruposCombo(pFiltro)
  End Function

  Public Shared Function GetCaballosDelGrupo(ByVal pIdGrupo As Integer) As DataTable
    Return GrupoBroker.GetCaballosDelGrupo(pIdGrupo)
  End Function

  Public Shared Function GetListaDeCaballosDelGrupo(ByVal pIdGrupo As Integer) As Collection
    Return GrupoBroker.GetListaDeCaballosDelGrupo(pIdGrupo)
  End Function

  ''' <summary>
  ''' Goes through the BrokerMgr instance and calls GetGruposDelCaballos, unlike the direct shared
  ''' calls around it.
  ''' </summary>
  Public Shared Function GetGruposDelCaballo(ByVal pCaballo As String) As Collection
    Return BrokerMgr.GetInstance.BrokerGrupo.GetGruposDelCaballos(pCaballo)
  End Function

  Public Shared Sub SetGruposDelCaballo(ByVal pCaballo As String, pGrupos As Collection)
    GrupoBroker.SetGruposDelCaballo(pCaballo, pGrupos)
  End Sub

  Public Shared Sub DeleteCaballoDeGrupo(ByVal pCaballo As String, pGrupos As Integer)
    GrupoBroker.DeleteCaballoDeGrupo(pCaballo, pGrupos)
  End Sub

End Class
