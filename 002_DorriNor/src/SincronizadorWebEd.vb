' Flattens a collection of horse objects and their ancestry into rows of a DataSet's first table
' for synchronization. The constructor stores the collection. CargarDatasetASincronizar marks each
' horse as synchronizable, then walks its pedigree recursively, dam before sire, adding one row
' per horse. Rows are keyed by oidCaballo, so a horse shared by several pedigrees is written once.
' Empty strings and "Indefinido" references are written as DBNull.
Imports GalriRel

Public Class SincronizadorWebEd

	Dim cabs As Collection

	Public Sub New(ByVal caballos As Collection)
		cabs = caballos
	End Sub

	Public Sub CargarDatasetASincronizar(ByRef dsCabs As DataSet)
		' Only the horses in the collection get EsSincronizable set here; ancestors keep their own
		' flag, and that value is what goes into the Sincronizable column.
		For Each cab As CCaballo In cabs
			cab.EsSincronizable = True
			ExportoArbol(cab, dsCabs.Tables(0))
		Next
	End Sub

	Private Sub ExportoArbol(ByVal cab As CCaballo, ByRef dt As DataTable)
		CaballoADatarow(cab, dt)
		' Recursion ends where Madre or Padre is Nothing; an ancestor whose row already exists
		' still has its own parents traversed again, because only the row insert is skipped.
		cab.LeerRef()
		If Not cab.Madre Is Nothing Then ExportoArbol(cab.Madre, dt)
		If Not cab.Padre Is Nothing Then ExportoArbol(cab.Padre, dt)
	End Sub

	Private Sub CaballoADatarow(ByVal cab As CCaballo, ByRef dt As DataTable)
		' Duplicate guard: the oid is quoted into a filter expression, and a matching existing row
		' means nothing is added for this horse.
		If dt.Select("oidCaballo ='" & cab.oidCaballo & "'").Length = 0 Then

			Try
				Dim dr As DataRow = dt.NewRow()

				dr("oidCaballo") = cab.oidCaballo
				dr("Nombre") = cab.Nombre
				dr("Nacimiento") = cab.Nacimiento
				dr("Sexo") = cab.Sexo
				dr("Pelo") = cab.Pelo
				dr("RP") = cab.RP
				dr("BU") = cab.BU
				dr("Cabaña") = cab.Cabaña
				dr("Localidad") = cab.Localidad
				dr("Comentario") = cab.Descripcion
				If cab.Preparatorio.Trim.Length > 0 Then
					dr("Generacion") = cab.Preparatorio
				Else
					dr("Generacion") = DBNull.Value
				End If
				' "Indefinido" means no criador; otherwise the oid is looked up and its Nombre,
				' not the oid, is stored in the oidCriador column.
				If cab.Criador = "Indefinido" Then
					dr("oidCriador") = DBNull.Value
				Else
					dr("oidCriador") = CCriador.GetCriadorDeOID(cab.Criador).Nombre
				End If
				If cab.Propietario = "Indefinido" Then
					dr("oidPropietario") = DBNull.Value
				Else
					dr("oidPropietario") = CCriador.GetCriadorDeOID(cab.Propietario).Nombre
				End If

				' Parent columns hold the parent's oid, or DBNull when there is no parent.
				If Not cab.Madre Is Nothing Then
					dr("oidMadre") = cab.Madre.oid
				Else
					dr("oidMadre") = DBNull.Value
				End If
				If Not cab.Padre Is Nothing Then
					dr("oidPadre") = cab.Padre.oid
				Else
					dr("oidPadre") = DBNull.Value
				End If
				dr("EstadoCustom1") = cab.EstaCustom1
				dr("FechaEstadoCustom1") = cab.FechaEstadoCustom1
				dr("ComentEstadoCustom1") = cab.ComentarioEstadoCustom1
				dr("EstadoCustom2") = cab.EstaCustom2
				dr("FechaEstadoCustom2") = cab.FechaEstadoCustom2
				dr("ComentEstadoCustom2") = cab.ComentarioEstadoCustom2

				dr("Muerto") = cab.EstaMuerto
				dr("FechaMuerto") = cab.FechaMuerto
				dr("ComentMuerto") = cab.ComentarioMuerto

				dr("Castrado") = cab.EstaCastrado
				dr("ComentCastrado") = cab.ComentarioCastrado
				dr("Vendido") = cab.EstaVendido
				dr("ComentVendido") = cab.ComentarioVendido
				dr("FechaVendido") = cab.FechaVendido

				dr("Domado") = cab.EstaDomado
				dr("Domador") = cab.Domador
				dr("Preñada") = cab.EstaPreñada
				dr("Inscripto") = cab.EstaInscripto
				If cab.SeñasCuerpo = "" Then
					dr("SeñaCuerpo") = DBNull.Value
				Else
					dr("SeñaCuerpo") = cab.SeñasCuerpo
				End If
				If cab.SeñasCabeza = "" Then
					dr("SeñaCabeza") = DBNull.Value
				Else
					dr("SeñaCabeza") = cab.SeñasCabeza
				End If
				If cab.SeñasPatas = "" Then
					dr("SeñaPatas") = DBNull.Value
				Else
					dr("SeñaPatas") = cab.SeñasPatas
				End If
				If cab.Raza = "" Then
					dr("Raza") = DBNull.Value
				Else
					dr("Raza") = cab.Raza
				End If
				If cab.RegistroADN = "" Then
					dr("RegistroADN") = DBNull.Value
				Else
					dr("RegistroADN") = cab.RegistroADN
				End If
				If cab.Asociacion = "" Then
					dr("Asociacion") = DBNull.Value
				Else
					dr("Asociacion") = cab.Asociacion
				End If
				dr("InfoRRGG") = cab.InformacionDeRRGG
				dr("Activo") = cab.EstaActivo
				dr("Sincronizable") = cab.EsSincronizable

				dt.Rows.Add(dr)
			Catch ex As Exception
				MsgBox(ex.Message)
			End Try

		End If
	End Sub
End Class
