CREATE TABLE Lectura (Id INTEGER PRIMARY KEY, Fecha TEXT, Concepto TEXT, Lectura REAL, Dosis TEXT, Notas TEXT);
CREATE TABLE Agenda (IdVisita INTEGER PRIMARY KEY, Tipo TEXT, Concepto TEXT, Fecha TEXT, Hora TEXT);
