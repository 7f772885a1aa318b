-- Statistics database (statse.accdb): the report tables InfoEco fills and the report shows.
-- eproducciones2 keeps "Total Menciones2" at Fields(3). Datos is only read by the report (Fill).
PRAGMA user_version=1;
CREATE TABLE reproducciones (ID INTEGER PRIMARY KEY AUTOINCREMENT, Fecha TEXT COLLATE NOCASE DEFAULT '', Hora TEXT COLLATE NOCASE DEFAULT '',
  "Total Menciones" TEXT COLLATE NOCASE DEFAULT '');
CREATE TABLE eproducciones2 (ID INTEGER PRIMARY KEY AUTOINCREMENT, Fecha2 TEXT COLLATE NOCASE DEFAULT '', Hora2 TEXT COLLATE NOCASE DEFAULT '',
  "Total Menciones2" TEXT COLLATE NOCASE DEFAULT '');
CREATE TABLE Datos (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nombre TEXT COLLATE NOCASE DEFAULT '');
