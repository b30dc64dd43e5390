' Holds one horse's record and moves it between two stores. The first is an in-memory XML dataset,
' reached through saveUpdate, load, remove and loadref. The second is a database, reached through
' the broker that GetBroker and the shared functions get from BrokerMgr. Parents are held as
' CCaballo objects, but only their oids reach the dataset row, so load rebuilds them as stubs
' carrying just an oid and loadref or LeerRef must run afterwards to fill them in. The string
' "Indefinido" marks an unknown owner, breeder or parent: saveUpdate writes it for a missing
' parent, and load checks for it before creating one.
Option Strict On
Option Explicit On 

Imports System.Data.OleDb
Public Class CCaballo
    Inherits ObjetoPersistente
    Implements IExportable

    ''' <summary>
    ''' load uses this constructor to build parent stubs and then assigns oidCaballo on each.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Set from ComponentXML.getInstancia each time an instance is constructed, before either
    ''' constructor body runs, even though it is declared after the first constructor. Every
    ''' IExportable method here reads and writes this dataset's Caballo table.
    ''' </summary>
    Protected ds As DataSetXML = ComponentXML.getInstancia.DataSetXML2
    ''' <summary>
    ''' Sets only the inherited oid. Every other field keeps its declared default, such as
    ''' "Indefinido" for owner, breeder and name and "NO" for BU.
    ''' </summary>
    Public Sub New(ByVal unOid As String)
        oid = unOid
    End Sub
#Region "Atributos"
    ''' <summary>
    ''' Backs both InformacionDeRRGG and OrigenRRGG, so setting either one changes the other.
    ''' Neither the dataset row nor load touches it.
    ''' </summary>
    Dim _InfoDeRRGG As Boolean = False

    ''' <summary>
    ''' Holds an oid rather than a name, and is exposed as Propietario. "Indefinido" stands for no
    ''' owner; _oidCriador follows the same rule.
    ''' </summary>
    Private _oidPropietario As String = "Indefinido"
    Private _oidCriador As String = "Indefinido"
    Private _nombre As String = "Indefinido"
    ''' <summary>
    ''' Date.MinValue means no birth date is known. ToString writes an empty field for it instead of
    ''' a date.
    ''' </summary>
    Private _fechaNac As Date = Date.MinValue
    Private _señaCabeza As String = ""
    Private _señaCuerpo As String = ""
    Private _señaPatas As String = ""
    ''' <summary>
    ''' Stays Nothing until LeerRef fills it from the image broker or a caller sets it. No
    ''' IExportable method touches it, and the same holds for _Competencias.
    ''' </summary>
    Private _imagenes As Collection = Nothing
    Private _sexo As String = "Indefinido"
    Private _pelo As String = ""
    Private _RP As String = "Indefinido"
    ''' <summary>
    ''' The literal "NO" means the horse has no BU. BUaMostrar checks for it case-insensitively, and
    ''' Equals compares horses by this field alone.
    ''' </summary>
    Private _BU As String = "NO"
    Private _PREP As String = "Indefinido"
    Private _Descripcion As String = ""
    ''' <summary>
    ''' When filled by load, these are stubs carrying only an oid. loadref (from the dataset) or
    ''' LeerRef (from the database) fills in the rest.
    ''' </summary>
    Private _Madre As CCaballo = Nothing
    Private _Padre As CCaballo = Nothing
    Private _Competencias As Collection = Nothing 
    Private _muerto As Boolean = False
    Private _castrado As Boolean = False
    Private _Domador As String = ""
    Private _domado As Boolean = False
    Private _preñada As Boolean = False
    Private _inscripto As Boolean = False
    Private _cabaña As String = ""
    Private _Localidad As String = ""
    Private _fechaMuerto As Date = Date.MinValue
    Private _fechaVendido As Date = Date.MinValue
    Private _vendido As Boolean = False
    Private _vendidoComents As String = ""
    Private _castradoComents As String = ""
    Private _muertoComents As String = ""
    Private _raza As String = ""
    Private _regADN As String = ""
    Private _asociacion As String = ""
    Private _EstadoCustom1 As Boolean = False
    Private _EstadoCustom2 As Boolean = False
    Private _fechaEstadoCustom1 As Date = Date.MinValue
    Private _fechaEstadoCustom2 As Date = Date.MinValue
    Private _ComentarioEstadoCustom1 As String = ""
    Private _ComentarioEstadoCustom2 As String = ""
    Private _activo As Boolean = False
    Private _sincronizable As Boolean = False
    Private _categoria As Categoria = Nothing
    Private _microchip As String = ""
#End Region

#Region "Propiedades"
    Public Property Microchip() As String
        Get
            Return _microchip
        End Get
        Set(ByVal Value As String)
            _microchip = Value
        End Set
    End Property
    Public Property Asociacion() As String
        Get
            Return _asociacion
        End Get
        Set(ByVal Value As String)
            _asociacion = Value
        End Set
    End Property
    Public Property RegistroADN() As String
        Get
            Return _regADN
        End Get
        Set(ByVal Value As String)
            _regADN = Value
        End Set
    End Property
    Public Property Raza() As String
        Get
            Return _raza
        End Get
        Set(ByVal Value As String)
            _raza = Value
        End Set
    End Property

    Public Property InformacionDeRRGG() As Boolean
        Get
            Return _InfoDeRRGG
        End Get
        Set(ByVal Value As Boolean)
            _InfoDeRRGG = Value
        End Set
    End Property


    ''' <summary>
    ''' Reads and writes the inherited oid, so oidCaballo and oid are the same value, which also
    ''' keys the dataset row. Shadows hides any base member with this name.
    ''' </summary>
    Public Shadows Property oidCaballo() As String
        Get
            Return oid
        End Get
        Set(ByVal Value As String)
            oid = Value
        End Set
    End Property
    Public Property Propietario() As String
        Get
            Return _oidPropietario
        End Get
        Set(ByVal Value As String)
            _oidPropietario = Value
        End Set
    End Property
    Public Property Criador() As String
        Get
            Return _oidCriador
        End Get
        Set(ByVal Value As String)
            _oidCriador = Value
        End Set
    End Property
    Public Property Nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal Value As String)
            _nombre = Value
        End Set
    End Property

    Public Property BU() As String
        Get
            Return _BU
        End Get
        Set(ByVal Value As String)
            _BU = Value
        End Set
    End Property
    ''' <summary>
    ''' Strips a leading 33A or 33B for display. For example, "33A1234" gives "1234" and "33C1234"
    ''' comes back unchanged. "no" or "No" gives "NO" because the test uses ToUpper.
    ''' </summary>
    ReadOnly Property BUaMostrar() As String
        Get
            If _BU.ToUpper <> "NO" Then
                If (_BU.StartsWith("33A")) Or (_BU.StartsWith("33B")) Then
                    Return _BU.Substring(3, _BU.Length - 3)
                Else
                    Return _BU
                End If
            Else
                Return "NO"
            End If
        End Get
    End Property
    Public Property RP() As String
        Get
            Return _RP
        End Get
        Set(ByVal Value As String)
            _RP = Value
        End Set
    End Property
    Public Property Pelo() As String
        Get
            Return _pelo
        End Get
        Set(ByVal Value As String)
            _pelo = Value
        End Set
    End Property
    Public Property SeñasPatas() As String
        Get
            Return _señaPatas
        End Get
        Set(ByVal Value As String)
            _señaPatas = Value
        End Set
    End Property
    Public Property SeñasCuerpo() As String
        Get
            Return _señaCuerpo
        End Get
        Set(ByVal Value As String)
            _señaCuerpo = Value
        End Set
    End Property
    Public Property SeñasCabeza() As String
        Get
            Return _señaCabeza
        End Get
        Set(ByVal Value As String)
            _señaCabeza = Value
        End Set
    End Property

    Public Property Imagenes() As Collection
        Get
            Return _imagenes
        End Get
        Set(ByVal Value As Collection)
            _imagenes = Value
        End Set
    End Property

    Public Property Competencias() As Collection
        Get
            Return _Competencias
        End Get
        Set(ByVal Value As Collection)
            _Competencias = Value
        End Set
    End Property

    Public Property Madre() As CCaballo
        Get
            Return _Madre
        End Get
        Set(ByVal Value As CCaballo)
            _Madre = Value
        End Set
    End Property
    Public Property Padre() As CCaballo
        Get
            Return _Padre
        End Get
        Set(ByVal Value As CCaballo)
            _Padre = Value
        End Set
    End Property
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal Value As String)
            _Descripcion = Value
        End Set
    End Property
    Public Property Preparatorio() As String
        Get
            Return _PREP
        End Get
        Set(ByVal Value As String)
            _PREP = Value
        End Set
    End Property
    Public Property Domador() As String
        Get
            Return _Domador
        End Get
        Set(ByVal Value As String)
            _Domador = Value
        End Set
    End Property
    Public Property Sexo() As String
        Get
            Return _sexo
        End Get
        Set(ByVal Value As String)
            _sexo = Value
        End Set
    End Property


    ''' <summary>
    ''' A second name for the same flag as InformacionDeRRGG: both read and write _InfoDeRRGG.
    ''' </summary>
    Public Property OrigenRRGG() As Boolean
        Get
            Return _InfoDeRRGG
        End Get
        Set(ByVal Value As Boolean)
            _InfoDeRRGG = Value
        End Set
    End Property

    Public Property EstaDomado() As Boolean
        Get
            Return _domado
        End Get
        Set(ByVal Value As Boolean)
            _domado = Value
        End Set
    End Property
    Public Property EstaMuerto() As Boolean
        Get
            Return _muerto
        End Get
        Set(ByVal Value As Boolean)
            _muerto = Value
        End Set
    End Property
    Public Property EstaPreñada() As Boolean
        Get
            Return _preñada
        End Get
        Set(ByVal Value As Boolean)
            _preñada = Value
        End Set
    End Property
    Public Property EstaCastrado() As Boolean
        Get
            Return _castrado
        End Get
        Set(ByVal Value As Boolean)
            _castrado = Value
        End Set
    End Property
    Public Property Nacimiento() As Date
        Get
            Return _fechaNac
        End Get
        Set(ByVal Value As Date)
            _fechaNac = Value
        End Set
    End Property

    Public Property EstaInscripto() As Boolean
        Get
            Return _inscripto
        End Get
        Set(ByVal Value As Boolean)
            _inscripto = Value
        End Set
    End Property

    Public Property FechaMuerto() As Date
        Get
            Return _fechaMuerto
        End Get
        Set(ByVal Value As Date)
            _fechaMuerto = Value
        End Set
    End Property

    Public Property FechaVendido() As Date
        Get
            Return _fechaVendido
        End Get
        Set(ByVal Value As Date)
            _fechaVendido = Value
        End Set
    End Property
    Public Property EstaVendido() As Boolean
        Get
            Return _vendido
        End Get
        Set(ByVal Value As Boolean)
            _vendido = Value
        End Set
    End Property
    Public Property Cabaña() As String
        Get
            Return _cabaña
        End Get
        Set(ByVal Value As String)
            _cabaña = Value
        End Set
    End Property
    Public Property Localidad() As String
        Get
            Return _Localidad
        End Get
        Set(ByVal Value As String)
            _Localidad = Value
        End Set
    End Property

    Public Property ComentarioVendido() As String
        Get
            Return _vendidoComents
        End Get
        Set(ByVal Value As String)
            _vendidoComents = Value
        End Set
    End Property

    Public Property ComentarioCastrado() As String
        Get
            Return _castradoComents
        End Get
        Set(ByVal Value As String)
            _castradoComents = Value
        End Set
    End Property

    Public Property ComentarioMuerto() As String
        Get
            Return _muertoComents
        End Get
        Set(ByVal Value As String)
            _muertoComents = Value
        End Set
    End Property

    Public Property ComentarioEstadoCustom1() As String
        Get
            Return _ComentarioEstadoCustom1
        End Get
        Set(ByVal Value As String)
            _ComentarioEstadoCustom1 = Value
        End Set
    End Property

    Public Property ComentarioEstadoCustom2() As String
        Get
            Return _ComentarioEstadoCustom2
        End Get
        Set(ByVal Value As String)
            _ComentarioEstadoCustom2 = Value
        End Set
    End Property

    Public Property EstaCustom1() As Boolean
        Get
            Return _EstadoCustom1
        End Get
        Set(ByVal Value As Boolean)
            _EstadoCustom1 = Value
        End Set
    End Property

    Public Property EstaCustom2() As Boolean
        Get
            Return _EstadoCustom2
        End Get
        Set(ByVal Value As Boolean)
            _EstadoCustom2 = Value
        End Set
    End Property

    Public Property FechaEstadoCustom1() As Date
        Get
            Return _fechaEstadoCustom1
        End Get
        Set(ByVal Value As Date)
            _fechaEstadoCustom1 = Value
        End Set
    End Property

    Public Property FechaEstadoCustom2() As Date
        Get
            Return _fechaEstadoCustom2
        End Get
        Set(ByVal Value As Date)
            _fechaEstadoCustom2 = Value
        End Set
    End Property

    Public Property EstaActivo() As Boolean
        Get
            Return _activo
        End Get
        Set(ByVal Value As Boolean)
            _activo = Value
        End Set
    End Property

    Public Property EsSincronizable() As Boolean
        Get
            Return _sincronizable
        End Get
        Set(ByVal Value As Boolean)
            _sincronizable = Value
        End Set
    End Property

    Public Property Categoria() As Categoria
        Get
            Return _categoria
        End Get
        Set(ByVal Value As Categoria)
            _categoria = Value
        End Set
    End Property

#End Region

#Region "Interface IExportable"
    ''' <summary>
    ''' Writes every exported field into this horse's row, adding the row first if it is absent.
    ''' Microchip, Asociacion, RegistroADN, the custom states, EstaActivo, EsSincronizable,
    ''' Categoria, Imagenes and Competencias are not part of the row. Exceptions reach the
    ''' caller.
    ''' </summary>
    Public Sub saveUpdate() Implements IExportable.saveUpdate
        ' Find looks up by the Caballo table's primary key. Nothing means this horse has never
        ' been written to the dataset.
        Dim row As DataRow = ds.Caballo.Rows.Find(oidCaballo)
        If IsNothing(row) Then
            row = ds.Caballo.NewCaballoRow
            ' The key is set before AddCaballoRow because the table checks its primary key as the
            ' row is added. The With block below writes it again with the same value.
            CType(row, DataSetXML.CaballoRow).oidCaballo = oidCaballo
            ds.Caballo.AddCaballoRow(CType(row, DataSetXML.CaballoRow))
        End If
        With CType(row, DataSetXML.CaballoRow)
            .oidCaballo = oidCaballo
            .Nombre = Nombre
            .Nacimiento = Nacimiento
            .Sexo = Sexo
            .oidPropietario = Propietario
            .oidCriador = Criador
            .Pelo = Pelo
            .SeñasCabeza = SeñasCabeza
            .SeñasCuerpo = SeñasCuerpo
            .SeñasPatas = SeñasPatas

            .RP = RP
            .BU = BU
            ' Preparatorio goes into the column named Generacion and Descripcion into Comentario;
            ' load maps them back the same way.
            .Generacion = Preparatorio
            .Comentario = Descripcion

            ' Only the parent's oid is stored; the parent object itself is not saved. A missing
            ' parent is written as "Indefinido", which load relies on to skip creating a stub.
            If Padre IsNot Nothing Then
                .oidPadre = Padre.oidCaballo
            Else
                .oidPadre = "Indefinido"
            End If

            If Madre IsNot Nothing Then
                .oidMadre = Madre.oidCaballo
            Else
                .oidMadre = "Indefinido"
            End If
            .Muerto = EstaMuerto()
            .castrado = EstaCastrado()
            .Domado = EstaDomado()
            .Vendido = EstaVendido()
            .Domador = Domador()
            .Preñada = EstaPreñada()
            .Inscripto = EstaInscripto()
            .Cabaña = Cabaña()
            .Localidad = Localidad()

            .comentCastrado = ComentarioCastrado()
            .comentMuerto = ComentarioMuerto()
            .comentVendido = ComentarioVendido()

            ' Date drops the time of day from the death and sale dates, while Nacimiento is
            ' written as it is.
            .FechaMuerto = FechaMuerto().Date
            .FechaVendido = FechaVendido().Date
            .Raza = Raza
        End With
    End Sub
    Public Sub remove() Implements IExportable.remove
        ' A row with this oid must already be in the table, since the result of Find is used
        ' directly. Delete marks the row as deleted, or removes it at once if it was added and
        ' never accepted.
        ds.Caballo.Rows.Find(oidCaballo).Delete()
    End Sub
    ''' <summary>
    ''' Copies the row's columns over the matching fields. Fields with no column, such as Microchip,
    ''' Categoria, Imagenes and the custom states, keep whatever they held before.
    ''' </summary>
    Public Sub load(ByVal row As DataRow) Implements IExportable.load
        With CType(row, DataSetXML.CaballoRow)
            oidCaballo = .oidCaballo
            Nombre = .Nombre
            Sexo = .Sexo
            SeñasCabeza = .SeñasCabeza
            SeñasCuerpo = .SeñasCuerpo
            SeñasPatas = .SeñasPatas
            BU = .BU
            Descripcion = .Comentario
            Domador = .Domador
            EstaCastrado = .castrado
            EstaDomado = .Domado
            EstaInscripto = .Inscripto
            EstaMuerto = .Muerto
            EstaPreñada = .Preñada
            EstaVendido = .Vendido
            Preparatorio = .Generacion
            Nacimiento = .Nacimiento

            Pelo = .Pelo

            Propietario = .oidPropietario
            Criador = .oidCriador

            RP = .RP
            ' A parent is created only when none is set yet and the row names one, and the stub
            ' carries just the oid. If load runs again on an object whose Padre is already set,
            ' the old parent stays even if the row now names another. For example, an oidPadre of
            ' "Indefinido" leaves Padre as Nothing.
            If (Padre Is Nothing) And (.oidPadre <> "Indefinido") Then
                Padre = New CCaballo
                Padre.oidCaballo = .oidPadre
            End If
            If (Madre Is Nothing) And (.oidMadre <> "Indefinido") Then
                Madre = New CCaballo
                Madre.oidCaballo = .oidMadre
            End If
            Cabaña = .Cabaña
            Localidad = .Localidad

            ComentarioCastrado = .comentCastrado
            ComentarioMuerto = .comentMuerto
            ComentarioVendido = .comentVendido

            FechaMuerto = .FechaMuerto
            FechaVendido = .FechaVendido
            Raza = .Raza
        End With
    End Sub

    ''' <summary>
    ''' Fills the stubs left by load from the same dataset by finding each parent's row and calling
    ''' load on it. Each parent's row must exist, because the Find result goes straight to load.
    ''' Only one generation is filled: the parents' own load makes grandparent stubs, but nothing
    ''' fills those in.
    ''' </summary>
    Public Sub loadref()
        Dim row As DataRow
        If Padre IsNot Nothing Then
            row = ds.Caballo.Rows.Find(Padre.oidCaballo)
            Padre.load(row)
        End If
        If Madre IsNot Nothing Then
            row = ds.Caballo.Rows.Find(Madre.oidCaballo)
            Madre.load(row)
        End If

    End Sub
#End Region

#Region "Redefinicion metodos de Object"

    ''' <summary>
    ''' Returns name, BU, RP, coat and birth date, each followed by a tab, so the string ends in a
    ''' tab. For example, a horse with no birth date gives name, tab, BU, tab, RP, tab, coat, tab,
    ''' tab. The date uses the current culture's short format.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim z As New Text.StringBuilder
        Dim sep As String = vbTab
        z.Append(_nombre & sep)
        z.Append(_BU & sep)
        z.Append(_RP & sep)
        z.Append(_pelo & sep)
        If _fechaNac = Date.MinValue Then
            z.Append(sep)
        Else
            z.Append(_fechaNac.ToShortDateString & sep)
        End If

        Return z.ToString
    End Function
    ''' <summary>
    ''' Two horses are equal when their BU strings match, whatever their oids, so any two horses
    ''' still at the default "NO" compare equal. The argument must be a CCaballo for the cast to
    ''' succeed.
    ''' </summary>
    Public Overrides Function Equals(ByVal o As Object) As Boolean
        Return _BU = CType(o, CCaballo).BU
    End Function
#End Region

#Region "Manejo de BD"

    ''' <summary>
    ''' Overrides the base hook to return the horse broker from BrokerMgr. The shared functions
    ''' below fetch the same broker directly.
    ''' </summary>
    Protected Overrides Function GetBroker() As Broker
        Return BrokerMgr.GetInstance.BrokerCaballo()
    End Function

    ''' <summary>
    ''' The database counterpart of loadref. It calls LeerRegistro on each parent that is present,
    ''' then replaces Imagenes and Competencias with what the image and competition brokers return.
    ''' Both brokers get the same filter, a single condition that oidC equals this horse's oid, so
    ''' oid must be set before this runs.
    ''' </summary>
    Sub LeerRef()
        If Padre IsNot Nothing Then
            Padre.LeerRegistro()
        End If
        If Madre IsNot Nothing Then
            Madre.LeerRegistro()
        End If
        Dim f As New MGFiltro
        f.agregarCondicion("oidC", MGFiltro.Operador.Igual, oid)
        Me.Imagenes = BrokerMgr.GetInstance.BrokerImagen.Leer(f)
        Me.Competencias = BrokerMgr.GetInstance.BrokerCompetencia.Leer(f)
    End Sub


    ''' <summary>
    ''' Each shared function from here on takes the horse broker from BrokerMgr and returns whatever
    ''' the matching broker method returns, adding no checks of its own.
    ''' </summary>
    Public Shared Function GetCaballos(ByVal pFiltro As MGFiltro) As Collection
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.LeerCaballos(pFiltro)
    End Function

    Public Shared Function GetCaballosFiltrados(ByVal pFiltro As MGFiltro, ByVal pOidList As String) As Collection
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.LeerCaballosFiltrados(pFiltro, pOidList)
    End Function

    Public Shared Function GetCaballosFromOidString(ByVal pOidList As String) As Collection
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetCaballosFromOidString(pOidList)
    End Function

    Public Shared Function GetDatasetCaballos(ByVal pFiltro As MGFiltro) As Data.DataSet
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetDSCaballos(pFiltro)
    End Function

    ''' <summary>
    ''' In this string overload, the filter text goes to GetDSCaballosPlugin rather than to the
    ''' MGFiltro query used by the overload above.
    ''' </summary>
    Public Shared Function GetDatasetCaballos(ByVal pFiltro As String) As Data.DataSet
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetDSCaballosPlugin(pFiltro)
    End Function

    Public Shared Function GetCaballoDeOID(ByVal pOidCaballo As String) As CCaballo
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetCaballoDeOID(pOidCaballo)
    End Function

    ''' <summary>
    ''' pRaza defaults to Nothing and is passed through unchanged along with the BU.
    ''' </summary>
    Public Shared Function GetCaballoDeBU(ByVal pBUCaballo As String, Optional ByVal pRaza As String = Nothing) As CCaballo
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetCaballoDeBU(pBUCaballo, pRaza)
    End Function


    Public Shared Function GetCaballosEnEntrenamiento(ByVal pActivos As Boolean) As DataSet
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetCaballosEnEntrenamiento(pActivos)
    End Function
    Public Shared Function GetCaballosYaEntrenados(ByVal fechaInicial As Date, ByVal fechaFinal As Date) As DataSet
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetCaballosConEntrenamientoFinalizado(fechaInicial, fechaFinal)
    End Function

    Public Shared Function ExisteCaballoDeBU(ByVal pBUCaballo As String, ByVal pRaza As String) As Boolean
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.ExisteCaballoDeBU(pBUCaballo, pRaza)
    End Function

    Public Shared Function ExisteCaballoPorDatos(ByVal pCaballo As CCaballo) As Boolean
        Return BrokerMgr.GetInstance.BrokerCaballo.ExisteCaballoPorDatos(pCaballo)
    End Function


    Public Shared Sub QuitarReferenciaAlCriador(ByVal pOidCriador As String)
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        broker.QuitarReferenciaAlCriador(pOidCriador)
    End Sub

    Public Shared Function UpdatePadresCaballo(ByVal pBU As String, ByVal pOidPadre As String, ByVal pOidMadre As String) As Boolean
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.UpdatePadresCaballo(pBU, pOidPadre, pOidMadre)
    End Function

    Public Shared Function EliminoReferenciasACaballoEliminado(ByVal pCaballo As CCaballo) As Boolean
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.EliminoReferenciasACaballoEliminado(pCaballo)
    End Function

    Public Shared Function GetCantidadDeCaballos() As Integer
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetCantidadCaballos
    End Function

    ''' <summary>
    ''' Writes through the feeding broker, while GetIDAlimentacion reads back through the horse
    ''' broker; both use this horse's oid as the key.
    ''' </summary>
    Public Sub AsignarAlimentacion(ByVal idAlimentacion As Integer)
        Dim broker As AlimentacionBroker = BrokerMgr.GetInstance.BrokerAlimentacion
        broker.AsignarAlimentacion(idAlimentacion, Me.oid)
    End Sub
    Public Function GetIDAlimentacion() As Integer
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetIDAlimentacion(Me.oid)
    End Function

    Public Shared Function GetCaballosConAlimentacion(ByVal idAlimentacion As Integer) As Collection
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetCaballosConAlimentacion(idAlimentacion)
    End Function

    Public Shared Function GetCaballosDelGrupo(ByVal pIdGrupo As Integer) As Collection
        Dim broker As CaballoBroker = BrokerMgr.GetInstance.BrokerCaballo
        Return broker.GetCaballosDelGrupo(pIdGrupo)
    End Function

#End Region

End Class
