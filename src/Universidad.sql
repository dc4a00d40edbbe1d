-- Esquema de Universidad.mdb: solo las columnas que lee y escribe el programa.
-- Las asignaturas solo se leen; los alumnos y sus notas se introducen desde el programa.
CREATE TABLE Alumnos (
    Expediente TEXT PRIMARY KEY,
    Apellidos TEXT,
    Nombre TEXT,
    TotalCreditos REAL
);

CREATE TABLE Asignaturas (
    Codigo TEXT PRIMARY KEY,
    Denominacion TEXT,
    Titulacion TEXT,
    Tipo TEXT,
    Caracter TEXT,
    Creditos REAL
);

CREATE TABLE Notas (
    IdNota INTEGER PRIMARY KEY AUTOINCREMENT,
    Expediente TEXT,
    CodigoAsignatura TEXT,
    Fecha DATETIME,
    Nota REAL
);

INSERT INTO Asignaturas VALUES ('11001', 'FUNDAMENTOS DE PROGRAMACIÓN', 'INGENIERÍA TÉCNICA EN INFORMÁTICA', 'TR', 'AN', 9);
INSERT INTO Asignaturas VALUES ('11002', 'BASES DE DATOS', 'INGENIERÍA TÉCNICA EN INFORMÁTICA', 'OB', '1C', 6);
INSERT INTO Asignaturas VALUES ('21001', 'ANÁLISIS MATEMÁTICO', 'LICENCIATURA EN MATEMÁTICAS', 'TR', 'AN', 12);
INSERT INTO Asignaturas VALUES ('21002', 'ESTADÍSTICA', 'LICENCIATURA EN MATEMÁTICAS', 'OP', '2C', 4.5);
