-- The collection database (an SQLite file standing in for the Access file Coleccion MINERALES.accdb).
-- The program reads several tables by column position after SELECT *, so the column order matters.
-- Yes/No columns hold Access's -1 (True) and 0 (False); dates are stored as 'yyyy-MM-dd HH:mm:ss'.
-- Text compares without regard to case, as in Access: the program's OleDb stand-in gives NOCASE a
-- comparison that also covers accented letters, so no index is made on a text column.

CREATE TABLE [Coleccion de minerales] (
  IdMin INTEGER PRIMARY KEY,
  Mineral TEXT COLLATE NOCASE,
  Variedad TEXT COLLATE NOCASE,
  Min_asociado TEXT COLLATE NOCASE,
  Yacimiento TEXT COLLATE NOCASE,
  Pais TEXT COLLATE NOCASE,
  Fecha DATETIME,
  Precio INT,
  Dimensiones TEXT COLLATE NOCASE,
  Cristal TEXT COLLATE NOCASE,
  Peso INT,
  Bloqueado BIT NOT NULL DEFAULT 0,
  Notas TEXT COLLATE NOCASE,
  Info TEXT COLLATE NOCASE,
  ValorT INT,
  FechaT DATETIME,
  Tasador TEXT COLLATE NOCASE,
  LocTipo BIT NOT NULL DEFAULT 0
);

CREATE TABLE [Fotos de minerales] (
  IdFoto INTEGER PRIMARY KEY,
  Idminer INT,
  Foto TEXT COLLATE NOCASE,
  Observaciones TEXT COLLATE NOCASE
);

CREATE TABLE Yacimientos (
  Id INTEGER PRIMARY KEY,
  Yacimiento TEXT COLLATE NOCASE,
  Mina TEXT COLLATE NOCASE,
  Localidad TEXT COLLATE NOCASE,
  Municipio TEXT COLLATE NOCASE,
  Provincia TEXT COLLATE NOCASE,
  Region TEXT COLLATE NOCASE,
  Pais TEXT COLLATE NOCASE,
  Mineralogia TEXT COLLATE NOCASE,
  Notas TEXT COLLATE NOCASE,
  Coordenadas TEXT COLLATE NOCASE,
  Link TEXT COLLATE NOCASE
);

CREATE TABLE [Fotos de Yacimientos] (
  IdFoto INTEGER PRIMARY KEY,
  IdYac INT,
  Foto TEXT COLLATE NOCASE,
  Notas TEXT COLLATE NOCASE
);

CREATE TABLE Salidas (
  IdSal INTEGER PRIMARY KEY,
  Fecha DATETIME,
  Salida TEXT COLLATE NOCASE,
  Compañeros TEXT COLLATE NOCASE,
  Minerales TEXT COLLATE NOCASE,
  [Notas 1] TEXT COLLATE NOCASE,
  [Notas 2] TEXT COLLATE NOCASE
);

CREATE TABLE [Fotos de salidas] (
  IdFoto INTEGER PRIMARY KEY,
  IdSal INT,
  Foto TEXT COLLATE NOCASE,
  Notas TEXT COLLATE NOCASE
);

CREATE TABLE Biblio (
  Id INTEGER PRIMARY KEY,
  Idyac INT,
  Pdf TEXT COLLATE NOCASE
);

CREATE TABLE Glosario (
  IdMin INTEGER PRIMARY KEY,
  Especie TEXT COLLATE NOCASE,
  Specie TEXT COLLATE NOCASE,
  Formula TEXT COLLATE NOCASE,
  Descripcion TEXT COLLATE NOCASE,
  Sistema TEXT COLLATE NOCASE,
  Habito TEXT COLLATE NOCASE,
  ClaseSistema TEXT COLLATE NOCASE,
  NotacionHM TEXT COLLATE NOCASE,
  ElementosSimetria TEXT COLLATE NOCASE,
  ClasificacionSN TEXT COLLATE NOCASE,
  Subgrupo TEXT COLLATE NOCASE,
  Grupo TEXT COLLATE NOCASE,
  Supergrupo TEXT COLLATE NOCASE,
  Familia TEXT COLLATE NOCASE,
  Subclase TEXT COLLATE NOCASE,
  Clase TEXT COLLATE NOCASE,
  Historia TEXT COLLATE NOCASE,
  Etimologia TEXT COLLATE NOCASE,
  YacimientoTipo TEXT COLLATE NOCASE,
  Link TEXT COLLATE NOCASE,
  Variedad TEXT COLLATE NOCASE
);

CREATE TABLE Configuracion (
  Id INTEGER PRIMARY KEY,
  Usuario TEXT,
  Contraseña TEXT,
  Colorfondoventanas TEXT,
  Colorfondoinicio TEXT,
  Boolcolorfondoventanas BIT NOT NULL DEFAULT 0,
  Boolcolorfondoinicio BIT NOT NULL DEFAULT 0,
  BoolTasacion BIT NOT NULL DEFAULT 0,
  BoolPeso BIT NOT NULL DEFAULT 0,
  CopiaSeg TEXT,
  Fotoinicio TEXT,
  BoolLocTipo BIT NOT NULL DEFAULT 0
);

-- The settings row: collector's name, no start font, white colours (unused), weight, appraisal and
-- type-locality shown.
INSERT INTO Configuracion VALUES (1, 'Coleccionista', '', '-1', '-1', 0, 0, -1, -1, '', '', -1);
