-- Main database (MideliaRadioDataBase.accdb): an SQLite file here, reached through the ADODB stand-in.
-- Every text column compares without case (COLLATE NOCASE), as Access does. Column order matters:
-- the code reads and writes many fields by position (Fields(n), ID is 0).
PRAGMA user_version=1;
BEGIN;

-- Music catalogue: Fields(1..5) = Carpeta, Path, Artista, Cancion, Duracion; Fields(8) = Intro.
CREATE TABLE Musica (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Path TEXT COLLATE NOCASE DEFAULT '',
  Artista TEXT COLLATE NOCASE DEFAULT '', Cancion TEXT COLLATE NOCASE DEFAULT '', Duracion TEXT COLLATE NOCASE DEFAULT '',
  "In" TEXT COLLATE NOCASE DEFAULT '0', Out TEXT COLLATE NOCASE DEFAULT '0', Intro TEXT COLLATE NOCASE DEFAULT 'No', Volumen INTEGER DEFAULT 0);
CREATE INDEX Musica_Path ON Musica (Path);
CREATE INDEX Musica_Carpeta ON Musica (Carpeta);

-- Radio clips, and one table per radio category with the same columns (the layout CTableRadio
-- creates at run time for a new category); TopM is the chart the Top routine rebuilds.
CREATE TABLE Radio (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Path TEXT COLLATE NOCASE DEFAULT '',
  Artista TEXT COLLATE NOCASE DEFAULT '', Cancion TEXT COLLATE NOCASE DEFAULT '', Duracion TEXT COLLATE NOCASE DEFAULT '',
  Tipo TEXT COLLATE NOCASE DEFAULT '', Agregado TEXT COLLATE NOCASE DEFAULT '', Outro TEXT COLLATE NOCASE DEFAULT '', Intro TEXT COLLATE NOCASE DEFAULT 'No');
CREATE TABLE Ambientes (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Path TEXT COLLATE NOCASE DEFAULT '',
  Artista TEXT COLLATE NOCASE DEFAULT '', Cancion TEXT COLLATE NOCASE DEFAULT '', Duracion TEXT COLLATE NOCASE DEFAULT '',
  Tipo TEXT COLLATE NOCASE DEFAULT '', Agregado TEXT COLLATE NOCASE DEFAULT '', Outro TEXT COLLATE NOCASE DEFAULT '', Intro TEXT COLLATE NOCASE DEFAULT 'No');
CREATE TABLE Publicidad (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Path TEXT COLLATE NOCASE DEFAULT '',
  Artista TEXT COLLATE NOCASE DEFAULT '', Cancion TEXT COLLATE NOCASE DEFAULT '', Duracion TEXT COLLATE NOCASE DEFAULT '',
  Tipo TEXT COLLATE NOCASE DEFAULT '', Agregado TEXT COLLATE NOCASE DEFAULT '', Outro TEXT COLLATE NOCASE DEFAULT '', Intro TEXT COLLATE NOCASE DEFAULT 'No');
CREATE TABLE Cortinas (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Path TEXT COLLATE NOCASE DEFAULT '',
  Artista TEXT COLLATE NOCASE DEFAULT '', Cancion TEXT COLLATE NOCASE DEFAULT '', Duracion TEXT COLLATE NOCASE DEFAULT '',
  Tipo TEXT COLLATE NOCASE DEFAULT '', Agregado TEXT COLLATE NOCASE DEFAULT '', Outro TEXT COLLATE NOCASE DEFAULT '', Intro TEXT COLLATE NOCASE DEFAULT 'No');
CREATE TABLE FX (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Path TEXT COLLATE NOCASE DEFAULT '',
  Artista TEXT COLLATE NOCASE DEFAULT '', Cancion TEXT COLLATE NOCASE DEFAULT '', Duracion TEXT COLLATE NOCASE DEFAULT '',
  Tipo TEXT COLLATE NOCASE DEFAULT '', Agregado TEXT COLLATE NOCASE DEFAULT '', Outro TEXT COLLATE NOCASE DEFAULT '', Intro TEXT COLLATE NOCASE DEFAULT 'No');
CREATE TABLE Sellos (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Path TEXT COLLATE NOCASE DEFAULT '',
  Artista TEXT COLLATE NOCASE DEFAULT '', Cancion TEXT COLLATE NOCASE DEFAULT '', Duracion TEXT COLLATE NOCASE DEFAULT '',
  Tipo TEXT COLLATE NOCASE DEFAULT '', Agregado TEXT COLLATE NOCASE DEFAULT '', Outro TEXT COLLATE NOCASE DEFAULT '', Intro TEXT COLLATE NOCASE DEFAULT 'No');
CREATE TABLE Otros (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Path TEXT COLLATE NOCASE DEFAULT '',
  Artista TEXT COLLATE NOCASE DEFAULT '', Cancion TEXT COLLATE NOCASE DEFAULT '', Duracion TEXT COLLATE NOCASE DEFAULT '',
  Tipo TEXT COLLATE NOCASE DEFAULT '', Agregado TEXT COLLATE NOCASE DEFAULT '', Outro TEXT COLLATE NOCASE DEFAULT '', Intro TEXT COLLATE NOCASE DEFAULT 'No');
CREATE TABLE TopM (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Path TEXT COLLATE NOCASE DEFAULT '',
  Artista TEXT COLLATE NOCASE DEFAULT '', Cancion TEXT COLLATE NOCASE DEFAULT '', Duracion TEXT COLLATE NOCASE DEFAULT '',
  Tipo TEXT COLLATE NOCASE DEFAULT '', Agregado TEXT COLLATE NOCASE DEFAULT '', Outro TEXT COLLATE NOCASE DEFAULT '', Intro TEXT COLLATE NOCASE DEFAULT 'No');

-- Settings: one row per key (campos), the value in Config (Fields(2)).
CREATE TABLE Tbconfiguraciones (ID INTEGER PRIMARY KEY AUTOINCREMENT, campos TEXT COLLATE NOCASE NOT NULL UNIQUE, Config TEXT COLLATE NOCASE NOT NULL DEFAULT '');
INSERT INTO Tbconfiguraciones (campos, Config) VALUES
  ('Serial', ''),
  ('Radioestacion', 'Midelia Radio'),
  ('Cemail', 'radio@localhost'),
  ('volmaster', '50'),
  ('MixAtaque', '2'),
  ('MixModo', '2'),
  ('MixTarjetaInpu', '-1'),
  ('ComboEntradas', '-1');
-- Settings of the settings form (Form2):
INSERT INTO Tbconfiguraciones (campos, Config) VALUES
  ('TarjetaMadre', '0'),
  ('TarjetaMonitor', '0'),
  ('ComboBase', '0'),
  ('FormatoHora', '24'),
  ('TCorte', '5'),
  ('TCorte2', '1'),
  ('CarpetaRadio', ''),
  ('BuscarDiscos', '0'),
  ('TipoSello', '2'),
  ('Sello1', '25'),
  ('Sello2', '50'),
  ('Sello3', '75'),
  ('ChkSello1', '1'),
  ('ChkSello2', '0'),
  ('ChkSello3', '1'),
  ('Atenuacion', '30'),
  ('PilotoFuente', '1'),
  ('PilotoModo', '1'),
  ('PilotoEspera', '60'),
  ('PilotoCantidad', '5'),
  ('StreamServidor', 'localhost'),
  ('StreamPuerto', '8000'),
  ('StreamClave', ''),
  ('StreamMontaje', '/midelia'),
  ('StreamTipo', 'Icecast'),
  ('StreamFormato', 'MP3'),
  ('StreamInicio', '0');

-- Play log, one row per item played (Fecha 'dd/MM/yyyy', Hora as text).
CREATE TABLE TopMusic (ID INTEGER PRIMARY KEY AUTOINCREMENT, Path TEXT COLLATE NOCASE DEFAULT '', Fecha TEXT COLLATE NOCASE DEFAULT '',
  Hora TEXT COLLATE NOCASE DEFAULT '', Modo TEXT COLLATE NOCASE DEFAULT '', Tipo TEXT COLLATE NOCASE DEFAULT '', Nombre TEXT COLLATE NOCASE DEFAULT '');
CREATE TABLE Top2op (ID INTEGER PRIMARY KEY AUTOINCREMENT, Path TEXT COLLATE NOCASE DEFAULT '', Cantidad TEXT COLLATE NOCASE DEFAULT '', Nombre TEXT COLLATE NOCASE DEFAULT '');

-- Songs already played per folder: Fields(1) = Carpeta, Fields(2) = Canciones (the song's Path).
CREATE TABLE ModExtremo (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Canciones TEXT COLLATE NOCASE DEFAULT '');

-- Automatic mode: folder rotation (Piloto1), the module of each hour and weekday (Piloto2,
-- Fields(2..8) = Monday..Sunday, 24 rows in hour order) and the folders of each module.
CREATE TABLE Piloto1 (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpetas TEXT COLLATE NOCASE DEFAULT '', Tipo TEXT COLLATE NOCASE DEFAULT 'Musica');
CREATE TABLE Piloto2 (ID INTEGER PRIMARY KEY AUTOINCREMENT, Hora INTEGER NOT NULL, "Lunes" TEXT COLLATE NOCASE DEFAULT '', "Martes" TEXT COLLATE NOCASE DEFAULT '', "Miércoles" TEXT COLLATE NOCASE DEFAULT '', "Jueves" TEXT COLLATE NOCASE DEFAULT '', "Viernes" TEXT COLLATE NOCASE DEFAULT '', "Sábado" TEXT COLLATE NOCASE DEFAULT '', "Domingo" TEXT COLLATE NOCASE DEFAULT '');
INSERT INTO Piloto2 (Hora) VALUES (0), (1), (2), (3), (4), (5), (6), (7), (8), (9), (10), (11), (12), (13), (14), (15), (16), (17), (18), (19), (20), (21), (22), (23);
CREATE TABLE Piloto2Carpetas (ID INTEGER PRIMARY KEY AUTOINCREMENT, Modulo TEXT COLLATE NOCASE DEFAULT '', Carpetas TEXT COLLATE NOCASE DEFAULT '',
  Tipo TEXT COLLATE NOCASE DEFAULT 'Musica', Es INTEGER NOT NULL DEFAULT -1);
CREATE TABLE TOP2Carpetas (ID INTEGER PRIMARY KEY AUTOINCREMENT, Modulo TEXT COLLATE NOCASE DEFAULT '', Carpetas TEXT COLLATE NOCASE DEFAULT '',
  Tipo TEXT COLLATE NOCASE DEFAULT 'TopM', Es INTEGER NOT NULL DEFAULT -1);

-- Ad breaks (Hora and Minutos as unpadded text, a day column '1' when active, dates 'd/m/yyyy').
CREATE TABLE Tandas (ID INTEGER PRIMARY KEY AUTOINCREMENT, Hora TEXT COLLATE NOCASE DEFAULT '', Minutos TEXT COLLATE NOCASE DEFAULT '',
  "Lunes" TEXT COLLATE NOCASE DEFAULT '0', "Martes" TEXT COLLATE NOCASE DEFAULT '0', "Miércoles" TEXT COLLATE NOCASE DEFAULT '0', "Jueves" TEXT COLLATE NOCASE DEFAULT '0', "Viernes" TEXT COLLATE NOCASE DEFAULT '0', "Sábado" TEXT COLLATE NOCASE DEFAULT '0', "Domingo" TEXT COLLATE NOCASE DEFAULT '0',
  Prioridad INTEGER DEFAULT 0, Fechai TEXT COLLATE NOCASE DEFAULT '', Fechaf TEXT COLLATE NOCASE DEFAULT '', Tipo TEXT COLLATE NOCASE DEFAULT 'Tanda',
  Tanda TEXT COLLATE NOCASE DEFAULT '', repo INTEGER DEFAULT 1);

-- Relays and programmed charts (hours 'H:M', dias = 7 True/False from Sunday).
CREATE TABLE Satelites (ID INTEGER PRIMARY KEY AUTOINCREMENT, nombre TEXT COLLATE NOCASE DEFAULT '', horai TEXT COLLATE NOCASE DEFAULT '',
  horaf TEXT COLLATE NOCASE DEFAULT '', URL TEXT COLLATE NOCASE DEFAULT '', preguntar TEXT COLLATE NOCASE DEFAULT '',
  dias TEXT COLLATE NOCASE DEFAULT 'False,False,False,False,False,False,False');
CREATE TABLE TopProgramated (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nombre TEXT COLLATE NOCASE DEFAULT '', Hora TEXT COLLATE NOCASE DEFAULT '',
  dias TEXT COLLATE NOCASE DEFAULT 'False,False,False,False,False,False,False', Conteo INTEGER DEFAULT 7,
  Pisador1 TEXT COLLATE NOCASE DEFAULT '', Pisador2 TEXT COLLATE NOCASE DEFAULT '', Pisador3 TEXT COLLATE NOCASE DEFAULT '',
  Pisa1 TEXT COLLATE NOCASE DEFAULT '', Pisa2 TEXT COLLATE NOCASE DEFAULT '', Pisa3 TEXT COLLATE NOCASE DEFAULT '');

-- Time announcement: for each hour, Fields(2..8) (Monday..Sunday) name the voice folder under Hora\.
CREATE TABLE HoraLoc (ID INTEGER PRIMARY KEY AUTOINCREMENT, Hora INTEGER NOT NULL, "Lunes" TEXT COLLATE NOCASE DEFAULT '', "Martes" TEXT COLLATE NOCASE DEFAULT '', "Miércoles" TEXT COLLATE NOCASE DEFAULT '', "Jueves" TEXT COLLATE NOCASE DEFAULT '', "Viernes" TEXT COLLATE NOCASE DEFAULT '', "Sábado" TEXT COLLATE NOCASE DEFAULT '', "Domingo" TEXT COLLATE NOCASE DEFAULT '');
INSERT INTO HoraLoc (Hora, "Lunes", "Martes", "Miércoles", "Jueves", "Viernes", "Sábado", "Domingo") VALUES
  (0, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (1, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (2, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (3, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (4, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (5, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (6, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (7, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (8, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (9, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (10, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (11, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (12, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (13, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (14, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (15, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (16, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (17, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (18, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (19, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (20, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (21, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (22, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1'),
  (23, 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1', 'Voz1');

CREATE TABLE SMS (ID INTEGER PRIMARY KEY AUTOINCREMENT, emisor TEXT COLLATE NOCASE DEFAULT '', TextMSG TEXT COLLATE NOCASE DEFAULT '',
  Estado TEXT COLLATE NOCASE DEFAULT 'No leído');

-- Saved playlists and their schedule (the layouts Crear_tabla_lista creates).
CREATE TABLE Nlistas (ID INTEGER PRIMARY KEY AUTOINCREMENT, lista TEXT COLLATE NOCASE DEFAULT '', artista TEXT COLLATE NOCASE DEFAULT '',
  cancion TEXT COLLATE NOCASE DEFAULT '', duracion TEXT COLLATE NOCASE DEFAULT '', path TEXT COLLATE NOCASE DEFAULT '', Tipo TEXT COLLATE NOCASE DEFAULT '');
CREATE TABLE NlistasProgr (ID INTEGER PRIMARY KEY AUTOINCREMENT, Lista TEXT COLLATE NOCASE DEFAULT '', Fecha TEXT COLLATE NOCASE DEFAULT '',
  Hora TEXT COLLATE NOCASE DEFAULT '');

-- Root music folders, and the folder tree under them (the layout Crear_Tabla_Carpetas creates;
-- Direccion '' is the top level, a child's Direccion is parent Direccion/Carpeta).
CREATE TABLE OrigenMusica (ID INTEGER PRIMARY KEY AUTOINCREMENT, Origen TEXT COLLATE NOCASE DEFAULT '');
CREATE TABLE "325Carpetas2" (ID INTEGER PRIMARY KEY AUTOINCREMENT, Carpeta TEXT COLLATE NOCASE DEFAULT '', Direccion TEXT COLLATE NOCASE DEFAULT '',
  Archivos INTEGER DEFAULT 0, Carpetas INTEGER DEFAULT 0, Nivel INTEGER DEFAULT 0);

COMMIT;
