''' <summary>
''' Base for the per-entity brokers that move a persistent object to and from its table. Subclasses
''' supply the table operations in the first region. The public methods here choose which operation
''' runs and turn the outcome into a Boolean result for callers.
''' </summary>
Public MustInherit Class Broker
#Region "Metodos Protegidos a Sobrescribir"
  Protected MustOverride Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
  Protected MustOverride Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
  Protected MustOverride Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
  Protected MustOverride Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
  Public MustOverride Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
#End Region


#Region "Constructores"
  Public Sub New()
  End Sub
#End Region

#Region "Metodos Públicos a Sobreescribir"
  ''' <summary>
  ''' Returns True when a write is issued. Returns False, with nothing written, when ExisteEnBD
  ''' reports the object as present. An oid of "Indefinido" or a true YaTieneOID leads to an insert,
  ''' and any other oid leads to an update.
  ''' </summary>
  Public Overridable Function CrearActualizarRegistro(ByVal obj As ObjetoPersistente) As Boolean
    CrearActualizarRegistro = True
    If obj.oid = "Indefinido" Then
      If Not ExisteEnBD(obj) Then
        InsertObjetoEnTabla(obj)
      Else
        CrearActualizarRegistro = False
      End If
    Else
      If obj.YaTieneOID Then
        If Not ExisteEnBD(obj) Then
          InsertObjetoEnTabla(obj)
        Else
          CrearActualizarRegistro = False
        End If
      Else
        If Not ExisteEnBD(obj) Then
          UpdateObjetoEnTabla(obj)
        Else
          CrearActualizarRegistro = False
        End If
      End If
    End If
  End Function

  ''' <summary>
  ''' Always returns True once TablaAObjeto returns. A failure inside it reaches the caller as an
  ''' exception, not as False.
  ''' </summary>
  Public Overridable Function LeerRegistro(ByVal obj As ObjetoPersistente) As Boolean
    TablaAObjeto(obj)
    LeerRegistro = True
  End Function

  ''' <summary>
  ''' The result is whatever the subclass's delete reports.
  ''' </summary>
  Public Function EliminarRegistro(ByVal obj As ObjetoPersistente) As Boolean
    EliminarRegistro = DeleteObjetoDeTabla(obj)
  End Function

#End Region

End Class
