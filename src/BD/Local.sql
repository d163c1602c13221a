-- Local database, beside the program (the stand-in's BDLocal.db): this workstation's settings.
CREATE TABLE Registrom (Disco TEXT, Idioma TEXT, Procesador TEXT, Maximizada INTEGER, Impresora TEXT,
    ImprimirTicket INTEGER, Usuario TEXT, Terminal TEXT, Tienda TEXT, Caja INTEGER);
INSERT INTO Registrom VALUES ('C', '', 'PUESTO1', 0, '', 0, '', '', '', 0);
