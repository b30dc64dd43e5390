' Provides shared horse helpers and a dataset importer. The module maps coat names to
' abbreviations, looks up a horse's merit record, and saves a horse's ancestry depth-first
' together with its breeder, owner and competitions. ImportacionCRIOC loads horses and
' competitions from a dataset and asks the user what to do with horses that already exist. A
' worker thread then merges breeders, gives each horse its final oid, rewrites parent and
' competition references to that oid, and writes everything. The worker's steps share the horse
' and competition collections and the progress counters, and their order matters: breeder oids and
' horse oids must be remapped before InsercionDeCaballos writes the records.
Imports GalriRel

Module MetodosCaballos

    ''' <summary>
    ''' Lazy cache from coat name to abbreviation. The empty key maps to a single space.
    ''' </summary>
    Public listaPelosAbreviados As Hashtable
    Public ds As DataSetXML = ComponentXML.getInstancia.DataSetXML2
    Dim dbManager As ManagerBD
    Public cantidadGeneraciones As Integer = 10
    ''' <summary>
    ''' The input is trimmed and uppercased before the lookup, so only keys stored that way can
    ''' match. An unknown name returns Nothing from the Hashtable indexer.
    ''' </summary>
    Public Function GetPeloAbreviado(ByVal pelo As String) As String
        inicializoHashPelos()
        Return CType(listaPelosAbreviados(pelo.ToUpper.Trim), String)
    End Function
    Private Sub inicializoHashPelos()
        ' Built only once. Hashtable.Add throws on a duplicate key, so two coats with the same
        ' Nombre, or one whose Nombre is empty, make the build fail.
        If listaPelosAbreviados Is Nothing Then
            listaPelosAbreviados = New Hashtable
            listaPelosAbreviados.Add("", " ")
            Dim col As Collection = Pelo.GetPelos(Nothing)
            Dim unP As Pelo
            For Each unP In col
                listaPelosAbreviados.Add(unP.Nombre, unP.Abreviatura)
            Next
        End If
    End Sub
    Public Sub eliminarReferenciasAlCriador(ByVal cri As CCriador)
        CCaballo.QuitarReferenciaAlCriador(cri.oid)
    End Sub
	''' <summary>
	''' Filters merit records by the horse's oid and rm's country. It returns the match only when
	''' exactly one exists; zero or several give Nothing. Collection items are 1-based.
	''' </summary>
	Public Function existeRegMeritoDe(ByVal cab As CCaballo, ByVal rm As CRegMerito) As CRegMerito
		Dim col As New Collection

		Dim f As MGFiltro = New MGFiltro
		f.agregarCondicion("OidC", MGFiltro.Operador.Igual, cab.Oid)
		f.agregarCondicion("Pais", MGFiltro.Operador.Igual, rm.Pais)

		col = CRegMerito.GetRegMeritos(f)

		If col.Count = 1 Then
			Return col.Item(1)
		Else
			Return Nothing
		End If
	End Function
	''' <summary>
	''' Depth-first export, father branch before mother. seen holds the names on the current path
	''' only: Contains stops a cycle, and Count = 14 caps the depth. For example, once 14 ancestors
	''' are on the path, the 15th call exits without saving. Names are compared, not oids, so a
	''' different horse whose name is already on the path is skipped. A horse reachable through two
	''' branches is saved twice.
	''' </summary>
	Public Sub ExportoArbol(ByVal caballo As CCaballo, ByVal seen As Stack)
        If seen.Contains(caballo.Nombre) Or seen.Count = 14 Then Exit Sub
        ' LeerRef is called before Criador, Propietario, Padre and Madre are read.
        caballo.LeerRef()
        Dim crItem As CCriador = CCriador.GetCriadorDeOID(caballo.Criador)
        Dim propItem As CCriador = CCriador.GetCriadorDeOID(caballo.Propietario)
        If Not crItem Is Nothing Then
            crItem.saveUpdate()
        End If
        If Not propItem Is Nothing Then
            propItem.saveUpdate()
        End If
        caballo.saveUpdate()
        exportoCompetencias(caballo)
        ' Pushed after saving and popped after both parents, so sibling branches never see each
        ' other's names.
        seen.Push(caballo.Nombre)
        Dim padre As CCaballo = caballo.Padre
        Dim madre As CCaballo = caballo.Madre

        If Not padre Is Nothing Then ExportoArbol(padre, seen)
        If Not madre Is Nothing Then ExportoArbol(madre, seen)
        seen.Pop()
    End Sub
    Private Sub exportoCompetencias(ByVal cab As CCaballo)
        Dim comp As CCompetencia
        For Each comp In cab.Competencias
            comp.saveUpdate()
        Next
    End Sub
End Module

Public Class ImportacionCRIOC
    ''' <summary>
    ''' Keyed by OidCaballo and shared by every worker step; the remap methods mutate these objects
    ''' in place.
    ''' </summary>
    Dim listaCaballosImportados As Collection
    Dim listaCompetenciasAImportar As Collection
	Dim dsImportacion As DataSetXML
	Dim ventana As CRIOLoader
	Dim avance As frmAvanceImportacion
	Dim totalItems As Integer
    ''' <summary>
    ''' Progress counter advanced by the worker thread and shown through avance.
    ''' </summary>
    Dim currentItems As Integer = 0
	Public threadImp As Threading.Thread
	Dim importacionCorriendo As Boolean = True

	Sub New(ByVal unDataset As DataSet)
		dsImportacion = unDataset
	End Sub
	''' <summary>
	''' Each horse row counts as repeated if its BU and Raza or its data already exist, otherwise as
	''' new. Every horse goes into the keyed collection, so a duplicate OidCaballo in the dataset
	''' makes Add throw.
	''' </summary>
	Sub dataSet_TO_Lista()

		listaCaballosImportados = New Collection
		Dim i As Integer
		Dim existentes As New Collection
		Dim caballo As CCaballo
		Dim rowC As DataRow

		Dim titulo As String = "NoHayRepetidos"

		Dim nuevos As New Collection
		Dim repetidos As New Collection

		For Each rowC In dsImportacion.Caballo.Rows
			caballo = New CCaballo
			caballo.load(rowC)
			If CCaballo.ExisteCaballoDeBU(caballo.BU, caballo.Raza) Then
				i += 1
				repetidos.Add(caballo)
			Else
				If CCaballo.ExisteCaballoPorDatos(caballo) Then
					i += 1
					repetidos.Add(caballo)
				Else
					nuevos.Add(caballo)
				End If
			End If
			listaCaballosImportados.Add(caballo, caballo.OidCaballo)
		Next
        ' The dialog appears only when at least one horse is repeated; otherwise titulo keeps
        ' "NoHayRepetidos". Any other answer starts no worker, but the cleanup below still runs.
        If i > 0 Then
            Me.ventana = New CRIOLoader(Me.listaCaballosImportados.Count, i, repetidos, nuevos)
            ventana.TopMost = True
            ventana.ShowDialog()
            titulo = ventana.answer
            ventana.Close()
        End If

		Me.listaCompetenciasAImportar = New Collection

		For Each rowC In dsImportacion.Competencia.Rows
			Dim com As New CCompetencia
			com.load(rowC)
			Me.listaCompetenciasAImportar.Add(com, com.OidComp)
		Next

		' Each horse is counted twice (examine pass and insert pass) and each competition once;
		' breeders are not counted. For example, 10 horses and 5 competitions give 25.
		Me.totalItems = Me.listaCompetenciasAImportar.Count + Me.listaCaballosImportados.Count * 2
		If titulo = "Sobreescribir" Then
			'ingreso los que estan, sobreescribiendo
			threadImp = New Threading.Thread(AddressOf Me.sobreescriboCaballos)
			avance = New frmAvanceImportacion(threadImp)
			' The thread is handed to the modal form, not started here. btnSalir stays disabled
			' until the worker re-enables it through Invoke.
			avance.btnSalir.Enabled = False
			avance.ShowDialog()
		ElseIf titulo = "Mantener" Then
			'busco los que estan, si está lo actualizo con los nuevos(completo), sino lo creo como nuevo
			threadImp = New Threading.Thread(AddressOf Me.mantengoCaballos)
			avance = New frmAvanceImportacion(threadImp)
			avance.btnSalir.Enabled = False
			avance.ShowDialog()
		ElseIf titulo = "NoHayRepetidos" Then
			'ingreso todos los nuevos
			threadImp = New Threading.Thread(AddressOf Me.ingresoCaballos)
			avance = New frmAvanceImportacion(threadImp)
			avance.btnSalir.Enabled = False
			avance.ShowDialog()
		End If
        ' Runs only after the modal progress form has closed.
        ComponentXML.getInstancia().BorrarDataSET()
		Me.listaCaballosImportados = Nothing
		Me.dsImportacion.Clear()

	End Sub
	''' <summary>
	''' Horses found by BU and Raza take the database oid, so the later write updates that record.
	''' All others get "Caballo" plus a new oid.
	''' </summary>
	Private Sub sobreescriboCaballos()
		Dim oidViejo As String
		Dim mensaje As String = "Agregando criadores..."
		avance.Actualizar(mensaje, currentItems, totalItems)
		Me.agregoCriadores()
		mensaje = "Examinando caballos..."
		avance.Actualizar(mensaje, currentItems, totalItems)
		Dim caballo As CCaballo
		For Each caballo In Me.listaCaballosImportados
			'agrego el caballo_imp a la bd
			oidViejo = caballo.oid
			If CCaballo.ExisteCaballoDeBU(caballo.BU, caballo.Raza) Then
				caballo.OidCaballo = CCaballo.GetCaballoDeBU(caballo.BU, caballo.Raza).OidCaballo
				Me.actualizoNuevoOidCaballo(caballo.OidCaballo, oidViejo)
			Else
				caballo.OidCaballo = "Caballo" & MetodosShared.getOID
				caballo.yaTieneOID = True
				Me.actualizoNuevoOidCaballo(caballo.OidCaballo, oidViejo)
			End If
			Me.currentItems += 1
			avance.Actualizar(mensaje, currentItems, totalItems)
		Next
		Me.InsercionDeCaballos()
		' Invoke is needed because WinForms controls may only be touched from their UI thread.
		avance.Invoke(New MethodInvoker(Sub() avance.btnSalir.Enabled = True))

	End Sub
	''' <summary>
	''' For existing horses, database values win: agregoDatosFaltantes copies them over the imported
	''' object, including the database oid used for the remap.
	''' </summary>
	Private Sub mantengoCaballos()
		Dim oidViejo As String
		'agrego o actializo los criadores
		Dim mensaje As String = "Agregando criadores..."
		avance.Actualizar(mensaje, currentItems, totalItems)
		Me.agregoCriadores()
		mensaje = "Examinando caballos..."
		avance.Actualizar(mensaje, currentItems, totalItems)
		Dim caballo As CCaballo
		Dim caballoEnBD As CCaballo
		For Each caballo In Me.listaCaballosImportados
			'agrego el caballo_imp a la bd
			oidViejo = caballo.oid
            If CCaballo.ExisteCaballoDeBU(caballo.BU, caballo.Raza) Then
                caballoEnBD = CCaballo.GetCaballoDeBU(caballo.BU, caballo.Raza)
                Me.agregoDatosFaltantes(caballoEnBD, caballo)
                Me.actualizoNuevoOidCaballo(caballo.OidCaballo, oidViejo)
            Else
				caballo.OidCaballo = "Caballo" & MetodosShared.getOID
				caballo.yaTieneOID = True
				Me.actualizoNuevoOidCaballo(caballo.OidCaballo, oidViejo)
			End If

			Me.currentItems += 1
			avance.Actualizar(mensaje, currentItems, totalItems)
		Next
		Me.InsercionDeCaballos()
		avance.Invoke(New MethodInvoker(Sub() avance.btnSalir.Enabled = True))
	End Sub
	''' <summary>
	''' Gives every horse a new GUID without checking for existing records, so repeats are inserted
	''' as new ones.
	''' </summary>
	Private Sub ingresoCaballos()
		Dim oidViejo As String
		'agrego o actializo los criadores
		Dim mensaje As String = "Agregando criadores..."
		avance.Actualizar(mensaje, currentItems, totalItems)
		Me.agregoCriadores()
		mensaje = "Examinando caballos..."
		avance.Actualizar(mensaje, currentItems, totalItems)
		Dim caballo As CCaballo
		For Each caballo In Me.listaCaballosImportados
			'agrego el caballo_imp a la bd
			oidViejo = caballo.OidCaballo
            caballo.OidCaballo = Guid.NewGuid.ToString
            caballo.yaTieneOID = True
            Me.actualizoNuevoOidCaballo(caballo.OidCaballo, oidViejo)


            currentItems += 1
			avance.Actualizar(mensaje, currentItems, totalItems)
		Next
		Me.InsercionDeCaballos()
		avance.Invoke(New MethodInvoker(Sub()
												 avance.btnSalir.Enabled = True
												 avance.TopMost = True
											 End Sub))
	End Sub
	''' <summary>
	''' Horses are written before competitions, whose OidC already points to the horses' final oids.
	''' </summary>
	Private Sub InsercionDeCaballos()
		Dim cab As CCaballo
		Dim comp As CCompetencia
		Dim mensaje As String

		mensaje = "Importando caballos..."
		avance.Actualizar(mensaje, currentItems, totalItems)
		For Each cab In Me.listaCaballosImportados
			cab.CrearActualizarRegistro()
            Me.currentItems += 1
            avance.Actualizar(mensaje, currentItems, totalItems)
		Next

		mensaje = "Importando competencias..."
		avance.Actualizar(mensaje, currentItems, totalItems)
		For Each comp In Me.listaCompetenciasAImportar
			comp.CrearActualizarRegistro()
            Me.currentItems += 1
            avance.Actualizar(mensaje, currentItems, totalItems)
        Next
		avance.Actualizar("Importación Finalizada.", currentItems, totalItems)
    End Sub

	''' <summary>
	''' Breeders are read from the module-level ds, not from dsImportacion.
	''' </summary>
	Private Sub agregoCriadores()
		Dim rowC As DataRow
		Dim crImp As CCriador
		For Each rowC In ds.Criador.Rows

			crImp = New CCriador
			crImp.load(rowC)
			'busco en BD si hay un criador con ese nombre
			If BrokerMgr.GetInstance.BrokerCriador.ExisteEnBD(CType(crImp, ObjetoPersistente)) Then
				'si existe actualizo el oid del criador del caballo con el oid de BD
				Dim ciu As String = New String("")
				Dim crBD As CCriador = CCriador.GetCriadorDeNombre(crImp.Nombre)
				If crBD.Ciudad.Trim = "" Then crBD.Ciudad = crImp.Ciudad
				If crBD.Direccion.Trim = "" Then crBD.Direccion = crImp.Direccion
				If crBD.Email.Trim = "" Then crBD.Email = crImp.Email
				If crBD.Telefonos.Trim = "" Then crBD.Telefonos = crImp.Telefonos
				Me.actualizoOidCriadores(crImp.OidCriador, crBD.OidCriador)
				crBD.CrearActualizarRegistro()
			Else
				Dim oidViejo As String = crImp.OidCriador
				' The oid read back after CrearActualizarRegistro is the one used to remap the
				' horses.
				crImp.OidCriador = "Indefinido"
				crImp.CrearActualizarRegistro()
				Me.actualizoOidCriadores(oidViejo, crImp.OidCriador)
			End If
		Next

	End Sub

	''' <summary>
	''' Rewrites both the owner and breeder references of every imported horse that still carries
	''' the old oid.
	''' </summary>
	Private Sub actualizoOidCriadores(ByVal oidV As String, ByVal oidNew As String)
		Dim caballo As CCaballo
		For Each caballo In Me.listaCaballosImportados
			If caballo.Propietario = oidV Then caballo.Propietario = oidNew
			If caballo.Criador = oidV Then caballo.Criador = oidNew
		Next
	End Sub
	''' <summary>
	''' Scans all horses and competitions on each call, so the examine loop grows quadratically.
	''' Competitions that are re-pointed get OidComp "Indefinido".
	''' </summary>
	Private Sub actualizoNuevoOidCaballo(ByVal oidCaballo As String, ByVal oidV As String)
		Dim caballo As CCaballo
		Dim c As CCompetencia

		For Each caballo In Me.listaCaballosImportados
			If Not caballo.Padre Is Nothing Then
				If caballo.Padre.OidCaballo = oidV Then caballo.Padre.OidCaballo = oidCaballo
			End If
			If Not caballo.Madre Is Nothing Then
				If caballo.Madre.OidCaballo = oidV Then caballo.Madre.OidCaballo = oidCaballo
			End If
		Next
		For Each c In Me.listaCompetenciasAImportar
			If c.OidC = oidV Then c.OidC = oidCaballo : c.OidComp = "Indefinido"
		Next
	End Sub
    ''' <summary>
    ''' Copies database values onto the imported horse. Text is copied when non-blank, dates when
    ''' not Date.MinValue (also setting the matching flag), breeder and owner when not "Indefinido",
    ''' and parents when present.
    ''' </summary>
    Private Sub agregoDatosFaltantes(ByVal caballoEnBD As CCaballo, ByRef cabAIngresar As CCaballo)
        With caballoEnBD
            If .Nombre.Trim <> "" Then cabAIngresar.Nombre = caballoEnBD.Nombre
            cabAIngresar.OidCaballo = caballoEnBD.OidCaballo
            If .Preparatorio.Trim <> "" Then cabAIngresar.Preparatorio = .Preparatorio
            If .RP.Trim <> "" Then cabAIngresar.RP = .RP
            ' These flags are overwritten unconditionally, but a Domador, FechaMuerto or
            ' FechaVendido below can still force its flag back to True.
            cabAIngresar.Sexo = .Sexo
            cabAIngresar.EstaCastrado = .EstaCastrado
            cabAIngresar.EstaDomado = .EstaDomado
            cabAIngresar.EstaInscripto = .EstaInscripto
            cabAIngresar.EstaMuerto = .EstaMuerto
            cabAIngresar.EstaPreñada = .EstaPreñada
            cabAIngresar.EstaVendido = .EstaVendido
            If .Cabaña.Trim <> "" Then cabAIngresar.Cabaña = .Cabaña
            If .Localidad.Trim <> "" Then cabAIngresar.Localidad = .Localidad
            If .Descripcion.Trim <> "" Then cabAIngresar.Descripcion = .Descripcion
            If .Domador.Trim <> "" Then
                cabAIngresar.Domador = .Domador
                cabAIngresar.EstaDomado = True
            End If
            If .FechaMuerto <> Date.MinValue Then
                cabAIngresar.FechaMuerto = .FechaMuerto
                cabAIngresar.EstaMuerto = True
            End If
            If .FechaVendido <> Date.MinValue Then
                cabAIngresar.FechaVendido = .FechaVendido
                cabAIngresar.EstaVendido = True
            End If
            If .Nacimiento <> Date.MinValue Then cabAIngresar.Nacimiento = .Nacimiento
            ' Pelo is compared without Trim, unlike the other text fields.
            If .Pelo <> "" Then cabAIngresar.Pelo = .Pelo
            If .SeñasCabeza.Trim <> "" Then cabAIngresar.SeñasCabeza = .SeñasCabeza
            If .SeñasPatas.Trim <> "" Then cabAIngresar.SeñasPatas = .SeñasPatas
            If .SeñasCuerpo.Trim <> "" Then cabAIngresar.SeñasCuerpo = .SeñasCuerpo
            If .Criador <> "Indefinido" Then cabAIngresar.Criador = .Criador
            If .Propietario <> "Indefinido" Then cabAIngresar.Propietario = .Propietario
            If Not .Padre Is Nothing Then cabAIngresar.Padre = .Padre
            If Not .Madre Is Nothing Then cabAIngresar.Madre = .Madre
        End With
    End Sub

End Class
