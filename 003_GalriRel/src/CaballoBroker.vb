Option Strict Off
Option Explicit On

Imports System.Data.OleDb

''' <summary>
''' Maps CCaballo objects to and from the Caballos table through OleDb commands on the connection
''' that ManagerBD hands out. The overrides supply the load, delete, insert, update and
''' duplicate-check steps of Broker. The public methods return either raw DataSets or Collections of
''' CCaballo keyed by oid. Objects are filled from rows by RowToObjeto. Writes turn the marker
''' "Indefinido" and missing references into DBNull, and RowToObjeto maps those NULLs back, so a
''' saved horse reads back the same way.
''' </summary>
Public Class CaballoBroker
    Inherits Broker

    Public Sub New()
        MyBase.New()
    End Sub


#Region "Metodos y funciones"
#Region "Brokerados"
    'Cargo un Caballo desde la tabla Caballos con su oid    
    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        ' With Option Strict Off this is an implicit narrowing cast, so passing an
        ' ObjetoPersistente that is not a CCaballo throws InvalidCastException at run time; the
        ' other overrides cast the same way.
        Dim objCaballo As CCaballo = obj

        Dim comm As New OleDbCommand()
        Dim ssql As New System.Text.StringBuilder()
        ' Fill opens and closes the connection itself when it is closed, so this read does not
        ' depend on ManagerBD's connection being open.
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        ssql.Append("SELECT * FROM Caballos WHERE oidCaballo = @oidCaballo ")
        comm.CommandText() = ssql.ToString()
        comm.Parameters.Add("@oidCaballo", objCaballo.oid)
        Dim dt As New DataTable()
        Dim da As New OleDbDataAdapter(comm)
        da.Fill(dt)

        ' Only an exact single match is copied; zero rows leave the object as it was, with no
        ' error raised.
        If dt.Rows.Count() = 1 Then
            Me.RowToObjeto(dt.Rows(0), objCaballo)
        End If

    End Sub

    'Borra el Caballo de la tabla Caballos
    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim objCaballo As CCaballo = obj

        Dim comm As New OleDbCommand()
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        ' One parameter serves both statements below, because each has a single placeholder in the
        ' same position.
        comm.Parameters.Add("@oidCaballo", objCaballo.oid)

        ' Feeding links are removed first, so no CaballoAlimentacion row is left naming a horse
        ' that the next statement deletes. ExecuteNonQuery, unlike Fill, needs the ManagerBD
        ' connection to be open already.
        comm.CommandText() = "DELETE FROM CaballoAlimentacion WHERE oidCaballo = @oidCaballo"
        comm.ExecuteNonQuery() 'Existia Alimentacion asociada

        comm.CommandText() = "DELETE FROM Caballos WHERE oidCaballo = @oidCaballo "
        comm.ExecuteNonQuery()
        ' Returns True whenever both statements finish; a failure surfaces as an exception instead
        ' of False.
        Return True


    End Function

    ''' <summary>
    ''' Inserts a new row for the horse, giving it an oid first if it has none.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim objCaballo As CCaballo = obj

        Dim comm As New OleDbCommand()
        Dim ssql As New System.Text.StringBuilder()
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        ' OleDb binds parameters by position, not by name, so the order of the Add calls below
        ' must follow the order of the placeholders in VALUES; the names passed to Add only
        ' document intent.
        ssql.Append("INSERT INTO Caballos ")
        ssql.Append("          ( oidCaballo ,  Nombre ,  Nacimiento ,  Sexo ,  Pelo ,  RP ,  BU ,  Generacion ,  oidPropietario ,  oidCriador,  " & _
        " Cabaña ,  Localidad ,  Comentario ,  oidMadre ,  oidPadre ,  Muerto ,  FechaMuerto ,  ComentMuerto ,  Castrado ,  ComentCastrado ,  Vendido ,  FechaVendido,  " & _
        " ComentVendido ,  Domado ,  Domador ,  Preñada ,  Inscripto ,  EstadoCustom1 ,  FechaEstadoCustom1 ,  ComentEstadoCustom1 ,  EstadoCustom2 ,  FechaEstadoCustom2 ," & _
        "  ComentEstadoCustom2 ,  SeñaCabeza ,  SeñaCuerpo ,  SeñaPatas ,  Raza ,  RegistroADN ,  Asociacion ,  InfoRRGG ,  Activo ,  Sincronizable ,  idCategoria ,  Microchip ) ")
        ssql.Append("VALUES    (@oidCaballo , @Nombre , @Nacimiento , @Sexo , @Pelo , @RP , @BU , @Generacion , @oidPropietario , @oidCriador , " & _
                                      "@Cabaña , @Localidad , @Comentario , @oidMadre , @oidPadre , @Muerto , @FechaMuerto , " & _
                                      "@ComentMuerto , @Castrado , @ComentCastrado , @Vendido , @FechaVendido , @ComentVendido , @Domado , " & _
                                      "@Domador , @Preñada , @Inscripto , @EstadoCustom1 , @FechaEstadoCustom1 , @ComentEstadoCustom1 , " & _
                                      "@EstadoCustom2 , @FechaEstadoCustom2 , @ComentEstadoCustom2 , @SeñaCabeza , @SeñaCuerpo , @SeñaPatas , " & _
                                      "@Raza , @RegistroADN , @Asociacion , @InfoRRGG , @Activo , @Sincronizable , @idCategoria , @Microchip )")

        comm.CommandText() = ssql.ToString()
        'Necesito el OID ANTES de guardar en la BD
        If Not objCaballo.YaTieneOID Then
            ' The oid is the prefix "Caballo" followed by the number from ManagerBD, so a returned
            ' 57 gives "Caballo57". It is set on the object itself, so the caller holds the new
            ' key after the insert.
            objCaballo.oid = "Caballo" & ManagerBD.GetInstance().GetOID()
        Else
            'Simplemente para debuguear.
        End If
        ' Building the parameters and executing both sit inside the Try, so any failure is
        ' rethrown with the "Problemas al guardar Caballo" message and the original exception as
        ' inner.
        Try
            comm.Parameters.Add("@oidCaballo", objCaballo.oid)
            comm.Parameters.Add("@Nombre", objCaballo.Nombre)
            ' An unset Nacimiento, equal to its type's default, is stored as NULL; RowToObjeto
            ' turns NULL back into Nothing.
            If objCaballo.Nacimiento = Nothing Then
                comm.Parameters.Add("@Nacimiento", DBNull.Value)
            Else
                comm.Parameters.Add("@Nacimiento", objCaballo.Nacimiento)
            End If

            comm.Parameters.Add("@Sexo", objCaballo.Sexo)
            comm.Parameters.Add("@Pelo", objCaballo.Pelo)
            comm.Parameters.Add("@RP", objCaballo.RP)
            comm.Parameters.Add("@BU", objCaballo.BU)
            comm.Parameters.Add("@Generacion", objCaballo.Preparatorio)
            ' "Indefinido" is the in-memory marker for no owner or breeder; it becomes NULL here,
            ' and RowToObjeto maps NULL back to "Indefinido".
            If objCaballo.Propietario = "Indefinido" Then
                comm.Parameters.Add("@oidPropietario", DBNull.Value)
            Else
                comm.Parameters.Add("@oidPropietario", objCaballo.Propietario)
            End If
            If objCaballo.Criador = "Indefinido" Then
                comm.Parameters.Add("@oidCriador", DBNull.Value)
            Else
                comm.Parameters.Add("@oidCriador", objCaballo.Criador)
            End If
            comm.Parameters.Add("@Cabaña", objCaballo.Cabaña)
            comm.Parameters.Add("@Localidad", objCaballo.Localidad)
            comm.Parameters.Add("@Comentario", objCaballo.Descripcion)
            ' Parents are stored by oid only; a missing parent object becomes NULL.
            If objCaballo.Madre Is Nothing Then
                comm.Parameters.Add("@oidMadre", DBNull.Value)
            Else
                comm.Parameters.Add("@oidMadre", objCaballo.Madre.oid)
            End If
            If objCaballo.Padre Is Nothing Then
                comm.Parameters.Add("@oidPadre", DBNull.Value)
            Else
                comm.Parameters.Add("@oidPadre", objCaballo.Padre.oid)
            End If
            comm.Parameters.Add("@Muerto", objCaballo.EstaMuerto)
            ' The death and sale dates and comments are passed as they are, with no NULL mapping
            ' like the one used for Nacimiento.
            comm.Parameters.Add("@FechaMuerto", objCaballo.FechaMuerto)
            comm.Parameters.Add("@ComentMuerto", objCaballo.ComentarioMuerto)
            comm.Parameters.Add("@Castrado", objCaballo.EstaCastrado)
            comm.Parameters.Add("@ComentCastrado", objCaballo.ComentarioCastrado)
            comm.Parameters.Add("@Vendido", objCaballo.EstaVendido)
            comm.Parameters.Add("@FechaVendido", objCaballo.FechaVendido)
            comm.Parameters.Add("@ComentVendido", objCaballo.ComentarioVendido)
            comm.Parameters.Add("@Domado", objCaballo.EstaDomado)
            comm.Parameters.Add("@Domador", objCaballo.Domador)
            comm.Parameters.Add("@Preñada", objCaballo.EstaPreñada)
            comm.Parameters.Add("@Inscripto", objCaballo.EstaInscripto)
            ' Because binding is positional, these three bind to the EstadoCustom1 placeholders
            ' and the next three to the EstadoCustom2 placeholders, whatever names are passed.
            comm.Parameters.Add("@EstadoCustom1", objCaballo.EstaCustom1)
            comm.Parameters.Add("@FechaEstadoCustom1", objCaballo.FechaEstadoCustom1)
            comm.Parameters.Add("@ComentEstadoCustom1", objCaballo.ComentarioEstadoCustom1)
            comm.Parameters.Add("@EstadoCustom1", objCaballo.EstaCustom2)
            comm.Parameters.Add("@FechaEstadoCustom1", objCaballo.FechaEstadoCustom2)
            comm.Parameters.Add("@ComentEstadoCustom1", objCaballo.ComentarioEstadoCustom2)
            comm.Parameters.Add("@SeñaCabeza", objCaballo.SeñasCabeza)
            comm.Parameters.Add("@SeñaCuerpo", objCaballo.SeñasCuerpo)
            comm.Parameters.Add("@SeñaPatas", objCaballo.SeñasPatas)
            comm.Parameters.Add("@Raza", objCaballo.Raza)
            comm.Parameters.Add("@RegistroADN", objCaballo.RegistroADN)
            comm.Parameters.Add("@Asociacion", objCaballo.Asociacion)
            comm.Parameters.Add("@InfoRRGG", objCaballo.InformacionDeRRGG)
            comm.Parameters.Add("@Activo", objCaballo.EstaActivo)
            comm.Parameters.Add("@Sincronizable", objCaballo.EsSincronizable)
            ' Only the category id is persisted; a missing category becomes NULL.
            If objCaballo.Categoria Is Nothing Then
                comm.Parameters.Add("@idCategoria", DBNull.Value)
            Else
                comm.Parameters.Add("@idCategoria", objCaballo.Categoria.idCategoria)
            End If
            comm.Parameters.Add("@Microchip", objCaballo.Microchip)
            comm.ExecuteNonQuery()
        Catch e As Exception
            Throw New Exception("Problemas al guardar Caballo: " & e.Message, e)
        End Try
    End Sub


    ''' <summary>
    ''' Rewrites every column except oidCaballo in the row whose oid matches the object.
    ''' </summary>
    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim objCaballo As CCaballo = obj

        Dim comm As New OleDbCommand()
        Dim ssql As New System.Text.StringBuilder()
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        ssql.Append("UPDATE Caballos ")
        ssql.Append("SET   Nombre = @Nombre , Nacimiento = @Nacimiento , Sexo = @Sexo , oidCriador = @oidCriador,")
        ssql.Append("      Pelo = @Pelo , RP = @RP, BU = @BU , Generacion = @Generacion , oidPropietario = @oidPropietario ,")
        ssql.Append("      Cabaña = @Cabaña, Localidad = @Localidad , Comentario = @Comentario , oidMadre = @oidMadre , ")
        ssql.Append("      oidPadre = @oidPadre, Muerto = @Muerto , FechaMuerto = @FechaMuerto , ComentMuerto = @ComentMuerto ,")
        ssql.Append("      Castrado = @Castrado , ComentCastrado = @ComentCastrado , Vendido = @Vendido ,")
        ssql.Append("      FechaVendido = @FechaVendido, ComentVendido = @ComentVendido, ")
        ssql.Append("      Domado = @Domado , Domador = @Domador , Preñada = @Preñada , Inscripto = @Inscripto ,")
        ssql.Append("      EstadoCustom1 = @EstadoCustom1 , FechaEstadoCustom1 = @FechaEstadoCustom1 , ComentEstadoCustom1 = @ComentEstadoCustom1 , ")
        ssql.Append("      EstadoCustom2 = @EstadoCustom2 , FechaEstadoCustom2 = @FechaEstadoCustom2 , ComentEstadoCustom2 = @ComentEstadoCustom2 , ")
        ssql.Append("      SeñaCabeza = @SeñaCabeza , SeñaCuerpo = @SeñaCuerpo, SeñaPatas = @SeñaPatas , ")
        ssql.Append("      Raza = @Raza, RegistroADN = @RegistroADN, Asociacion = @Asociacion, InfoRRGG = @InfoRRGG, ")
        ssql.Append("      Activo = @Activo, Sincronizable = @Sincronizable, idCategoria = @idCategoria, Microchip = @Microchip ")
        ssql.Append("WHERE oidCaballo = @oidCaballo")

        ' As in the insert, parameters are bound by position. oidCriador is added right after Sexo
        ' because that is where it sits in the SET list, and the oid is added last for the WHERE
        ' clause.
        comm.CommandText() = ssql.ToString()

        With objCaballo
            comm.Parameters.Add("@Nombre", .Nombre)
            If .Nacimiento = Nothing Then
                comm.Parameters.Add("@Nacimiento", DBNull.Value)
            Else
                comm.Parameters.Add("@Nacimiento", .Nacimiento)
            End If
            comm.Parameters.Add("@Sexo", .Sexo)
            If .Criador = "Indefinido" Then
                comm.Parameters.Add("@oidCriador", DBNull.Value)
            Else
                comm.Parameters.Add("@oidCriador", .Criador)
            End If
            comm.Parameters.Add("@Pelo", .Pelo)
            comm.Parameters.Add("@RP", .RP)
            comm.Parameters.Add("@BU", .BU)
            comm.Parameters.Add("@Generacion", .Preparatorio)
            If .Propietario = "Indefinido" Then
                comm.Parameters.Add("@oidPropietario", DBNull.Value)
            Else
                comm.Parameters.Add("@oidPropietario", .Propietario)
            End If
            comm.Parameters.Add("@Cabaña", .Cabaña)
            comm.Parameters.Add("@Localidad", .Localidad)
            comm.Parameters.Add("@Comentario", .Descripcion)
            If .Madre Is Nothing Then
                comm.Parameters.Add("@oidMadre", DBNull.Value)
            Else
                comm.Parameters.Add("@oidMadre", .Madre.oid)
            End If
            If .Padre Is Nothing Then
                comm.Parameters.Add("@oidPadre", DBNull.Value)
            Else
                comm.Parameters.Add("@oidPadre", .Padre.oid)
            End If
            comm.Parameters.Add("@Muerto", .EstaMuerto)
            comm.Parameters.Add("@FechaMuerto", .FechaMuerto)
            comm.Parameters.Add("@ComentMuerto", .ComentarioMuerto)
            comm.Parameters.Add("@Castrado", .EstaCastrado)
            comm.Parameters.Add("@ComentCastrado", .ComentarioCastrado)
            comm.Parameters.Add("@Vendido", .EstaVendido)
            comm.Parameters.Add("@FechaVendido", .FechaVendido)
            comm.Parameters.Add("@ComentVendido", .ComentarioVendido)
            comm.Parameters.Add("@Domado", .EstaDomado)
            comm.Parameters.Add("@Domador", .Domador)
            comm.Parameters.Add("@Preñada", .EstaPreñada)
            comm.Parameters.Add("@Inscripto", .EstaInscripto)
            ' These three and the next three bind by position to the EstadoCustom1 and then the
            ' EstadoCustom2 placeholders.
            comm.Parameters.Add("@EstadoCustom1", .EstaCustom1)
            comm.Parameters.Add("@FechaEstadoCustom1", .FechaEstadoCustom1)
            comm.Parameters.Add("@ComentEstadoCustom1", .ComentarioEstadoCustom1)
            comm.Parameters.Add("@EstadoCustom1", .EstaCustom2)
            comm.Parameters.Add("@FechaEstadoCustom1", .FechaEstadoCustom2)
            comm.Parameters.Add("@ComentEstadoCustom1", .ComentarioEstadoCustom2)
            comm.Parameters.Add("@SeñaCabeza", .SeñasCabeza)
            comm.Parameters.Add("@SeñaCuerpo", .SeñasCuerpo)
            comm.Parameters.Add("@SeñaPatas", .SeñasPatas)
            comm.Parameters.Add("@Raza", .Raza)
            comm.Parameters.Add("@RegistroADN", .RegistroADN)
            comm.Parameters.Add("@Asociacion", .Asociacion)
            comm.Parameters.Add("@InfoRRGG", .InformacionDeRRGG)
            comm.Parameters.Add("@Activo", .EstaActivo)
            comm.Parameters.Add("@Sincronizable", .EsSincronizable)
            If .Categoria Is Nothing Then
                comm.Parameters.Add("@idCategoria", DBNull.Value)
            Else
                comm.Parameters.Add("@idCategoria", .Categoria.idCategoria)
            End If
            comm.Parameters.Add("@Microchip", .Microchip)
            comm.Parameters.Add("@oidCaballo", .oid)
        End With
        ' Only the execution is wrapped; an exception while building the parameters passes through
        ' without the "Problemas al modificar Caballo" message.
        Try
            comm.ExecuteNonQuery()
        Catch e As Exception
            Throw New Exception("Problemas al modificar Caballo: " & e.Message, e)
        End Try
    End Sub

    ''' <summary>
    ''' Duplicate check: a horse counts as already stored when another row has the same BU and Raza.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim objCaballo As CCaballo = obj
        Dim existe As Boolean = False

        ' A BU of "No" in any letter case ("No", "NO", "no") means the horse has no BU, so no
        ' query runs and the result is False.
        If objCaballo.BU.ToUpper() <> "NO" Then
            Dim cmd2 As New OleDbCommand()
            cmd2.Parameters.Add("@BU", objCaballo.BU)
            cmd2.Parameters.Add("@Raza", objCaballo.Raza)
            cmd2.Parameters.Add("@oidCaballo", objCaballo.oid)

            cmd2.Connection = ManagerBD.GetInstance.GetCONEXION()
            ' An object whose oid is still "Indefinido" has no row yet, so every matching row
            ' counts. Otherwise its own row is excluded, so it is not taken as its own duplicate.
            If objCaballo.oid = "Indefinido" Then
                cmd2.CommandText = "SELECT Count(*) FROM Caballos WHERE BU = @BU AND Raza = @Raza"
            Else
                cmd2.CommandText = "SELECT Count(*) FROM Caballos WHERE BU = @BU AND Raza = @Raza AND oidCaballo <> @oidCaballo"
            End If
            Dim cantidad As Integer = cmd2.ExecuteScalar()
            ' Only a count of exactly 1 gives True: a count of 0 returns False, and so does a
            ' count of 2.
            If cantidad = 1 Then
                existe = True
            End If
        End If
        Return existe
    End Function

#End Region
    ''' <summary>
    ''' Copies one Caballos row into the object's properties and is the shared loader for every
    ''' query here that returns CCaballo objects. Some columns are tested for DBNull and mapped to a
    ''' default or skipped; the rest are assigned directly.
    ''' </summary>
    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pCaballo As CCaballo)
        With pCaballo
            .oidCaballo = pRow("oidCaballo")
            .Nombre = pRow("Nombre")
            If pRow("Nacimiento") Is DBNull.Value Then
                .Nacimiento = Nothing
            Else
                .Nacimiento = pRow("Nacimiento")
            End If
            .Sexo = pRow("Sexo")
            .Pelo = pRow("Pelo")
            .RP = pRow("RP")
            .BU = pRow("BU")

            ' A NULL Generacion becomes an empty Preparatorio.
            If pRow("Generacion") Is DBNull.Value Then
                .Preparatorio = ""
            Else
                .Preparatorio = pRow("Generacion")
            End If

            ' NULL owner and breeder columns become "Indefinido", the marker that the insert and
            ' update turn back into NULL.
            If pRow("oidPropietario") Is DBNull.Value Then
                .Propietario = "Indefinido"
            Else
                .Propietario = pRow("oidPropietario")
            End If
            If pRow("oidCriador") Is DBNull.Value Then
                .Criador = "Indefinido"
            Else
                .Criador = pRow("oidCriador")
            End If
            .Cabaña = pRow("Cabaña")
            .Localidad = pRow("Localidad")
            .Descripcion = pRow("Comentario")
            ' Parents are built from the stored oid alone; this method does not read the parents'
            ' rows.
            If pRow("oidMadre") Is DBNull.Value Then
                .Madre = Nothing
            Else
                .Madre = New CCaballo(pRow("oidMadre"))
            End If
            If pRow("oidPadre") Is DBNull.Value Then
                .Padre = Nothing
            Else
                .Padre = New CCaballo(pRow("oidPadre"))
            End If

            .EstaCustom1 = pRow("EstadoCustom1")

            ' When these custom-state columns are NULL, the properties keep whatever the object
            ' already held, which for a fresh CCaballo is its initial value.
            If Not pRow("FechaEstadoCustom1") Is DBNull.Value Then
                .FechaEstadoCustom1 = pRow("FechaEstadoCustom1")
            End If
            If Not pRow("ComentEstadoCustom1") Is DBNull.Value Then
                .ComentarioEstadoCustom1 = pRow("ComentEstadoCustom1")
            End If

            .EstaCustom2 = pRow("EstadoCustom2")

            If Not pRow("FechaEstadoCustom2") Is DBNull.Value Then
                .FechaEstadoCustom2 = pRow("FechaEstadoCustom2")
            End If
            If Not pRow("ComentEstadoCustom2") Is DBNull.Value Then
                .ComentarioEstadoCustom2 = pRow("ComentEstadoCustom2")
            End If

            .EstaMuerto = pRow("Muerto")

            ' The death, castration, sale, taming, pregnancy and registration columns and InfoRRGG
            ' are assigned with no DBNull test.
            .FechaMuerto = pRow("FechaMuerto")
            .ComentarioMuerto = pRow("ComentMuerto")
            .EstaCastrado = pRow("Castrado")
            .ComentarioCastrado = pRow("ComentCastrado")
            .EstaVendido = pRow("Vendido")
            .ComentarioVendido = pRow("ComentVendido")
            .FechaVendido = pRow("FechaVendido")
            .EstaDomado = pRow("Domado")
            .Domador = pRow("Domador")
            .EstaPreñada = pRow("Preñada")
            .EstaInscripto = pRow("Inscripto")
            If Not pRow("SeñaCuerpo") Is DBNull.Value Then
                .SeñasCuerpo = pRow("SeñaCuerpo")
            End If
            If Not pRow("SeñaCabeza") Is DBNull.Value Then
                .SeñasCabeza = pRow("SeñaCabeza")
            End If
            If Not pRow("SeñaPatas") Is DBNull.Value Then
                .SeñasPatas = pRow("SeñaPatas")
            End If
            If Not pRow("Raza") Is DBNull.Value Then
                .Raza = pRow("Raza")
            End If
            If Not pRow("RegistroADN") Is DBNull.Value Then
                .RegistroADN = pRow("RegistroADN")
            End If
            If Not pRow("Asociacion") Is DBNull.Value Then
                .Asociacion = pRow("Asociacion")
            End If
            .InformacionDeRRGG = pRow("InfoRRGG")

            If Not pRow("Activo") Is DBNull.Value Then
                .EstaActivo = pRow("Activo")
            End If
            If Not pRow("Sincronizable") Is DBNull.Value Then
                .EsSincronizable = pRow("Sincronizable")
            End If
            ' Each row with a category triggers its own LeerRegistro call, so loading N
            ' categorized horses makes N extra category reads.
            If Not pRow("idCategoria") Is DBNull.Value Then
                .Categoria = New Categoria(pRow("idCategoria"))
                .Categoria.LeerRegistro()
            Else
                .Categoria = Nothing
            End If
            If Not pRow("Microchip") Is DBNull.Value Then
                .Microchip = pRow("Microchip")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns all Caballos rows, or those selected by the filter, as a DataSet rather than as
    ''' objects.
    ''' </summary>
    Public Function GetDSCaballos(ByVal filtro As MGFiltro) As DataSet
        Dim colItems As New Collection()

        '...crear instancias
        Dim comm As New OleDbCommand()
        Dim da As New OleDbDataAdapter()
        Dim ds As New DataSet()

        '...crear orden sql
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        If filtro Is Nothing Then
            comm.CommandText() = "SELECT * FROM Caballos"
        Else
            ' The text from GetSentenciaWHERE is appended verbatim after the table name, so it
            ' must carry its own WHERE keyword.
            comm.CommandText() = "SELECT * FROM Caballos " & filtro.GetSentenciaWHERE()
        End If

        '...armar dataset
        da.SelectCommand() = comm
        da.Fill(ds)

        Return ds
    End Function

    ''' <summary>
    ''' Like GetDSCaballos, but the condition comes as raw text.
    ''' </summary>
    Public Function GetDSCaballosPlugin(ByVal filtro As String) As DataSet
        Dim colItems As New Collection()

        '...crear instancias
        Dim comm As New OleDbCommand()
        Dim da As New OleDbDataAdapter()
        Dim ds As New DataSet()

        '...crear orden sql
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        ' Blank or all-space text returns every row. A Nothing string fails here on Trim, so
        ' callers pass "" when they want no filter.
        If filtro.Trim.Length = 0 Then
            comm.CommandText() = "SELECT * FROM Caballos"
        Else
            ' The WHERE keyword is added here, so the caller passes only the condition: "Sexo =
            ' 'Macho'" gives "SELECT * FROM Caballos WHERE Sexo = 'Macho'".
            comm.CommandText() = "SELECT * FROM Caballos WHERE " & filtro
        End If

        '...armar dataset
        da.SelectCommand() = comm
        da.Fill(ds)

        Return ds
    End Function

    ''' <summary>
    ''' Loads the matching horses as CCaballo objects in a Collection keyed by oid.
    ''' </summary>
    Public Function LeerCaballos(ByVal filtro As MGFiltro) As Collection
        '...crear instancias
        Dim colItems As New Collection()
        Dim comm As New OleDbCommand()
        Dim da As New OleDbDataAdapter()
        Dim row As DataRow
        Dim dt As New DataTable()

        '...crear orden sql
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        If filtro Is Nothing Then
            comm.CommandText() = "SELECT * FROM Caballos"
        Else
            comm.CommandText() = "SELECT * FROM Caballos " & filtro.GetSentenciaWHERE()
        End If

        da.SelectCommand() = comm
        da.Fill(dt)
        ' The rows already sit in dt, so the adapter and command can be released before the
        ' objects are built.
        da.Dispose()
        comm.Dispose()

        Dim objCaballo As CCaballo
        For Each row In dt.Rows()
            objCaballo = New CCaballo()
            RowToObjeto(row, objCaballo)
            ' Collection keys must be unique; a second object with the same oid raises an
            ' ArgumentException.
            colItems.Add(objCaballo, objCaballo.oid)
        Next

        Return colItems
    End Function

    ' Devuelve los caballos cuyos oid estan en la lista pasada como parametro y 
    ' cumplen con el filtro.
    Public Function LeerCaballosFiltrados(ByVal filtro As MGFiltro, ByVal oidList As String) As Collection
        '...crear instancias
        Dim colItems As New Collection()
        Dim comm As New OleDbCommand()
        Dim da As New OleDbDataAdapter()
        Dim row As DataRow
        Dim dt As New DataTable()

        '...crear orden sql
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()

        ' There are four SQL shapes: with or without a filter, and with or without an oid list.
        If filtro Is Nothing Then
            If oidList.Trim.Length > 0 Then
                ' oidList is inserted verbatim inside IN (...), so it must already be a
                ' comma-separated list of SQL string literals, such as 'Caballo1','Caballo7'.
                comm.CommandText() = "SELECT * " & _
                                     "FROM Caballos " & _
                                     "WHERE oidCaballo IN (" & oidList & ")"
            Else
                ' A comparison with Null is never true in SQL, so an empty list yields no rows and
                ' an empty Collection.
                comm.CommandText() = "SELECT * " & _
                                     "FROM Caballos " & _
                                     "WHERE oidCaballo = Null"
            End If
        Else
            If oidList.Trim.Length > 0 Then
                ' Here the oid condition is joined straight onto the filter's WHERE text with AND,
                ' so that text must accept the appended "AND ..." as it is.
                comm.CommandText() = "SELECT * " & _
                                     "FROM Caballos " & _
                                     filtro.GetSentenciaWHERE() & _
                                     "AND oidCaballo IN (" & oidList & ")"
            Else
                comm.CommandText() = "SELECT * " & _
                                     "FROM Caballos " & _
                                     filtro.GetSentenciaWHERE() & _
                                     "AND oidCaballo = Null"
            End If
        End If

        da.SelectCommand() = comm
        da.Fill(dt)

        Dim objCaballo As CCaballo
        For Each row In dt.Rows()
            objCaballo = New CCaballo()
            RowToObjeto(row, objCaballo)
            colItems.Add(objCaballo, objCaballo.oid)
        Next

        Return colItems
    End Function

    ''' <summary>
    ''' Returns horse columns plus training columns, one row per horse and training pair whose
    ''' training Activo flag equals pActivo, so a horse with two such trainings appears twice.
    ''' </summary>
    Public Function GetCaballosEnEntrenamiento(ByVal pActivo As Boolean) As DataSet
        Dim comm As New OleDbCommand()
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()

        Dim strSQL As New System.Text.StringBuilder

        strSQL.Append(" SELECT c.*, e.TipoEntrenamiento, e.TipoPrueba, e.FechaFin, e.FechaInicio, e.oidEntrenamiento ")
        strSQL.Append(" FROM Caballos c, Entrenamientos e")
        strSQL.Append(" WHERE oidCaballo = oidC AND e.Activo = @Activo")

        comm.CommandText() = strSQL.ToString

        ' The parameter is created with an explicit Boolean type, and its value is set afterwards.
        comm.Parameters.Add("@Activo", System.Data.OleDb.OleDbType.Boolean)
        comm.Parameters.Item("@Activo").Value = pActivo

        Dim da As New OleDbDataAdapter(comm)
        Dim dt As New DataTable()
        da.Fill(dt)
        Dim ds As New DataSet()
        ' The filled table is wrapped in a new DataSet so callers get the same return type as the
        ' other DataSet queries.
        ds.Tables.Add(dt)

        Return ds
    End Function

    ''' <summary>
    ''' Returns inactive trainings whose FechaFin falls within the range, with the newest end date
    ''' first.
    ''' </summary>
    Public Function GetCaballosConEntrenamientoFinalizado(ByVal fechaInicial As Date, ByVal fechaFinal As Date) As DataSet
        Dim comm As New OleDbCommand()
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()

        Dim strSQL As New System.Text.StringBuilder

        strSQL.Append(" SELECT c.*, e.TipoEntrenamiento, e.TipoPrueba, e.FechaFin, e.FechaInicio, e.oidEntrenamiento ")
        strSQL.Append(" FROM Caballos c, Entrenamientos e")
        strSQL.Append(" WHERE oidCaballo = oidC AND e.Activo = False AND e.FechaFin >= @FechaFinInicial AND e.FechaFin <= @FechaFinFinal")
        strSQL.Append(" ORDER BY e.FechaFin DESC")

        comm.CommandText() = strSQL.ToString

        ' .Date drops the time of day from both bounds. For a final day D, a FechaFin stored as D
        ' 00:00 is included, while one stored as D 15:00 is later than the bound and left out.
        comm.Parameters.Add("@FechaFinInicial", fechaInicial.Date)
        comm.Parameters.Add("@FechaFinFinal", fechaFinal.Date)

        Dim da As New OleDbDataAdapter(comm)
        Dim dt As New DataTable()
        da.Fill(dt)
        Dim ds As New DataSet()
        ds.Tables.Add(dt)

        Return ds
    End Function

    ''' <summary>
    ''' True only when exactly one horse of that breed carries the BU. Rows whose BU is the literal
    ''' 'No' are never counted, so asking for BU "No" gives False.
    ''' </summary>
    Public Function ExisteCaballoDeBU(ByVal pBUCaballo As String, ByVal pRaza As String) As Boolean
        Dim cmd2 As New OleDbCommand()
        cmd2.Connection() = ManagerBD.GetInstance.GetCONEXION()

        cmd2.Parameters.Add("@BU", pBUCaballo)
        cmd2.Parameters.Add("@Raza", pRaza)
        cmd2.CommandText = "SELECT Count(*) FROM Caballos WHERE BU = @BU AND BU <> 'No' AND Raza = @Raza"

        Dim cantidad As Integer = cmd2.ExecuteScalar()
        If cantidad = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' For horses without a BU, looks for a row with the same Nombre and Raza whose BU is 'No'. Two
    ''' matches return False, just as none do.
    ''' </summary>
    Public Function ExisteCaballoPorDatos(ByVal pCaballo As CCaballo) As Boolean
        Dim cmd2 As New OleDbCommand()
        cmd2.Connection() = ManagerBD.GetInstance.GetCONEXION()

        cmd2.Parameters.Add("@Nombre", pCaballo.Nombre)
        cmd2.Parameters.Add("@Raza", pCaballo.Raza)
        cmd2.CommandText = "SELECT Count(*) FROM Caballos WHERE Nombre = @Nombre AND BU = 'No' AND Raza = @Raza"

        Dim cantidad As Integer = cmd2.ExecuteScalar()
        If cantidad = 1 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Returns Nothing when no row has the oid; otherwise returns a new object filled from the
    ''' first row.
    ''' </summary>
    Public Function GetCaballoDeOID(ByVal oidCaballo As String) As CCaballo
        Dim comm As New OleDbCommand()
        Dim da As New OleDbDataAdapter()
        Dim dt As New DataTable()

        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        comm.CommandText() = "SELECT * FROM Caballos WHERE oidCaballo = @oidCaballo"
        comm.Parameters.Add("@oidCaballo", oidCaballo)
        da.SelectCommand() = comm
        da.Fill(dt)

        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        Dim objCaballo As New CCaballo()
        RowToObjeto(dt.Rows(0), objCaballo)

        Return objCaballo
    End Function

    Public Function GetCaballoDeBU(ByVal BUCaballo As String, Optional ByVal pRaza As String = Nothing) As CCaballo
        Dim comm As New OleDbCommand()
        Dim da As New OleDbDataAdapter()
        Dim dt As New DataTable()

        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        comm.CommandText() = "SELECT * FROM Caballos WHERE BU = @BU"
        comm.Parameters.Add("@BU", BUCaballo)
        ' Horses of different breeds may share a BU; BU and breed together name one horse.
        If pRaza IsNot Nothing Then
            ' Without pRaza, several rows may match the BU, and the first row returned is used.
            comm.CommandText() &= " AND Raza = @Raza"
            comm.Parameters.Add("@Raza", pRaza)
        End If
        da.SelectCommand() = comm
        da.Fill(dt)

        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        Dim objCaballo As New CCaballo()
        RowToObjeto(dt.Rows(0), objCaballo)

        Return objCaballo
    End Function


    ''' <summary>
    ''' Clears a person's oid from both the breeder and owner columns, since the same oid value is
    ''' matched in either.
    ''' </summary>
    Public Sub QuitarReferenciaAlCriador(ByVal pOidCriador As String)
        Dim comm As New OleDbCommand()
        Dim da As New OleDbDataAdapter()

        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        ' Both UPDATEs reuse these two parameters. In each statement the NULL placeholder comes
        ' before the oid placeholder, which matches the Add order.
        comm.Parameters.Add("@OidNULL", DBNull.Value)
        comm.Parameters.Add("@pOidCriador", pOidCriador)
        comm.CommandText = "UPDATE Caballos SET oidCriador = @OidNULL WHERE oidCriador = @pOidCriador  "
        comm.ExecuteNonQuery()
        comm.CommandText = "UPDATE Caballos SET oidPropietario = @OidNULL WHERE oidPropietario = @pOidCriador  "
        comm.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Sets both parents of the horses with the given BU, and "Indefinido" for either parent stores
    ''' NULL. The match is on BU alone, so horses of different breeds sharing that BU are all
    ''' updated. Returns True when at least one row changed.
    ''' </summary>
    Public Function UpdatePadresCaballo(ByVal pBU As String, ByVal pOidPadre As String, ByVal pOidMadre As String) As Boolean
        Dim comm As New OleDbCommand()

        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        comm.CommandText = "UPDATE caballos SET oidMadre = @oidMadre, oidPadre = @oidPadre WHERE BU = @BU"

        ' Parameters are added in placeholder order (madre, padre, BU), as positional binding
        ' needs.
        If pOidMadre = "Indefinido" Then
            comm.Parameters.Add("@oidMadre", DBNull.Value)
        Else
            comm.Parameters.Add("@oidMadre", pOidMadre)
        End If

        If pOidPadre = "Indefinido" Then
            comm.Parameters.Add("@oidPadre", DBNull.Value)
        Else
            comm.Parameters.Add("@oidPadre", pOidPadre)
        End If

        comm.Parameters.Add("@BU", pBU)
        Dim filasModificadas As Integer = comm.ExecuteNonQuery()
        If filasModificadas <> 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Removes a deleted horse as a parent of others. A Sexo of "Macho" clears matching oidPadre
    ''' values, and any other Sexo clears oidMadre. Returns True when at least one row was changed.
    ''' </summary>
    Public Function EliminoReferenciasACaballoEliminado(ByVal pCaballoEliminado As CCaballo) As Boolean
        Dim comm As New OleDbCommand()

        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        If pCaballoEliminado.Sexo = "Macho" Then
            comm.CommandText = "UPDATE caballos SET oidPadre = @PadreEliminado WHERE oidPadre = @oidPadre "
        Else
            comm.CommandText = "UPDATE caballos SET oidMadre = @PadreEliminado WHERE oidMadre = @oidPadre "
        End If
        ' The NULL used by SET is added before the oid used by WHERE, following placeholder order.
        comm.Parameters.Add("@PadreEliminado", DBNull.Value)
        comm.Parameters.Add("@oidPadre", pCaballoEliminado.oid)
        Dim filasAfectadas As Integer = comm.ExecuteNonQuery()
        If filasAfectadas <> 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Uses the same verbatim IN list as LeerCaballosFiltrados, but with no Null fallback for an
    ''' empty list, so callers pass at least one literal.
    ''' </summary>
    Public Function GetCaballosFromOidString(ByVal oidList As String) As Collection
        '...crear instancias
        Dim colItems As New Collection()
        Dim comm As New OleDbCommand()
        Dim da As New OleDbDataAdapter()
        Dim row As DataRow
        Dim dt As New DataTable()

        '...crear orden sql
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        comm.CommandText() = "SELECT * FROM Caballos WHERE oidCaballo IN (" & oidList & ")"

        da.SelectCommand() = comm
        da.Fill(dt)

        Dim objCaballo As CCaballo
        For Each row In dt.Rows()
            objCaballo = New CCaballo()
            RowToObjeto(row, objCaballo)
            colItems.Add(objCaballo, objCaballo.oid)
        Next

        Return colItems
    End Function

    ''' <summary>
    ''' Total number of rows in Caballos; ExecuteScalar's result is converted implicitly to Integer
    ''' under Option Strict Off.
    ''' </summary>
    Public Function GetCantidadCaballos() As Integer
        Dim comm As New OleDbCommand()

        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        comm.CommandText = "SELECT Count(*) FROM Caballos"

        Dim cantidad As Integer = comm.ExecuteScalar()

        Return cantidad
    End Function

    ''' <summary>
    ''' Horses linked to a feeding plan through CaballoAlimentacion. A horse linked twice to the
    ''' same idAlimentacion would give two rows with one oid and hit the Collection's duplicate-key
    ''' error.
    ''' </summary>
    Public Function GetCaballosConAlimentacion(ByVal idAlimentacion As Integer) As Collection
        '...crear instancias
        Dim colItems As New Collection()
        Dim comm As New OleDbCommand()
        Dim da As New OleDbDataAdapter()
        Dim row As DataRow
        Dim dt As New DataTable()

        '...crear orden sql
        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        comm.CommandText() = "SELECT c.* FROM Caballos c, CaballoAlimentacion ca WHERE c.oidCaballo = ca.oidCaballo AND idAlimentacion = @idAlimentacion"
        comm.Parameters.Add("@idAlimentacion", idAlimentacion)

        da.SelectCommand() = comm
        da.Fill(dt)

        Dim objCaballo As CCaballo
        For Each row In dt.Rows()
            objCaballo = New CCaballo()
            RowToObjeto(row, objCaballo)
            colItems.Add(objCaballo, objCaballo.oid)
        Next

        Return colItems
    End Function

    Public Function GetIDAlimentacion(ByVal oidCaballo As String) As Integer
        Dim comm As New OleDbCommand()
        Dim resultado As Object

        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        comm.CommandText() = "SELECT idAlimentacion FROM CaballoAlimentacion WHERE CaballoAlimentacion.oidCaballo = @oidCaballo"
        comm.Parameters.Add("@oidCaballo", oidCaballo)

        ' ExecuteScalar gives Nothing when there is no link row, which leaves the -1 default; with
        ' several links it returns the first row's value.
        resultado = comm.ExecuteScalar()
        Dim id As Integer = -1
        If Not resultado Is Nothing Then
            id = resultado
        End If
        Return id
    End Function

    ''' <summary>
    ''' Members of a group, found through the Agrupaciones link table and returned as CCaballo
    ''' objects keyed by oid.
    ''' </summary>
    Public Function GetCaballosDelGrupo(ByVal pGrupo As Integer) As Collection
        Dim comm As New OleDbCommand()
        Dim da As New OleDbDataAdapter()
        Dim colItems As New Collection()
        Dim row As DataRow
        Dim dt As New DataTable()

        comm.Connection() = ManagerBD.GetInstance.GetCONEXION()
        comm.Parameters.Add("@idGrupo", pGrupo)
        Dim ssql As New System.Text.StringBuilder()
        ssql.Append("SELECT Caballos.* FROM Agrupaciones, Caballos ")
        ssql.Append("WHERE Caballos.oidCaballo = Agrupaciones.oidCaballo AND idGrupo = @idGrupo")
        comm.CommandText() = ssql.ToString()

        da.SelectCommand() = comm
        da.Fill(dt)

        Dim objCaballo As CCaballo
        For Each row In dt.Rows()
            objCaballo = New CCaballo()
            RowToObjeto(row, objCaballo)
            colItems.Add(objCaballo, objCaballo.oid)
        Next

        Return colItems
    End Function

#End Region
End Class
