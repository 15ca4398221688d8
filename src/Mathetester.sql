CREATE TABLE TB1 (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Name TEXT,
    Datum TEXT,
    Uhrzeit TEXT,
    Prozent DOUBLE,
    Zeit DOUBLE,
    Typ TEXT,
    Passwort TEXT
);
