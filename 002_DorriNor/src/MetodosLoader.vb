' Imports a fixed-width horse registry file and a companion breeders file into the GalriRel
' entities on a background thread, and reports counts and elapsed time to the loader window.
' cargarCaballos resets the module's tables and starts threadLoader. That thread runs
' LeerArchivoRRGG, which fills the code tables and registers breeders. It then passes each horse
' line whose first three characters are a known breed code to IngresoCaballos, and finally calls
' recorroHashBuscandoPadres to link sires and dams. Parents are linked in a second pass because a
' parent's record id is known only once its own line has been saved, and that line may come later
' in the file. CargoCaballosDeArchivoCRIOC is a separate import from a compressed XML file and
' runs on the caller's thread.
Imports GalriRel
Imports System.IO
Imports System.Threading


Module MetodosLoader
    ''' <summary>
    ''' Set by cargarCaballos before the thread starts. The loader thread reads the file paths from
    ''' it and sends every progress change to it through EnVentana.
    ''' </summary>
    Private ventana As ARULoader

    ''' <summary>
    ''' Maps a three-character BU prefix to a breed name. A horse line is imported only if its
    ''' prefix is a key here. No code in this module clears it, so it is filled once and kept across
    ''' loads.
    ''' </summary>
    Private Dim hashRazas As New Collections.Hashtable
    ''' <summary>
    ''' Code tables for coats and marks, keyed by the three-character codes in the horse file. They
    ''' are cleared at the start and end of each load and refilled by the cargoHash methods, which
    ''' fill a table only while it is empty.
    ''' </summary>
    Private Dim hashPelos As New Collections.Hashtable
    Private Dim hashSeñasCuerpo As New Collections.Hashtable
    Private Dim hashSeñasPatas As New Collections.Hashtable
    Private Dim hashSeñasCabeza As New Collections.Hashtable
    ''' <summary>
    ''' Key is the first four characters of a breeders-file line. Value is the CCriador found by
    ''' name or newly saved, and the horse lines use its oidCriador.
    ''' </summary>
    Private Dim hashCriadores As New Collections.Hashtable
    ''' <summary>
    ''' Key is the horse BU. Value is {sireBU, damBU}, filled while reading and resolved afterwards.
    ''' </summary>
    Private Dim hashPadres As New Collections.Hashtable 'Va a guardar adentro (BU, oid padres)
    ''' <summary>
    ''' Maps each BU saved in this load to its oidCaballo, plus three seeded entries.
    ''' recorroHashBuscandoPadres reads it to turn parent BUs into ids.
    ''' </summary>
    Private Dim mapaOidBU As New Collections.Hashtable 'Va a tener los BU y los oids

    ''' <summary>
    ''' Set from the window through DetenerProcesoDeCarga and read by the loader loop before each
    ''' horse line. cargarCaballos resets it for the next load.
    ''' </summary>
    Private DeboCancelar As Boolean = False

    ''' <summary>
    ''' Holds the thread of the latest load. A new call to cargarCaballos replaces it without
    ''' waiting for the previous thread.
    ''' </summary>
    Public threadLoader As Thread
    ''' <summary>
    ''' Stops reading at the next horse line. Lines already saved stay saved, the parent pass still
    ''' runs over them, and the window still shows the finished message.
    ''' </summary>
    Public Sub DetenerProcesoDeCarga()
        DeboCancelar = True
    End Sub

    ''' <summary>
    ''' Clears every table except hashRazas, so that LeerArchivoRRGG refills them. The cargoHash
    ''' methods skip any table that still has entries.
    ''' </summary>
    Public Sub cargarCaballos(ByVal vent As Form)
        hashPelos.Clear()
        hashRazas.Clear()
        hashSeñasCabeza.Clear()
        hashSeñasCuerpo.Clear()
        hashSeñasPatas.Clear()
        hashCriadores.Clear()
        hashPadres.Clear()
        mapaOidBU.Clear()
        DeboCancelar = False

        ' Must be assigned before the thread starts, because every step of the load reads ventana.
        ventana = vent

        ' A line the load can't read (short, with a bad date, or a BU the file repeats) ends the
        ' load with its message, and the window takes files again, as at the end of a load.
        threadLoader = New Thread(Sub()
                                      Try
                                          LeerArchivoRRGG()
                                      Catch ex As Exception
                                          EnVentana(Sub()
                                                        Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", ex.Message, InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                                                        ventana.GroupBox1.Enabled = True
                                                    End Sub)
                                      End Try
                                  End Sub)
        ' Start returns at once, so the window stays responsive. GroupBox1 is enabled again only
        ' at the end of LeerArchivoRRGG or in the handler above.
        threadLoader.Start()

    End Sub

    ''' <summary>
    ''' The order matters. The code tables and breeders must be loaded before any horse line is
    ''' read, and parents can be linked only after every horse line has been saved.
    ''' </summary>
    Private Sub LeerArchivoRRGG()
        '*** Guardo caracteres en hash ***
        cargoHashPelos()
        ' Fills hashRazas only on the first load, because no step ever empties it.
        cargoHashRazas()
        cargoHashSeñasCabeza()
        cargoHashSeñasPatas()
        cargoHashSeñasCuerpo()

        Dim archivoAnimales As String
        Dim archivoCriadores As String
        Dim InicioProceso As Date = New Date
        InicioProceso = Date.Now
        archivoAnimales = ventana.txtArchivoAnimales.Text
        archivoCriadores = ventana.txtArchivoCriadores.Text

        '*** Inicializo y cargo hash de criadores ***
        hashCriadores.Clear() '< limpio el hash antes

        ' Each breeders line is a four-character code, one separator character, then the name.
        Dim sr_Criadores As New StreamReader(archivoCriadores, System.Text.Encoding.UTF7)

        Dim nroCriador As New Object
        Dim nombreCriador As New Object
        Do While sr_Criadores.Peek >= 0
            Dim linea_RGInit As String = sr_Criadores.ReadLine()
            ' For example, "0123 ABC" gives the key "0123" and the name "ABC". A line shorter than
            ' five characters makes Substring throw, which ends the load.
            nroCriador = linea_RGInit.Substring(0, 4)
            nombreCriador = linea_RGInit.Substring(5, linea_RGInit.Length - 5).Trim()
            Dim unCriador As New CCriador
            unCriador.Nombre = nombreCriador
            ' An existing breeder with the same name is reused, so two codes that carry one name
            ' share a single record. A new breeder is saved before it is stored in the table.
            Dim unCri As CCriador = CCriador.GetCriadorDeNombre(unCriador.Nombre)
            If unCri Is Nothing Then
                unCriador.CrearActualizarRegistro()
                ' A code that appears twice in the breeders file makes Add throw, and the handler
                ' in cargarCaballos reports it.
                hashCriadores.Add(nroCriador, unCriador)
            Else
                hashCriadores.Add(nroCriador, unCri)
            End If
        Loop


        sr_Criadores.Close()

        '*** Leo el archivo de caballos ***
        Dim sr_Caballos As New StreamReader(archivoAnimales, System.Text.Encoding.UTF7)
        Dim lineaRRGGLeida As String

        ' A parent field that holds only the prefix "33A" or "33B" with no number builds exactly
        ' these keys, so that parent resolves to "Indefinido".
        mapaOidBU.Add("", "Indefinido")
        mapaOidBU.Add("33B", "Indefinido")
        mapaOidBU.Add("33A", "Indefinido")


        'Para el cálculo de tiempo:
        Dim unTime As TimeSpan
        ' Each line is one horse. The cancel flag is checked before every line is read.
        Do While (sr_Caballos.Peek >= 0) And (Not DeboCancelar)
            Dim claveHash As String

            lineaRRGGLeida = sr_Caballos.ReadLine
            ' A line shorter than three characters makes Substring throw and ends the load.
            claveHash = lineaRRGGLeida.Substring(0, 3)
            ' Lines with other prefixes are skipped and not counted, but the elapsed time still
            ' updates for them.
            If hashRazas.ContainsKey(claveHash) Then 'Si es una raza que soporta el programa...ingreso
                Dim Modificacion As Boolean = IngresoCaballos(lineaRRGGLeida) 'cada línea representa un caballo.
                ' Invoke blocks until the window has applied the change, so the counters match the
                ' lines processed.
                EnVentana(Sub()
                              ventana.cantidadCaballos += 1
                              If Modificacion Then
                                  ' The labels are parsed with CDbl, so they must already hold
                                  ' numbers. The sum is written back as text.
                                  ventana.lblCaballosModificados.Text = CDbl(ventana.lblCaballosModificados.Text) + 1
                              Else
                                  ventana.lblCaballosNuevos.Text = CDbl(ventana.lblCaballosNuevos.Text) + 1
                              End If
                          End Sub)
            End If
            'Calculo del tiempo transcurrido
            unTime = DateTime.Now.Subtract(InicioProceso)
            ' TimeSpan.Minutes is only the minutes component, so a run of 1 h 5 min 12 s shows
            ' "05:12".
            EnVentana(Sub() ventana.lblTiempoTranscurrido.Text = unTime.Minutes.ToString("00") & ":" & unTime.Seconds.ToString("00"))
        Loop
        sr_Caballos.Close()

        'Calculo del tiempo transcurrido
        unTime = DateTime.Now.Subtract(InicioProceso)
        EnVentana(Sub() ventana.lblTiempoTranscurrido.Text = unTime.Minutes.ToString("00") & ":" & unTime.Seconds.ToString("00"))
        EnVentana(Sub() ventana.BarraProgreso.Text = Traductor.GetTextFor("_intl_ActualizandoDatos_"))

        ' Runs after every line is saved, so every BU in the file is in mapaOidBU by now.
        recorroHashBuscandoPadres()

        'Calculo del tiempo transcurrido
        unTime = DateTime.Now.Subtract(InicioProceso)
        EnVentana(Sub() ventana.lblTiempoTranscurrido.Text = unTime.Minutes.ToString("00") & ":" & unTime.Seconds.ToString("00"))

        ' Empties the tables so that the next load refills them. hashRazas is kept.
        hashCriadores.Clear()
        mapaOidBU.Clear()
        hashPadres.Clear()
        hashPelos.Clear()
        hashSeñasCuerpo.Clear() '< limpio el hash antes

        hashSeñasCabeza.Clear() '< limpio el hash antes
        hashSeñasPatas.Clear() '< limpio el hash antes


        EnVentana(Sub()
                      ventana.BarraProgreso.Text = Traductor.GetTextFor("_intl_CargaDeCaballosFinalizada_")
                      ventana.GroupBox1.Enabled = True
                  End Sub)
    End Sub

    ''' <summary>
    ''' Runs a change to the loader window on the window's thread: the load runs on threadLoader,
    ''' and Mono's controls are not safe to change from another thread. A window already closed
    ''' takes no more changes.
    ''' </summary>
    Private Sub EnVentana(ByVal cambio As MethodInvoker)
        ' Invoke waits for the window thread to run the change before the loader continues.
        If Not ventana.IsDisposed Then ventana.Invoke(cambio)
    End Sub
    ''' <summary>
    ''' Parses one fixed-width line and saves the horse. It returns True when a horse with this BU
    ''' and breed already existed, which counts as modified, and False otherwise. A BU ending in "-"
    ''' or "_" is not saved and returns False, so it is counted as new.
    ''' </summary>
    Private Function IngresoCaballos(ByVal linea As String) As Boolean
        Dim returnVal As Boolean
        Dim unCaballo As New CCaballo
        Dim strBaseBU As String
        Dim strNumeroBU As String
        Dim strPelos, strSeñaCabeza, strPadreBU, strMadreBU As String
        Dim strSeñaCuerpo, strSeñaPata1 As String
        Dim criaCriador, propCriador As CCriador

        strBaseBU = linea.Substring(0, 3)
        ' The BU is the prefix plus the trimmed number in columns 3 to 9. For example, "33A"
        ' followed by "   1234" gives "33A1234".
        strNumeroBU = linea.Substring(3, 7).Trim()
        unCaballo.BU = strBaseBU & strNumeroBU
        unCaballo.Raza = hashRazas.Item(strBaseBU)

        If Not unCaballo.BU.EndsWith("-") And Not unCaballo.BU.EndsWith("_") Then 'Si el BU no es de los no inscriptos(se actualizan).
            unCaballo.EstaInscripto = True

            If GalriRel.CCaballo.ExisteCaballoDeBU(unCaballo.BU, unCaballo.Raza) Then        'Si ya existe el BU, ya se ingresó el caballo
                ' The stored horse replaces the new object, so any field the line leaves unset
                ' keeps its stored value.
                unCaballo = GalriRel.CCaballo.GetCaballoDeBU(unCaballo.BU, unCaballo.Raza)
                returnVal = True '(modifico)
            Else
                returnVal = False '(nuevo)
            End If

            unCaballo.InformacionDeRRGG = True 'Como el BU es el del SENACSA.

            If linea.Substring(10, 5).Trim <> "" Then
                unCaballo.RP = linea.Substring(10, 5).Trim

            Else
                unCaballo.RP = ""
            End If

            ' Only "M" or "H" sets the sex. Any other character keeps the current value.
            If linea.Substring(15, 1) = "M" Then
                unCaballo.Sexo = "Macho"
            ElseIf linea.Substring(15, 1) = "H" Then
                unCaballo.Sexo = "Hembra"
            End If

            If linea.Substring(16, 8).Trim <> "" Then
                ' The date is yyyymmdd in columns 16 to 23. For example, "20050315" gives 15 March
                ' 2005. A blank field gives Date.MinValue.
                unCaballo.Nacimiento = New Date(Integer.Parse(linea.Substring(16, 4)), Integer.Parse(linea.Substring(20, 2)), Integer.Parse(linea.Substring(22, 2))).Date
            Else
                unCaballo.Nacimiento = Date.MinValue
            End If

            ' The name is the 40 characters from column 24, trimmed.
            unCaballo.Nombre = linea.Substring(24, 40).Trim

            'Cargo el preparatorio.
            If linea.Substring(160, 1).Trim <> "" Then 'desde Jun, Jul, Aug y Sep, 06
                ' Codes B, 1, 2, 3 and D map to stage names. Any other non-blank code leaves
                ' Preparatorio as it was.
                Select Case linea.Substring(160, 1).Trim
                    Case "B" : unCaballo.Preparatorio = "BASE"
                    Case "1" : unCaballo.Preparatorio = "I"
                    Case "2" : unCaballo.Preparatorio = "II"
                    Case "3" : unCaballo.Preparatorio = "III"
                    Case "D" : unCaballo.Preparatorio = "DEF"
                End Select
            Else
                ' A blank stage on a "33A" horse means DEF. A blank stage with other prefixes
                ' leaves the field untouched.
                If strBaseBU = "33A" Then
                    unCaballo.Preparatorio = "DEF" 'Los que tienen 33A, son inscriptos def.
                End If
            End If
            'Acá me toca preguntar si el criador ya existe o no...
            Dim cria As String = linea.Substring(83, 4).Trim
            ' The breeder code is in columns 83 to 86 and the owner code in columns 88 to 91, both
            ' trimmed before the lookup.
            Dim prop As String = linea.Substring(88, 4).Trim


            ' A blank code, or a code not in hashCriadores, stores "Indefinido" instead of an id.
            If cria <> "" Then
                If hashCriadores.Contains(cria) Then
                    criaCriador = hashCriadores.Item(cria)
                End If
                If Not criaCriador Is Nothing Then
                    unCaballo.Criador = criaCriador.oidCriador
                Else 'Es imposible, porque yo los tengo que dar de alta antes en el archivo de criadores 
                    unCaballo.Criador = "Indefinido"
                End If


            Else
                unCaballo.Criador = "Indefinido"
            End If

            ' Uses the same rule as the breeder, with the owner's code.
            If prop <> "" Then
                If hashCriadores.Contains(prop) Then
                    propCriador = hashCriadores.Item(prop)
                End If
                If Not propCriador Is Nothing Then
                    unCaballo.Propietario = propCriador.oidCriador
                Else 'Es imposible, porque yo los tengo que dar de alta antes en el archivo de criadores 
                    unCaballo.Propietario = "Indefinido"

                End If

            Else
                unCaballo.Propietario = "Indefinido"

            End If

            ' The coat code is in columns 165 to 167. A known code assigns its name and creates
            ' that name in the Pelo catalog if it is missing. An unknown code leaves Pelo
            ' unchanged.
            strPelos = linea.Substring(165, 3).Trim()
            If strPelos <> "" Then
                If hashPelos.ContainsKey(strPelos) Then
                    Dim elPelo As String = hashPelos.Item(strPelos)
                    Dim unPelo As New Pelo
                    unPelo.Nombre = elPelo

                    If Pelo.ExistePelo(unPelo) Then 'si no existe el Pelo en el sistema, crearlo
                        If elPelo <> "" Then
                            unCaballo.Pelo = elPelo
                        End If
                    Else
                        unPelo.CrearActualizarRegistro()
                        unCaballo.Pelo = elPelo
                    End If

                End If
            End If

            ' Three mark codes sit in columns 168 to 176. Reading them requires a line of at least
            ' 177 characters, otherwise Substring throws.
            strSeñaCabeza = linea.Substring(168, 3).Trim()
            strSeñaCuerpo = linea.Substring(171, 3).Trim()
            strSeñaPata1 = linea.Substring(174, 3).Trim()
            ' Each code is filed under the category of the table that holds it, whatever column it
            ' came from.
            CargoSeñas(unCaballo, strSeñaCabeza)

            CargoSeñas(unCaballo, strSeñaCuerpo)
            CargoSeñas(unCaballo, strSeñaPata1)
            ' The sire is the prefix in columns 93 to 95 plus the number in columns 96 to 102. The
            ' dam is the prefix in columns 103 to 105 plus the number in columns 106 to 112. For
            ' example, "33B" and "5678" give "33B5678". The pair is stored now and resolved later,
            ' because the parent's id is known only after its own line is saved.
            strPadreBU = linea.Substring(96, 7).Trim()
            strMadreBU = linea.Substring(106, 7).Trim()
            strPadreBU = linea.Substring(93, 3).Trim() & strPadreBU
            strMadreBU = linea.Substring(103, 3).Trim() & strMadreBU

            ' Stored as the pair {sireBU, damBU}, for example {"33A1234", "33B5678"}, so a BU with
            ' a dash, such as an unregistered "33A1234-", stays whole. A BU repeated in the file
            ' makes Add throw, which ends the import thread.
            hashPadres.Add(unCaballo.BU, New String() {strPadreBU, strMadreBU}) 'Yo genero el hash, y después recorro el hash buscando los padres y madres
            'y hago un update de las tablas CBU y la CCaballo
            'Acá se agrega el caballo al sistema
            unCaballo.CrearActualizarRegistro()
            'Necesito aca meeter en el hash el BU y el oidCaballo
            mapaOidBU.Add(unCaballo.BU, unCaballo.oidCaballo)
        End If
        ' Stays False for BUs ending in "-" or "_", since returnVal is set only inside the If.
        Return returnVal

    End Function

    ''' <summary>
    ''' Ignores a blank code and "D16". The tables are searched in the order head, body, legs, and
    ''' the first match wins. A later code of the same category overwrites an earlier one on the
    ''' horse, so two leg codes keep the second. Unknown codes change nothing. The matched name is
    ''' added to the Senia catalog with its type if it is missing.
    ''' </summary>
    Private Sub CargoSeñas(ByRef unCab As CCaballo, ByVal strSeña As String)
        If (strSeña <> "") And (strSeña <> "D16") Then
            If hashSeñasCabeza.ContainsKey(strSeña) Then
                unCab.SeñasCabeza = hashSeñasCabeza.Item(strSeña)

                Dim unaSenia As New Senia
                unaSenia.Nombre = unCab.SeñasCabeza
                unaSenia.Tipo = Senia.TipoSenia.Cabeza
                If Not Senia.ExisteSenia(unaSenia) Then
                    unaSenia.CrearActualizarRegistro()

                End If
            ElseIf hashSeñasCuerpo.ContainsKey(strSeña) Then


                unCab.SeñasCuerpo = hashSeñasCuerpo.Item(strSeña)

                Dim unaSenia As New Senia
                unaSenia.Nombre = unCab.SeñasCuerpo
                unaSenia.Tipo = Senia.TipoSenia.Cuerpo
                If Not Senia.ExisteSenia(unaSenia) Then
                    unaSenia.CrearActualizarRegistro()

                End If


            ElseIf hashSeñasPatas.ContainsKey(strSeña) Then


                unCab.SeñasPatas = hashSeñasPatas.Item(strSeña)


                Dim unaSenia As New Senia
                unaSenia.Nombre = unCab.SeñasPatas
                unaSenia.Tipo = Senia.TipoSenia.Patas
                If Not Senia.ExisteSenia(unaSenia) Then
                    unaSenia.CrearActualizarRegistro()

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' For each horse saved in this load, looks up its parents' BUs in mapaOidBU. A missing key
    ''' yields Nothing, which VB compares equal to "", so that parent becomes "Indefinido". Only
    ''' this load's horses are in the map, so a parent that appears in no line of this file also
    ''' becomes "Indefinido".
    ''' </summary>
    Private Sub recorroHashBuscandoPadres()

        Dim cab As String
        For Each cab In hashPadres.Keys

            Dim vector As String()
            vector = CType(hashPadres.Item(cab), String())

            Dim oidPadre As String = "Indefinido"
            Dim oidMadre As String = "Indefinido"

            'CUIDADO, porque yo también voy con los no encontrados (la otra opción -> buscar adentro del hash de padres.
            If vector(0) <> "" Then
                'encuentraOidBU
                oidPadre = mapaOidBU.Item(vector(0))
                If oidPadre = "" Then
                    oidPadre = "Indefinido"
                End If
            End If

            If vector(1) <> "" Then

                oidMadre = mapaOidBU.Item(vector(1))
                If oidMadre = "" Then
                    oidMadre = "Indefinido"
                End If
            End If

            ' Updates by the horse's BU, the key of hashPadres, with a parent id or "Indefinido"
            ' for each side.
            CCaballo.UpdatePadresCaballo(cab, oidPadre, oidMadre)
        Next

    End Sub
#Region "Cargo hash de Pelos"
    ''' <summary>
    ''' Several breeds have two prefixes that map to the same name. Filled only while empty.
    ''' </summary>
    Public Sub cargoHashRazas()
        If hashRazas.Count = 0 Then

            hashRazas.Add("33A", "Criolla")
            hashRazas.Add("33B", "Criolla")
            hashRazas.Add("33C", "Shetland Pony")
            hashRazas.Add("33D", "Shetland Pony")
            hashRazas.Add("33E", "Belga")
            hashRazas.Add("33F", "Belga")
            hashRazas.Add("33G", "Percherón")
            hashRazas.Add("33H", "Percherón")
            hashRazas.Add("33I", "Cuarto de Milla")
            hashRazas.Add("33J", "Cuarto de Milla")
            hashRazas.Add("33K", "Hackney")
            hashRazas.Add("33L", "Hackney")
            hashRazas.Add("33M", "Suffolk Punch")
            hashRazas.Add("33N", "Suffolk Punch")
            hashRazas.Add("33O", "Polo Pony")
            hashRazas.Add("33P", "Hannoveriana")
            hashRazas.Add("33Q", "Hannoveriana")
            hashRazas.Add("33R", "Cruzarabe")
            hashRazas.Add("33S", "Appaloosa")
            hashRazas.Add("33T", "Appaloosa")
            hashRazas.Add("33U", "Arabe")
            hashRazas.Add("33V", "American Trotter")
            hashRazas.Add("33W", "American Trotter")
            hashRazas.Add("33X", "Caballos Deportivos")
            hashRazas.Add("33Z", "Anglo Normando")

        End If
    End Sub

    ''' <summary>
    ''' Keyed by the coat code in column 165. The names are stored exactly as written, including
    ''' trailing spaces such as the one in the "A62" entry, and that text goes into the Pelo
    ''' catalog.
    ''' </summary>
    Public Sub cargoHashPelos()

        If hashPelos.Count = 0 Then

            hashPelos.Add("A01", "ALAZAN")
            hashPelos.Add("A02", "ALAZAN CLARO")
            hashPelos.Add("A03", "ALAZAN OVERO")
            hashPelos.Add("A04", "ALAZAN REQUEMADO")
            hashPelos.Add("A05", "ALAZAN ROSILLO")
            hashPelos.Add("A06", "SIRIO")
            hashPelos.Add("A07", "AZULEJO")
            hashPelos.Add("A08", "BAYO")
            hashPelos.Add("A09", "BAYO ACEBRADO")
            hashPelos.Add("A10", "BAYO AMARILLO")
            hashPelos.Add("A11", "BAYO BLANCO")
            hashPelos.Add("A12", "BAYO CABOS NEGROS")
            hashPelos.Add("A13", "BAYO CEBRUNO")
            hashPelos.Add("A14", "BAYO CRINES BLANCAS")
            hashPelos.Add("A15", "BAYO ENCERADO")
            hashPelos.Add("A16", "BAYO HUEVO DE PATO")
            hashPelos.Add("A17", "BAYO MORO")
            hashPelos.Add("A18", "BAYO NARANJO")
            hashPelos.Add("A19", "BAYO OVERO")
            hashPelos.Add("A20", "BAYO RODADO")
            hashPelos.Add("A21", "BAYO ROSILLO")
            hashPelos.Add("A22", "BLANCO")
            hashPelos.Add("A23", "BLANCO OJOS NEGROS")
            hashPelos.Add("A24", "BLANCO PORCELANO")
            hashPelos.Add("A25", "CEBRUNO")
            hashPelos.Add("A26", "COLORADO")
            hashPelos.Add("A27", "COLORADO CLARO")
            hashPelos.Add("A28", "COLORADO REQUEMADO")
            hashPelos.Add("A29", "DORADILLO")
            hashPelos.Add("A30", "GATEADO")
            hashPelos.Add("A31", "GATEADO ACEBRADO")
            hashPelos.Add("A32", "GATEADO BARCINO")
            hashPelos.Add("A33", "GATEADO CABOS NEGROS")
            hashPelos.Add("A34", "GATEADO CLARO")
            hashPelos.Add("A35", "GATEADO OVERO")
            hashPelos.Add("A36", "GATEADO RUBIO")
            hashPelos.Add("A37", "GATEADO TIZNADO")
            hashPelos.Add("A38", "GATEADO TOSTADO")
            hashPelos.Add("A39", "LOBUNO")

            hashPelos.Add("A40", "LOBUNO ACEBRADO")
            hashPelos.Add("A41", "LOBUNO CLARO")
            hashPelos.Add("A42", "LOBUNO MORO")
            hashPelos.Add("A43", "LOBUNO NEGRO")
            hashPelos.Add("A44", "LOBUNO OVERO")
            hashPelos.Add("A45", "MORO")
            hashPelos.Add("A46", "MORO NEVADO")
            hashPelos.Add("A47", "MORO NEGRO")
            hashPelos.Add("A48", "MORO OVERO")
            hashPelos.Add("A49", "OSCURO")
            hashPelos.Add("A50", "OSCURO RENEGRIDO")
            hashPelos.Add("A51", "OVERO")
            hashPelos.Add("A52", "OVERO NEGRO")
            hashPelos.Add("A53", "OVERO ROSADO")
            hashPelos.Add("A54", "OVERO AZULEJO")
            hashPelos.Add("A55", "PANGARE")
            hashPelos.Add("A56", "PICAZO")
            hashPelos.Add("A57", "ROSILLO")
            hashPelos.Add("A58", "ROSILLO COLORADO")
            hashPelos.Add("A59", "ROSILLO GATEADO")
            hashPelos.Add("A60", "ROSILLO MORO")
            hashPelos.Add("A61", "ROSILLO OVERO")
            hashPelos.Add("A62", "ROSILLO PANGARE ")

            hashPelos.Add("A63", "TOBIANO")
            hashPelos.Add("A64", "TOBIANO BAYO")
            hashPelos.Add("A65", "TOBIANO COLORADO")
            hashPelos.Add("A66", "TOBIANO GATEADO")
            hashPelos.Add("A67", "TOBIANO NEGRO")
            hashPelos.Add("A68", "TOBIANO MORO")
            hashPelos.Add("A69", "TOBIANO ROSILLO")
            hashPelos.Add("A70", "TOBIANO LOBUNO")
            hashPelos.Add("A71", "TORDILLO")
            hashPelos.Add("A72", "TORDILLO AZAFRANADO")
            hashPelos.Add("A73", "TORDILLO BLANCO")
            hashPelos.Add("A74", "TORDILLO LOBUNO")
            hashPelos.Add("A75", "TORDILLO MORO")
            hashPelos.Add("A76", "TORDILLO MOSQUEADO")
            hashPelos.Add("A77", "TORDILLO NEGRO")
            hashPelos.Add("A78", "TORDILLO OVERO")
            hashPelos.Add("A79", "TORDILLO RODADO")
            hashPelos.Add("A80", "TORDILLO SABINO")
            hashPelos.Add("A81", "TOSTADO")
            hashPelos.Add("A82", "TOSTADO CLARO")
            hashPelos.Add("A83", "TOSTADO NEGRO")
            hashPelos.Add("A84", "TOSTADO OVERO")
            hashPelos.Add("A85", "TOSTADO ROSILLO")

            hashPelos.Add("A86", "ZAINO")
            hashPelos.Add("A87", "ZAINO CLARO")
            hashPelos.Add("A88", "ZAINO COLORADO")
            hashPelos.Add("A89", "ZAINO MORO")
            hashPelos.Add("A90", "ZAINO NEGRO")
            hashPelos.Add("A91", "ZAINO OVERO")
            'Estos pelos se agregaron a la versión de Octubre del formulario RRGG
            hashPelos.Add("A92", "ENTREPELADO")
            hashPelos.Add("A93", "GATEADO CEBRUNO")
            hashPelos.Add("A94", "GATEADO LOBO")
            hashPelos.Add("A95", "GATEADO NEGRO")
            hashPelos.Add("A96", "GATEADO PARDO")
            hashPelos.Add("A97", "MORO BRONCEADO")
            hashPelos.Add("A98", "MORO PLATEADO")
            hashPelos.Add("A99", "PICAZO OVERO")
            hashPelos.Add("AA1", "ROSILLO PLATEADO")
            hashPelos.Add("AA2", "TOBIANO TORDILLO")
            hashPelos.Add("AA3", "TOBIANO TOSTADO ")
            hashPelos.Add("AA4", "TOBIANO ZAINO")
            hashPelos.Add("AA5", "TORDILLO VINAGRE")
            hashPelos.Add("AA6", "TOSTADO REQUEMADO")
            hashPelos.Add("AA7", "TOSTADO RUBIO")
            hashPelos.Add("AA8", "ZAINO PARDO")
            hashPelos.Add("AA9", "LEOPARDO TRICOLOR")

            hashPelos.Add("AB2", "LEOPARDO COLORADO")
            hashPelos.Add("AB3", "LEOPARDO NEGRO")
            hashPelos.Add("AB4", "LEOPARDO")
            hashPelos.Add("AB5", "LEOPARDO ZAINO")
            hashPelos.Add("AB6", "LEOPARDO TOSTADO")
            hashPelos.Add("AB7", "NEVADO")
            hashPelos.Add("AB8", "BARROSO")
            hashPelos.Add("AB9", "OVERO COLORADO")


        End If
    End Sub

    ''' <summary>
    ''' Head marks. "B10" is here, so CargoSeñas treats it as a head mark, since it searches this
    ''' table first.
    ''' </summary>
    Public Sub cargoHashSeñasCabeza()
        If hashSeñasCabeza.Count = 0 Then
            hashSeñasCabeza.Add("C01", "CORAZON")
            hashSeñasCabeza.Add("C02", "ESTRELLA")
            hashSeñasCabeza.Add("C03", "FIADOR")
            hashSeñasCabeza.Add("C04", "GARGANTILLA")
            hashSeñasCabeza.Add("C05", "LISTA")
            hashSeñasCabeza.Add("C06", "LISTA CORTADA")
            hashSeñasCabeza.Add("C07", "LISTA TUERTA")
            hashSeñasCabeza.Add("C08", "LUCERO")
            hashSeñasCabeza.Add("C09", "MALACARA")
            hashSeñasCabeza.Add("C10", "MANCHA EN LA FRENTE")
            hashSeñasCabeza.Add("C11", "MASCARILLA")
            hashSeñasCabeza.Add("C12", "MEDIA LUNA")
            hashSeñasCabeza.Add("C13", "PAMPA")
            hashSeñasCabeza.Add("C14", "LABIO INFERIOR")
            hashSeñasCabeza.Add("C15", "PICO BLANCO")
            hashSeñasCabeza.Add("C16", "TESTERILLA")
            hashSeñasCabeza.Add("C17", "ESTRELLA Y PICO BLANCO")
            hashSeñasCabeza.Add("C18", "PELOS BLANCOS")
            hashSeñasCabeza.Add("C19", "EST.Y LISTA")
            hashSeñasCabeza.Add("C20", "EST., LISTA Y PICO")
            hashSeñasCabeza.Add("C21", "LISTA Y PICO")

            hashSeñasCabeza.Add("C22", "MANCHA FTE.")
            hashSeñasCabeza.Add("C23", "MANCHA FRENTE Y LISTA HOC.")
            hashSeñasCabeza.Add("C24", "MANCHA FRENTE Y PICO")
            hashSeñasCabeza.Add("C25", "MALACARA AL PICO")
            hashSeñasCabeza.Add("C26", "PINTA EN LA FRENTE Y PICO")
            hashSeñasCabeza.Add("C27", "LUCERO Y PICO BLANCO")
            hashSeñasCabeza.Add("C28", "PINTA FRENTE")
            hashSeñasCabeza.Add("C29", "FRENTE BLANCA")
            hashSeñasCabeza.Add("C30", "LUCERO LISTA Y PICO")
            hashSeñasCabeza.Add("C31", "LUCERO Y LISTA")
            hashSeñasCabeza.Add("C32", "LISTA AL PICO")
            hashSeñasCabeza.Add("C33", "PELOS BLANCOS Y PICO")
            hashSeñasCabeza.Add("C34", "FRENTE BLANCA Y PICO")
            hashSeñasCabeza.Add("C35", "PELITOS FRENTE")
            hashSeñasCabeza.Add("C36", "PELITOS FRENTE Y PICO")
            hashSeñasCabeza.Add("C37", "MALACARA Y PICO")
            hashSeñasCabeza.Add("C38", "ESTRELLA Y PINTA HOCICO")
            hashSeñasCabeza.Add("C39", "CORAZON Y PICO")
            hashSeñasCabeza.Add("B10", "PERA BLANCA")

        End If
    End Sub
    ''' <summary>
    ''' Body marks. "B04" and "B17" both map to "NEVADO".
    ''' </summary>
    Public Sub cargoHashSeñasCuerpo()
        If hashSeñasCuerpo.Count = 0 Then
            hashSeñasCuerpo.Add("B01", "BRAGADO")
            hashSeñasCuerpo.Add("B02", "FAJADO")
            hashSeñasCuerpo.Add("B03", "MANCHADO")
            hashSeñasCuerpo.Add("B04", "NEVADO")
            hashSeñasCuerpo.Add("B05", "PANGARE")
            hashSeñasCuerpo.Add("B06", "RABICANO")
            hashSeñasCuerpo.Add("B07", "RUANO")
            hashSeñasCuerpo.Add("B08", "TAPADO")
            hashSeñasCuerpo.Add("B09", "MANCHAS")
            hashSeñasCuerpo.Add("B15", "ANCA PINTADA")
            hashSeñasCuerpo.Add("B16", "LEOPARDO")
            hashSeñasCuerpo.Add("B17", "NEVADO")
            hashSeñasCuerpo.Add("B18", "ANCA NEVADA")
            hashSeñasCuerpo.Add("B19", "MANTEADO")
        End If
    End Sub

    ''' <summary>
    ''' Leg marks use codes B11 to B14 and D01 to D15.
    ''' </summary>
    Public Sub cargoHashSeñasPatas()
        If hashSeñasPatas.Count = 0 Then
            hashSeñasPatas.Add("B11", "PINTA MANO DER")
            hashSeñasPatas.Add("B12", "PINTA MANO IZQ")
            hashSeñasPatas.Add("B13", "PINTA PATA DER")
            hashSeñasPatas.Add("B14", "PINTA PATA IZQ")

            hashSeñasPatas.Add("D02", "DOS MANOS BLANCAS")
            hashSeñasPatas.Add("D03", "DOS PATAS BLANCAS")
            hashSeñasPatas.Add("D04", "MANO DERECHA BLANCA")
            hashSeñasPatas.Add("D05", "MANO DER.Y DOS PATAS BLANCAS")
            hashSeñasPatas.Add("D06", "MANO DER.Y PATA IZQ. BLANCA")
            hashSeñasPatas.Add("D07", "MANO IZQUIERDA BLANCA")
            hashSeñasPatas.Add("D08", "MANO IZQ.Y DOS PATAS BLANCAS")
            hashSeñasPatas.Add("D09", "MANO IZQ.Y PATA DER. BLANCAS")
            hashSeñasPatas.Add("D10", "MANO Y PATA DER. BLANCAS")
            hashSeñasPatas.Add("D11", "MANO Y PATA IZQ. BLANCAS")
            hashSeñasPatas.Add("D12", "PATA DERECHA BLANCA")
            hashSeñasPatas.Add("D13", "PATA DER.Y DOS MANOS BLANCAS")
            hashSeñasPatas.Add("D14", "PATA IZQUIERDA BLANCA")
            hashSeñasPatas.Add("D15", "PATA IZQ.Y DOS MANOS BLANCAS")
            hashSeñasPatas.Add("D01", "CUATRO PATAS BLANCAS")
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Decompresses the file to a temporary path, reads it as XML and hands the result to
    ''' ImportacionCRIOC. Errors are shown in message boxes on the caller's thread instead of being
    ''' thrown.
    ''' </summary>
    Public Sub CargoCaballosDeArchivoCRIOC(ByVal pNombreArchivo As String)
        ' Abro el archivo de extensión cric y lo cargo en el dataset
        Dim ImportacionSELVELIN As ImportacionCRIOC
        Dim strRutaTemporal As String = ""

        Try
            ' An empty path throws here, and the general handler reports it as an import error.
            strRutaTemporal = MetodosShared.DescomprimirArchivo(pNombreArchivo)
            If strRutaTemporal.Trim.Length = 0 Then
                Throw New Exception("No fue posible abrir el archivo.")
            End If

            ComponentXML.getInstancia.ReadXML(strRutaTemporal)
            ImportacionSELVELIN = New ImportacionCRIOC(ds)
            ' Paso a String el archivo de xml
            ImportacionSELVELIN.dataSet_TO_Lista()
            ' Doy de alta todas las entidades relacionadas

        Catch exc As Data.ConstraintException
            ' A constraint violation while reading gets its own message about opening the file.
            File.Delete(strRutaTemporal)
            MsgBox(Traductor.GetTextFor("_intl_ErrorAlAbrirArchivoDorriNor_"), MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error al abrir archivo...")
        Catch exc As Exception
            MsgBox(Traductor.GetTextFor("_intl_ErrorEnLaImportacion_"), MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error en la importación...")
        Finally
            ' Removes the temporary file on every path that produced one, success included.
            If Not String.IsNullOrEmpty(strRutaTemporal) Then
                File.Delete(strRutaTemporal)
            End If
            ds.Clear()
        End Try

    End Sub

End Module
