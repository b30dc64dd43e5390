Imports System.Text
Imports System.Data.OleDb

''' <summary>
''' Maps Grupo objects to the Grupos table, and horse membership to the Agrupaciones table.
''' Parameters bind by position, so the order of each Add must match the order of the placeholders.
''' </summary>
Public Class GrupoBroker
    Inherits Broker
 

    Protected Overrides Sub TablaAObjeto(ByVal obj As ObjetoPersistente)
        Dim objT As Grupo = obj

        Dim oCmdSelect As New OleDbCommand
        Dim oSQLSelect As New System.Text.StringBuilder
        Dim oDA As OleDbDataAdapter


        ' Preparo el comando SELECT 
        oCmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION
        ' The group's oid is the idGrupo key.
        oSQLSelect.Append("SELECT * FROM Grupos WHERE idGrupo = @idGrupo ")

        ' Paso los campos a los parámetros del comando
        oCmdSelect.CommandText = oSQLSelect.ToString

        ' Filtro
        oCmdSelect.Parameters.Add("@idGrupo", objT.oid)

        Dim oDT As New DataTable
        oDA = New OleDbDataAdapter(oCmdSelect)
        oDA.Fill(oDT)

        ' Solo puede venir un objeto de vuelta.
        If oDT.Rows.Count = 1 Then
            RowToObjeto(oDT.Rows(0), objT)

        Else 'Hay un error de programacion si vienen mas
            Throw New Exception("No se encuentra el Grupo")
        End If

    End Sub

    ''' <summary>
    ''' Reports True when another group already uses this Nombre.
    ''' </summary>
    Public Overrides Function ExisteEnBD(ByVal obj As ObjetoPersistente) As Boolean
        Dim objT As Grupo = obj

        ExisteEnBD = False

        Dim oCmdCount As New OleDbCommand
        Dim nCant As Integer


        ' Preparo el comando COUNT
        oCmdCount.Connection = ManagerBD.GetInstance.GetCONEXION

        'Verifico que no exista un Grupo con ese Nombre
        oCmdCount.Parameters.Add("@Nombre", objT.Nombre)
        ' Nombre is added before idGrupo so that the order matches the second query below. The
        ' first query uses only the first parameter.
        oCmdCount.Parameters.Add("@idGrupo", objT.oid)

        ' "Indefinido" marks a group that has not been saved yet, so any group with the same name
        ' counts as a clash. Otherwise the group itself is left out, so saving it again under its
        ' own name is not a clash.
        If objT.oid = "Indefinido" Then
            oCmdCount.CommandText = "SELECT COUNT(*) " & _
                    "FROM Grupos " & _
                    "WHERE Nombre = @Nombre"
        Else 'Significa que vengo de una modificacion de Datos
            oCmdCount.CommandText = "SELECT COUNT(*) " & _
                "FROM Grupos " & _
                   "WHERE Nombre = @Nombre and idGrupo <> @idGrupo "

        End If

        nCant = CInt(oCmdCount.ExecuteScalar)

        ' COUNT returns the number of other groups with the name, and any number from one up means
        ' the name is taken.
        If nCant >= 1 Then
            ExisteEnBD = True
        End If
        Return ExisteEnBD

    End Function

    Protected Overrides Function DeleteObjetoDeTabla(ByVal obj As ObjetoPersistente) As Boolean
        Dim objT As Grupo = obj

        Dim oCmdDelete As New OleDbCommand

        oCmdDelete.Connection = ManagerBD.GetInstance.GetCONEXION

        oCmdDelete.CommandText = "DELETE FROM Grupos WHERE idGrupo = @idGrupo "
        oCmdDelete.Parameters.Add("@idGrupo", objT.oid)

        Dim del As Integer = oCmdDelete.ExecuteNonQuery

        ' A False result means no group had that id.
        If del = 0 Then
            Return False
        Else
            Return True

        End If
    End Function

    ''' <summary>
    ''' Only Nombre and Descripcion are written. The id comes from the database and is not copied
    ''' back into the object.
    ''' </summary>
    Protected Overrides Sub InsertObjetoEnTabla(ByRef obj As ObjetoPersistente)
        Dim objT As Grupo = obj

        Dim oCmdInsert As New OleDbCommand
        Dim oSQLInsert As New System.Text.StringBuilder
        Dim eU As System.Exception

        ' Preparo el comando INSERT 
        oCmdInsert.Connection = ManagerBD.GetInstance.GetCONEXION


        oSQLInsert.Append("INSERT INTO Grupos ")
        oSQLInsert.Append("          ( Nombre , Descripcion ) ")
        oSQLInsert.Append("VALUES    ( @Nombre, @Descripcion )")

        oCmdInsert.CommandText = oSQLInsert.ToString()

        ' Paso los campos a los parámetros del comando

        Try
            With objT

                'EMPIEZAN PARAMETROS

                oCmdInsert.Parameters.Add("@Nombre", .Nombre)
                oCmdInsert.Parameters.Add("@Descripcion", .Descripcion)

                'TERMINAN PARAMETROS

            End With


            oCmdInsert.ExecuteNonQuery()

        Catch ex As Exception
            eU = New Exception("Problemas al guardar Grupo: " + ex.Message, ex)
            Throw eU
        End Try

    End Sub

    Protected Overrides Sub UpdateObjetoEnTabla(ByVal obj As ObjetoPersistente)
        Dim objT As Grupo = obj

        Dim oCmdUpdate As New OleDbCommand
        Dim oSQLUpdate As New System.Text.StringBuilder
        Dim eU As System.Exception

        ' Preparo el comando UPDATE 
        oCmdUpdate.Connection = ManagerBD.GetInstance.GetCONEXION


        oSQLUpdate.Append("UPDATE [Grupos] ")
        oSQLUpdate.Append("SET    [Nombre] = @Nombre, [Descripcion] = @Descripcion ")
        oSQLUpdate.Append("WHERE [idGrupo] = @idGrupo ")

        oCmdUpdate.CommandText = oSQLUpdate.ToString()
        oCmdUpdate.CommandType = CommandType.Text

        ' Paso los campos a los parámetros del comando
        Try
            With objT
                'EMPIEZAN PARAMETROS

                oCmdUpdate.Parameters.Add("@Nombre", .Nombre)
                oCmdUpdate.Parameters.Add("@Descripcion", .Descripcion)
                ' Filtro
                oCmdUpdate.Parameters.Add("@idGrupo", .oid)

                'TERMINAN PARAMETROS
            End With


            oCmdUpdate.ExecuteNonQuery()

        Catch ex As Exception
            eU = New Exception("Problemas al modificar Grupo: " + ex.Message, ex)
            Throw eU
        End Try

    End Sub

    Private Sub RowToObjeto(ByVal pRow As DataRow, ByRef pGrupo As Grupo)

        With pGrupo

            .oid = CStr(pRow("idGrupo"))
            .Nombre = CStr(pRow("Nombre"))
            ' CStr fails on DBNull, so Descripcion and Nombre must hold a value.
            .Descripcion = CStr(pRow("Descripcion"))

        End With

    End Sub

    ''' <summary>
    ''' The filter's WHERE text is appended exactly as it is. With no filter, every group is
    ''' returned. Each item is keyed by its oid.
    ''' </summary>
    Public Function Leer(ByVal filtro As MGFiltro) As Collection

        Dim oGrupo As Grupo
        Dim oRows As DataRowCollection
        Dim oRow As DataRow
        Dim oCol As New Collection

        Dim oCmdSelect As New OleDbCommand
        Dim oDA As New OleDbDataAdapter

        Dim oDT As New DataTable


        ' Preparo el comando SELECT 
        oCmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION

        ' Paso los campos a los parámetros del comando
        If filtro Is Nothing Then
            oCmdSelect.CommandText = "SELECT * FROM Grupos"
        Else
            oCmdSelect.CommandText = "SELECT * FROM Grupos " & filtro.GetSentenciaWHERE

        End If

        oDA.SelectCommand = oCmdSelect
        oDA.Fill(oDT)

        ' Me guardo las filas que me devolvió la consulta para
        ' poder iterar
        oRows = oDT.Rows

        ' Recorro las filas, creo los objetos.
        ' Agrego los objetos a la colección.
        For Each oRow In oRows
            oGrupo = New Grupo
            RowToObjeto(oRow, oGrupo)
            'El metodo Add de Collection necesita un Object. Hay conversion implicita.
            oCol.Add(oGrupo, oGrupo.oid)
        Next

        ' Retorno la coleccion
        Return oCol

    End Function
    'devuelve una tabla con todos los grupos que cumplen ese filtro
    Public Shared Function LeerGruposCombo(ByVal filtro As MGFiltro) As DataTable
        ' Only idGrupo and Nombre are read, enough to fill a list of groups. The result is
        ' returned as a table rather than as objects.
        Dim oCmdSelect As New OleDbCommand
        Dim oDA As New OleDbDataAdapter
        Dim oDT As New DataTable

        ' Preparo el comando SELECT 
        oCmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION

        ' Paso los campos a los parámetros del comando
        If filtro Is Nothing Then
            oCmdSelect.CommandText = "SELECT idGrupo, Nombre FROM Grupos"
        Else
            oCmdSelect.CommandText = "SELECT idGrupo, Nombre FROM Grupos " & _
                                        filtro.GetSentenciaWHERE

        End If

        oDA.SelectCommand = oCmdSelect
        oDA.Fill(oDT)

        Return oDT

    End Function

    ''' <summary>
    ''' Returns one row per membership with only the horse's oidCaballo. A group with no horses
    ''' gives an empty table.
    ''' </summary>
    Public Shared Function GetCaballosDelGrupo(ByVal pGrupo As Integer) As DataTable
        Dim oCmdSelect As New OleDbCommand
        Dim oDA As New OleDbDataAdapter
        Dim oDT As New DataTable

        ' Preparo el comando SELECT 
        oCmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION

        'parametros 
        oCmdSelect.Parameters.Add("@idGrupo", pGrupo)

        ' Paso los campos a los parámetros del comando

        oCmdSelect.CommandText = "SELECT oidCaballo FROM Agrupaciones " & _
                                        "WHERE idGrupo = @idGrupo"

        oDA.SelectCommand = oCmdSelect
        oDA.Fill(oDT)

        Return oDT
    End Function

    Public Shared Function GetListaDeCaballosDelGrupo(ByVal pGrupo As Integer) As Collection
        Dim oCmdSelect As New OleDbCommand
        Dim oDA As New OleDbDataAdapter
        Dim oDT As New DataTable

        ' Preparo el comando SELECT 
        oCmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION

        'parametros 
        oCmdSelect.Parameters.Add("@idGrupo", pGrupo)

        ' Paso los campos a los parámetros del comando

        oCmdSelect.CommandText = "SELECT Caballos.* FROM Agrupaciones, Caballos " & _
                                        "WHERE idGrupo = @idGrupo AND " & _
                                        "Caballos.oidCaballo = Agrupaciones.oidCaballo "

        oDA.SelectCommand = oCmdSelect
        oDA.Fill(oDT)


        Return New Collection

    End Function

    ''' <summary>
    ''' A horse that is in no group gives an empty collection.
    ''' </summary>
    Public Function GetGruposDelCaballos(ByVal pCaballo As String) As Collection
        Dim oGrupo As Grupo
        Dim oRows As DataRowCollection
        Dim oRow As DataRow
        Dim oCol As New Collection


        Dim oCmdSelect As New OleDbCommand
        Dim oDA As New OleDbDataAdapter

        Dim oDT As New DataTable


        ' Preparo el comando SELECT 
        oCmdSelect.Connection = ManagerBD.GetInstance.GetCONEXION

        'parametros
        oCmdSelect.Parameters.Add("@oidCaballo", pCaballo)
        ' Paso los campos a los parámetros del comando
        oCmdSelect.CommandText = "SELECT g.* FROM Grupos g, Agrupaciones a " & _
                                        "WHERE a.oidCaballo = @oidCaballo AND " & _
                                                "a.idGrupo = g.idGrupo"


        oDA.SelectCommand = oCmdSelect
        oDA.Fill(oDT)

        oRows = oDT.Rows

        ' Recorro las filas, creo los objetos.
        ' Agrego los objetos a la colección.
        For Each oRow In oRows
            oGrupo = New Grupo
            RowToObjeto(oRow, oGrupo)
            'El metodo Add de Collection necesita un Object. Hay conversion implicita.
            oCol.Add(oGrupo, oGrupo.oidGrupo)
        Next

        ' Retorno la coleccion
        Return oCol

    End Function

    ''' <summary>
    ''' Replaces every membership of the horse with the given groups. An empty collection removes
    ''' the horse from all groups.
    ''' </summary>
    Public Shared Sub SetGruposDelCaballo(ByVal pCaballo As String, ByVal pGrupos As Collection)
        Dim oCmd As New OleDbCommand

        ' Preparo el comando DELETE 
        oCmd.Connection = ManagerBD.GetInstance.GetCONEXION

        'parametros
        oCmd.Parameters.Add("@oidCaballo", pCaballo)
        'borro los grupos que tenia antes
        oCmd.CommandText = "DELETE FROM Agrupaciones " & _
                                        "WHERE oidCaballo = @oidCaballo"

        ' This delete runs before @idGrupo is added, so it binds only the one parameter it uses.
        ' The delete and the inserts are separate statements, so a failure part way leaves the
        ' delete and any earlier inserts applied.
        oCmd.ExecuteNonQuery()

        'Inserto los que se pasaron por parametro
        oCmd.Parameters.Add("@idGrupo", "")

        Dim oGrupo As Grupo
        Dim oSQLInsert As System.Text.StringBuilder

        ' Every item must be a Grupo, otherwise the loop's cast fails.
        For Each oGrupo In pGrupos
            'actualizo el parametro
            oCmd.Parameters.Item(1).Value = oGrupo.oidGrupo
            oSQLInsert = New System.Text.StringBuilder
            oSQLInsert.Append("INSERT INTO Agrupaciones ")
            oSQLInsert.Append("          ( oidCaballo , idGrupo ) ")
            oSQLInsert.Append("VALUES    ( @oidCaballo, @idGrupo )")

            oCmd.CommandText = oSQLInsert.ToString
            oCmd.ExecuteNonQuery()
        Next

    End Sub

    ''' <summary>
    ''' Removes the horse from this one group only. Nothing happens if the pair does not exist.
    ''' </summary>
    Public Shared Sub DeleteCaballoDeGrupo(ByVal pCaballo As String, ByVal pGrupo As Integer)
        Dim oCmdDelete As New OleDbCommand

        'le asigno la conexion
        oCmdDelete.Connection = ManagerBD.GetInstance.GetCONEXION
        'lo borro solo de ese grupo
        oCmdDelete.Parameters.Add("@oidCaballo", pCaballo)
        oCmdDelete.Parameters.Add("@idGrupo", pGrupo)
        oCmdDelete.CommandText = "DELETE FROM Agrupaciones " & _
                                        "WHERE oidCaballo = @oidCaballo AND " & _
                                        "idGrupo = @idGrupo"
        oCmdDelete.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' The pair is deleted first, so calling this again leaves a single row for the same horse and
    ''' group.
    ''' </summary>
    Public Sub AddCaballo(ByVal oidCaballo As String, ByVal idGrupo As Integer)
        Dim oCmdDelete As New OleDbCommand

        ' Preparo el comando DELETE 
        oCmdDelete.Connection = ManagerBD.GetInstance.GetCONEXION

        'parametros
        oCmdDelete.Parameters.Add("@oidCaballo", oidCaballo)
        oCmdDelete.Parameters.Add("@idGrupo", idGrupo)
        'borro la agrupacion si ya existia
        oCmdDelete.CommandText = "DELETE FROM Agrupaciones " & _
                                        "WHERE oidCaballo = @oidCaballo AND " & _
                                                "idGrupo = @idGrupo"
        oCmdDelete.ExecuteNonQuery()

        'inserto el caballo
        Dim oSQLInsert As New System.Text.StringBuilder
        oSQLInsert.Append("INSERT INTO Agrupaciones ")
        oSQLInsert.Append("          ( oidCaballo , idGrupo ) ")
        oSQLInsert.Append("VALUES    ( @oidCaballo, @idGrupo )")
        ' The same two parameters, in the same order, serve the insert as they served the delete.
        oCmdDelete.CommandText = oSQLInsert.ToString
        oCmdDelete.ExecuteNonQuery()


    End Sub

End Class
