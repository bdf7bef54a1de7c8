-- Starter database of the planner (Terminplaner.ri11), made by the build with sqlite3.
-- Column types are the names Mono.Data.Sqlite reads as the .NET types of TerminplanerDataSet.
CREATE TABLE Kategorie (ID INTEGER PRIMARY KEY AUTOINCREMENT, Kategorie TEXT);
CREATE TABLE Personen (ID INTEGER PRIMARY KEY AUTOINCREMENT, Person TEXT, Kategorie INT,
    sichtbar BOOLEAN NOT NULL DEFAULT 1, gesperrt BOOLEAN NOT NULL DEFAULT 0,
    imurlaupsplaner BOOLEAN NOT NULL DEFAULT 0, GoogleSyn BOOLEAN NOT NULL DEFAULT 0,
    Farbe TEXT, Foto BLOB, UserID INT);
CREATE TABLE Terminarten (ID INTEGER PRIMARY KEY AUTOINCREMENT, Art TEXT, Dauer TEXT, Color TEXT);
CREATE TABLE Gebuchtals (ID INTEGER PRIMARY KEY AUTOINCREMENT, gebucht TEXT, farbe INT);
CREATE TABLE Termine (Nummer INTEGER PRIMARY KEY AUTOINCREMENT, Uhrzeitvon DATETIME, Uhrzeitbis DATETIME,
    AlleTage BOOLEAN NOT NULL DEFAULT 0, Betreff TEXT, Info TEXT, Ort TEXT, Terminart INT, TerminStatus INT,
    Wer INT, RecurrenceInfo TEXT, ReminderInfo TEXT, EventType INT NOT NULL DEFAULT 0, Datakey TEXT,
    Firma TEXT, GoogleID TEXT, ResourceIDs TEXT, Strasse TEXT, Telefon TEXT, vonAngelegt TEXT,
    TerminTyp INT NOT NULL DEFAULT 0, Erledigt BOOLEAN NOT NULL DEFAULT 0, ETag TEXT);
CREATE TABLE Einstellungen (ID INTEGER PRIMARY KEY AUTOINCREMENT, kalendername TEXT, intervall INT,
    synctime INT, UserZahl INT, bilderzeigen BOOLEAN NOT NULL DEFAULT 0, weekdays INT,
    AnzeigeStart DATETIME, AnzeigeEnde DATETIME, Arbeitstart DATETIME, Arbeitende DATETIME, login BLOB);
CREATE TABLE Feiertage (ID INTEGER PRIMARY KEY AUTOINCREMENT, Datum DATETIME, Feiertag TEXT);
CREATE TABLE Aufgaben (ID INTEGER PRIMARY KEY AUTOINCREMENT, Datum DATETIME, Notiz TEXT,
    Erledigt BOOLEAN NOT NULL DEFAULT 0, AufgabenTyp INT NOT NULL DEFAULT 0, Wer INT);
CREATE TABLE Adressen (ID INTEGER PRIMARY KEY AUTOINCREMENT, Bemerkung TEXT, Anrede TEXT, Firma TEXT,
    Vorname TEXT, Nachname TEXT, Strasse TEXT, PLZOrt TEXT, Ort TEXT, TelefonZentrale TEXT,
    TelefonDurchwahl TEXT, Mobil TEXT, EMail TEXT, Kontonummer TEXT, Bank TEXT, Anlagedatum DATETIME,
    WWWAdresse TEXT, Rubrik TEXT, KDNR TEXT);

-- weekdays 62 = Monday to Friday (bit 0 = Sunday); the times keep Access's day 1899-12-30.
INSERT INTO Einstellungen (kalendername, intervall, synctime, UserZahl, bilderzeigen, weekdays,
    AnzeigeStart, AnzeigeEnde, Arbeitstart, Arbeitende)
VALUES ('Terminplaner', 30, 60, 3, 0, 62, '1899-12-30 07:00:00', '1899-12-30 20:00:00',
    '1899-12-30 08:00:00', '1899-12-30 17:00:00');
INSERT INTO Kategorie (Kategorie) VALUES ('Allgemein');
