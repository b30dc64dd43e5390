-- The main database (dorriNorBD.mdb) at version 3.0, as a new installation lays it down, in
-- SQLite's dialect for the stand-in Jet engine (stubs/JetOleDb). Jet's type names are kept so
-- the provider reads YESNO as Boolean and DATETIME as DateTime; memo columns are LONGTEXT (Jet's
-- synonym), COUNTER columns INTEGER PRIMARY KEY AUTOINCREMENT. Text ignores case as in Jet.
-- The tables the upgrade steps in 002_DorriNor/src/DBUpdateScripts.vb create have the shape,
-- keys, cascades and seed rows those steps give them.
PRAGMA foreign_keys = ON;

CREATE TABLE oid (id INTEGER);
INSERT INTO oid (id) VALUES (1);

CREATE TABLE Version (NroVersion INTEGER, NroSubVersion INTEGER);
INSERT INTO Version (NroVersion, NroSubVersion) VALUES (3, 0);

CREATE TABLE Configuration (
  config LONGTEXT COLLATE NOCASE,
  idUsuario TEXT(255) COLLATE NOCASE,
  NomUsuario TEXT(255) COLLATE NOCASE
);

CREATE TABLE Caballos (
  oidCaballo TEXT COLLATE NOCASE PRIMARY KEY,
  Nombre TEXT COLLATE NOCASE,
  Nacimiento DATETIME,
  Sexo TEXT COLLATE NOCASE,
  Pelo TEXT COLLATE NOCASE,
  RP TEXT COLLATE NOCASE,
  BU TEXT COLLATE NOCASE,
  Generacion TEXT COLLATE NOCASE,
  oidPropietario TEXT COLLATE NOCASE,
  oidCriador TEXT COLLATE NOCASE,
  Cabaña TEXT COLLATE NOCASE,
  Localidad TEXT COLLATE NOCASE,
  Comentario LONGTEXT COLLATE NOCASE,
  oidMadre TEXT COLLATE NOCASE,
  oidPadre TEXT COLLATE NOCASE,
  Muerto YESNO NOT NULL DEFAULT 0,
  FechaMuerto DATETIME,
  ComentMuerto TEXT COLLATE NOCASE,
  Castrado YESNO NOT NULL DEFAULT 0,
  ComentCastrado TEXT COLLATE NOCASE,
  Vendido YESNO NOT NULL DEFAULT 0,
  FechaVendido DATETIME,
  ComentVendido TEXT COLLATE NOCASE,
  Domado YESNO NOT NULL DEFAULT 0,
  Domador TEXT COLLATE NOCASE,
  Preñada YESNO NOT NULL DEFAULT 0,
  Inscripto YESNO NOT NULL DEFAULT 0,
  InfoRRGG YESNO NOT NULL DEFAULT 0,
  Raza TEXT COLLATE NOCASE,
  SeñaCabeza TEXT COLLATE NOCASE,
  SeñaCuerpo TEXT COLLATE NOCASE,
  SeñaPatas TEXT COLLATE NOCASE,
  EstadoCustom1 YESNO NOT NULL DEFAULT 0,
  FechaEstadoCustom1 DATETIME,
  ComentEstadoCustom1 TEXT(150) COLLATE NOCASE,
  EstadoCustom2 YESNO NOT NULL DEFAULT 0,
  FechaEstadoCustom2 DATETIME,
  ComentEstadoCustom2 TEXT(150) COLLATE NOCASE,
  RegistroADN TEXT(30) COLLATE NOCASE,
  Asociacion TEXT(100) COLLATE NOCASE,
  Activo YESNO NOT NULL DEFAULT 0,
  Sincronizable YESNO NOT NULL DEFAULT 0,
  idCategoria INTEGER,
  Microchip TEXT(50) COLLATE NOCASE
);

CREATE TABLE Imagenes (
  oidImagen TEXT COLLATE NOCASE PRIMARY KEY,
  oidC TEXT COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  Ubicacion TEXT COLLATE NOCASE,
  Fecha DATETIME,
  Descripcion TEXT COLLATE NOCASE,
  Secuencia TEXT COLLATE NOCASE,
  Nombre TEXT COLLATE NOCASE
);

CREATE TABLE Competencias (
  oidComp TEXT COLLATE NOCASE PRIMARY KEY,
  oidC TEXT COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  Fecha DATETIME,
  Descripcion TEXT COLLATE NOCASE,
  Actuacion TEXT COLLATE NOCASE,
  Tipo TEXT COLLATE NOCASE,
  Jinete TEXT(50) COLLATE NOCASE
);

CREATE TABLE Criadores (
  oidCriador TEXT COLLATE NOCASE PRIMARY KEY,
  Nombre TEXT COLLATE NOCASE,
  Direccion TEXT COLLATE NOCASE,
  Telefonos TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  Ciudad TEXT COLLATE NOCASE,
  Observaciones TEXT(255) COLLATE NOCASE
);

CREATE TABLE Entrenamientos (
  oidEntrenamiento TEXT COLLATE NOCASE PRIMARY KEY,
  oidC TEXT COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  TipoEntrenamiento INTEGER,
  TipoPrueba TEXT COLLATE NOCASE,
  FechaInicio DATETIME,
  FechaFin DATETIME,
  Entrenador TEXT COLLATE NOCASE,
  CentroEntrenamiento TEXT COLLATE NOCASE,
  Activo YESNO NOT NULL DEFAULT 0,
  Distancia DOUBLE,
  Pulsaciones DOUBLE,
  idDefinicion INTEGER
);

CREATE TABLE Servicios (
  oidServicio TEXT COLLATE NOCASE PRIMARY KEY,
  oidYegua TEXT COLLATE NOCASE,
  oidPadrillo TEXT COLLATE NOCASE,
  FechaEstimada DATETIME,
  Observaciones TEXT COLLATE NOCASE,
  FechaFinal DATETIME,
  FechaInicial DATETIME,
  idAsiento DOUBLE,
  idProducto TEXT(50) COLLATE NOCASE,
  TipoServicio DOUBLE
);

CREATE TABLE Tareas (
  oidTarea TEXT COLLATE NOCASE PRIMARY KEY,
  Fecha DATETIME,
  Hora TEXT COLLATE NOCASE,
  Nombre TEXT COLLATE NOCASE,
  Descripcion TEXT COLLATE NOCASE,
  Realizada YESNO NOT NULL DEFAULT 0,
  Prioridad TEXT COLLATE NOCASE,
  Involucrados LONGTEXT COLLATE NOCASE
);

CREATE TABLE SesionesResistencia (
  oidSesion TEXT COLLATE NOCASE PRIMARY KEY,
  oidEntrenamiento TEXT COLLATE NOCASE REFERENCES Entrenamientos(oidEntrenamiento) ON DELETE CASCADE,
  Fecha DATETIME,
  Distancia DOUBLE,
  TiempoEmpleado DOUBLE,
  VelocidadMaxima DOUBLE,
  VelocidadMinima DOUBLE,
  VelocidadPromedio DOUBLE,
  PulsacionesEnReposo DOUBLE,
  Pulsaciones5Min DOUBLE,
  Pulsaciones10Min DOUBLE,
  Pulsaciones30Min DOUBLE,
  Observaciones TEXT COLLATE NOCASE,
  Exigencia TEXT COLLATE NOCASE,
  Secuencia INTEGER
);

CREATE TABLE RegMeritos (
  oidMerito TEXT COLLATE NOCASE PRIMARY KEY,
  oidC TEXT COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  puntaje INTEGER,
  pais TEXT COLLATE NOCASE,
  fechaModificacion DATETIME
);

-- Tables the upgrade steps to 2.0 and 2.1 create

CREATE TABLE Grupos (
  idGrupo INTEGER PRIMARY KEY AUTOINCREMENT,
  Nombre TEXT(50) COLLATE NOCASE,
  Descripcion TEXT(200) COLLATE NOCASE
);

CREATE TABLE Rubros (
  idRubro INTEGER PRIMARY KEY AUTOINCREMENT,
  Nombre TEXT(50) COLLATE NOCASE,
  Descripcion TEXT(200) COLLATE NOCASE,
  Entrada YESNO NOT NULL DEFAULT 0,
  Activo YESNO NOT NULL DEFAULT 0
);

-- idGrupo is a COUNTER in the upgrade step, but the code always writes it.
CREATE TABLE Agrupaciones (
  idGrupo INTEGER NOT NULL REFERENCES Grupos(idGrupo) ON DELETE CASCADE,
  oidCaballo TEXT(50) COLLATE NOCASE NOT NULL REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  PRIMARY KEY (idGrupo, oidCaballo)
);

CREATE TABLE Asientos (
  idAsiento INTEGER PRIMARY KEY AUTOINCREMENT,
  oidCaballo TEXT(50) COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  idRubro INTEGER REFERENCES Rubros(idRubro) ON DELETE CASCADE,
  fecha DATETIME,
  monto DOUBLE,
  descripcion TEXT(100) COLLATE NOCASE,
  compartido TEXT(255) COLLATE NOCASE
);

CREATE TABLE Establos (
  idEstablo INTEGER PRIMARY KEY AUTOINCREMENT,
  Nombre TEXT(50) COLLATE NOCASE,
  MostrarHorizontal YESNO NOT NULL DEFAULT 0,
  Disposicion INTEGER,
  CantidadDeHileras INTEGER,
  Hilera1 INTEGER,
  Hilera2 INTEGER,
  Hilera3 INTEGER,
  Hilera4 INTEGER
);

-- The upgrade step keys Caballerizas on (idCaballeriza, idEstablo); the counter alone is unique.
CREATE TABLE Caballerizas (
  idCaballeriza INTEGER PRIMARY KEY AUTOINCREMENT,
  idEstablo INTEGER NOT NULL REFERENCES Establos(idEstablo) ON DELETE CASCADE,
  oidCaballo TEXT(50) COLLATE NOCASE,
  FechaEntradaCaballo DATETIME,
  FechaSalidaCaballo DATETIME,
  Alimentacion TEXT(50) COLLATE NOCASE,
  Responsable TEXT(100) COLLATE NOCASE,
  NumeroHilera INTEGER,
  NumeroBox INTEGER,
  OtraFuncion YESNO NOT NULL DEFAULT 0,
  NombreOtraFuncion TEXT(50) COLLATE NOCASE
);

CREATE TABLE Alimentaciones (
  idAlimentacion INTEGER PRIMARY KEY AUTOINCREMENT,
  Nombre TEXT(50) COLLATE NOCASE,
  Descripcion TEXT(50) COLLATE NOCASE,
  ComidasDiarias LONGTEXT COLLATE NOCASE
);

-- Neither key cascades: the code removes these rows itself before a horse or a diet.
CREATE TABLE CaballoAlimentacion (
  idCabAlimentacion INTEGER PRIMARY KEY AUTOINCREMENT,
  oidCaballo TEXT(50) COLLATE NOCASE REFERENCES Caballos(oidCaballo),
  idAlimentacion INTEGER REFERENCES Alimentaciones(idAlimentacion)
);

CREATE TABLE Razas (
  idRaza INTEGER PRIMARY KEY AUTOINCREMENT,
  Nombre TEXT(100) COLLATE NOCASE,
  MostrarArriba YESNO NOT NULL DEFAULT 0
);

CREATE TABLE CategoriasAlimentacion (
  idCategoriaAlimentacion INTEGER PRIMARY KEY AUTOINCREMENT,
  CategoriaEsp TEXT(30) COLLATE NOCASE,
  CategoriaPtg TEXT(30) COLLATE NOCASE,
  CategoriaEng TEXT(30) COLLATE NOCASE
);
INSERT INTO CategoriasAlimentacion (CategoriaEsp, CategoriaPtg, CategoriaEng) VALUES ('Granos', 'Grão', 'Grain');
INSERT INTO CategoriasAlimentacion (CategoriaEsp, CategoriaPtg, CategoriaEng) VALUES ('Forraje', 'Forragem', 'Forage');
INSERT INTO CategoriasAlimentacion (CategoriaEsp, CategoriaPtg, CategoriaEng) VALUES ('Suplementos', 'Suplementos', 'Supplements');
INSERT INTO CategoriasAlimentacion (CategoriaEsp, CategoriaPtg, CategoriaEng) VALUES ('Raciones', 'Rações', 'Rations');

CREATE TABLE TipoComidas (
  idTipoComida INTEGER PRIMARY KEY AUTOINCREMENT,
  idCategoriaAlimentacion INTEGER REFERENCES CategoriasAlimentacion(idCategoriaAlimentacion) ON DELETE CASCADE,
  nombre TEXT(30) COLLATE NOCASE
);

CREATE TABLE TipoCompetencias (
  idTipoCompetencia INTEGER PRIMARY KEY AUTOINCREMENT,
  nombre TEXT(30) COLLATE NOCASE
);

CREATE TABLE Pelos (
  idPelo INTEGER PRIMARY KEY AUTOINCREMENT,
  Nombre TEXT(100) COLLATE NOCASE,
  Abreviatura TEXT(50) COLLATE NOCASE,
  idRaza INTEGER
);

CREATE TABLE Senias (
  idSenia INTEGER PRIMARY KEY AUTOINCREMENT,
  Senia TEXT(100) COLLATE NOCASE,
  Tipo INTEGER
);

CREATE TABLE Asociaciones (
  idAsociacion INTEGER PRIMARY KEY AUTOINCREMENT,
  Nombre TEXT(100) COLLATE NOCASE,
  idRaza INTEGER
);

-- Tables the upgrade step to 3.0 creates, and AntSanitarios as it leaves it

CREATE TABLE TipoServicio (
  idTipoServicio INTEGER PRIMARY KEY,
  TipoServicioESP TEXT(255) COLLATE NOCASE,
  TipoServicioENG TEXT(255) COLLATE NOCASE,
  TipoServicioPTG TEXT(255) COLLATE NOCASE
);
INSERT INTO TipoServicio VALUES (1, 'Monta natural', 'Natural service', 'Monta natural');
INSERT INTO TipoServicio VALUES (2, 'Monta dirigida', 'Directed service', 'Monta guiada');
INSERT INTO TipoServicio VALUES (3, 'Inseminación artificial', 'Artificial insemination', 'Inseminação artificial');
INSERT INTO TipoServicio VALUES (4, 'Transplante de embrión', 'Embryo transplant', 'Transplante de embrião');

CREATE TABLE TipoAntecedente (
  idTipoAntecedente INTEGER PRIMARY KEY,
  TipoAntecedenteESP TEXT(255) COLLATE NOCASE,
  TipoAntecedenteENG TEXT(255) COLLATE NOCASE,
  TipoAntecedentePTG TEXT(255) COLLATE NOCASE
);
INSERT INTO TipoAntecedente VALUES (1, 'Curación', 'Healing', 'Cura');
INSERT INTO TipoAntecedente VALUES (2, 'Vacunación', 'Vaccination', 'Vacinação');
INSERT INTO TipoAntecedente VALUES (3, 'Desparacitación', 'Deworming', 'Desparacitação');
INSERT INTO TipoAntecedente VALUES (4, 'Otro', 'Other', 'Outro');
INSERT INTO TipoAntecedente VALUES (5, 'Tratamiento', 'Treatment', 'Tratamiento');

CREATE TABLE AntSanitarios (
  oidAntSanit TEXT COLLATE NOCASE PRIMARY KEY,
  oidC TEXT COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  Fecha DATETIME,
  Descripcion TEXT COLLATE NOCASE,
  Veterinario TEXT COLLATE NOCASE,
  idTipoAntecedente LONG REFERENCES TipoAntecedente(idTipoAntecedente),
  Producto TEXT(255) COLLATE NOCASE,
  CantidadProducto TEXT(255) COLLATE NOCASE
);

CREATE TABLE ControlesReproductivos (
  idControl INTEGER PRIMARY KEY AUTOINCREMENT,
  oidC TEXT(255) COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  Fecha DATETIME,
  OD TEXT(255) COLLATE NOCASE,
  OI TEXT(255) COLLATE NOCASE,
  Utero TEXT(255) COLLATE NOCASE,
  Vagina TEXT(255) COLLATE NOCASE,
  Veterinario TEXT(50) COLLATE NOCASE,
  Observaciones LONGTEXT COLLATE NOCASE,
  StatusAborto YESNO NOT NULL DEFAULT 0,
  StatusFoliculo YESNO NOT NULL DEFAULT 0,
  StatusReabsorcion YESNO NOT NULL DEFAULT 0,
  StatusVacia YESNO NOT NULL DEFAULT 0,
  StatusOvulo YESNO NOT NULL DEFAULT 0,
  StatusPreñada YESNO NOT NULL DEFAULT 0
);

CREATE TABLE DefinicionesEntrenamiento (
  idDefinicion INTEGER PRIMARY KEY AUTOINCREMENT,
  Nombre TEXT(255) COLLATE NOCASE,
  Descripcion TEXT(255) COLLATE NOCASE,
  Esquema LONGTEXT COLLATE NOCASE,
  Activo YESNO NOT NULL DEFAULT 0
);

CREATE TABLE Herrajes (
  idHerraje INTEGER PRIMARY KEY AUTOINCREMENT,
  oidC TEXT(255) COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  Fecha DATETIME,
  ProximaFecha DATETIME,
  Herrador TEXT(100) COLLATE NOCASE,
  Observaciones TEXT(255) COLLATE NOCASE,
  EsHerrajeAnterior YESNO NOT NULL DEFAULT 0,
  EsHerrajePosterior YESNO NOT NULL DEFAULT 0,
  EsHerrajeEspecial YESNO NOT NULL DEFAULT 0,
  EsCorreccionAplomos YESNO NOT NULL DEFAULT 0,
  DescripcionHerrajeEspecial TEXT(255) COLLATE NOCASE,
  oidTareaAsociada TEXT(255) COLLATE NOCASE
);

CREATE TABLE ListaEspera (
  idEspera INTEGER PRIMARY KEY AUTOINCREMENT,
  oidC TEXT(255) COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  Fecha DATETIME,
  PrecioOfrecido DOUBLE,
  EnEspera YESNO NOT NULL DEFAULT 0,
  Cliente TEXT(255) COLLATE NOCASE,
  TipoDeServicio INTEGER REFERENCES TipoServicio(idTipoServicio)
);

-- The upgrade step keys Medidas on (idMedida, oidC); the counter alone is unique.
CREATE TABLE Medidas (
  idMedida INTEGER PRIMARY KEY AUTOINCREMENT,
  oidC TEXT(255) COLLATE NOCASE NOT NULL REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  Fecha DATETIME,
  Altura DOUBLE,
  Torax DOUBLE,
  Caña DOUBLE,
  SeparacionManos DOUBLE,
  Peso DOUBLE
);

CREATE TABLE Potreros (
  idPotrero INTEGER PRIMARY KEY AUTOINCREMENT,
  Nombre TEXT(255) COLLATE NOCASE,
  GradoAgua INTEGER,
  GradoSombra INTEGER,
  GradoPasto INTEGER,
  Superficie DOUBLE,
  Topografia TEXT(255) COLLATE NOCASE,
  OtrosAnimales INTEGER,
  Observaciones TEXT(255) COLLATE NOCASE,
  Pastura TEXT(255) COLLATE NOCASE
);

CREATE TABLE SesionesCustom (
  idSesion INTEGER PRIMARY KEY AUTOINCREMENT,
  oidEntrenamiento TEXT(255) COLLATE NOCASE REFERENCES Entrenamientos(oidEntrenamiento) ON DELETE CASCADE,
  Fecha DATETIME,
  DatosSesion LONGTEXT COLLATE NOCASE,
  Entrenador TEXT(255) COLLATE NOCASE,
  ObservacionesGenerales LONGTEXT COLLATE NOCASE
);

CREATE TABLE Adjuntos (
  idAdjunto INTEGER PRIMARY KEY AUTOINCREMENT,
  oidC TEXT(100) COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  Fecha DATETIME,
  Nombre TEXT(255) COLLATE NOCASE,
  Ubicacion TEXT(255) COLLATE NOCASE,
  Extension TEXT(50) COLLATE NOCASE
);

CREATE TABLE CaballoPotrero (
  idPotrero INTEGER NOT NULL REFERENCES Potreros(idPotrero) ON DELETE CASCADE,
  idC TEXT(100) COLLATE NOCASE NOT NULL REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  FechaEntrada DATETIME,
  Observaciones TEXT(255) COLLATE NOCASE,
  PRIMARY KEY (idPotrero, idC)
);

CREATE TABLE Categorias (
  idCategoria INTEGER PRIMARY KEY AUTOINCREMENT,
  Nombre TEXT(255) COLLATE NOCASE,
  Abreviatura TEXT(255) COLLATE NOCASE,
  IndiceImagen INTEGER
);

CREATE TABLE Colectas (
  idColecta INTEGER PRIMARY KEY AUTOINCREMENT,
  oidC TEXT(255) COLLATE NOCASE REFERENCES Caballos(oidCaballo) ON DELETE CASCADE,
  Fecha DATETIME,
  CantidadDosis INTEGER,
  Diluyente TEXT(255) COLLATE NOCASE,
  Responsable TEXT(255) COLLATE NOCASE,
  Observaciones LONGTEXT COLLATE NOCASE
);

CREATE TABLE Pajillas (
  idPajilla INTEGER PRIMARY KEY AUTOINCREMENT,
  idColecta INTEGER REFERENCES Colectas(idColecta) ON DELETE CASCADE,
  Numero INTEGER,
  Precio DOUBLE,
  Destinatario TEXT(255) COLLATE NOCASE,
  FechaEnvio DATETIME,
  Estado INTEGER,
  Observaciones TEXT(255) COLLATE NOCASE
);
