-- Temp database of the workstation (%temp%\d2temp<Behandler>.mdb), SQLite for the Jet stand-in
-- (stubs/jet). Jet types: LONG/INTEGER as INT, Yes/No as BOOLEAN (-1/0, never NULL), Date/Time
-- as DATETIME. Number columns that the program leaves out of a new patient have Access's default 0.
CREATE TABLE IF NOT EXISTS leser (
    readerid TEXT,
    hostid TEXT,
    wartezimmerflag BOOLEAN NOT NULL DEFAULT 0,
    karteiflag BOOLEAN NOT NULL DEFAULT 0,
    behandlungflag BOOLEAN NOT NULL DEFAULT 0,
    röntgenflag BOOLEAN NOT NULL DEFAULT 0,
    ocardflag BOOLEAN NOT NULL DEFAULT 0,
    ecardflag BOOLEAN NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS dialoge (
    dialogid TEXT PRIMARY KEY,
    datum DATETIME,
    cin TEXT,
    ordinationid TEXT,
    taetigkeitid TEXT,
    fachgebietid TEXT,
    hostid TEXT,
    readerid TEXT,
    performing TEXT,
    geschlossen DATETIME
);
CREATE TABLE IF NOT EXISTS ecards (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    datum DATETIME,
    readerid TEXT,
    cardtype INT,
    cin TEXT,
    csn TEXT,
    geburtsdatum INT,
    vorname TEXT,
    vornamelatin1 TEXT,
    geschlechtcode INT,
    titel TEXT,
    titellatin1 TEXT,
    nachname TEXT,
    nachnamelatin1 TEXT,
    titelhinten TEXT,
    titelhintenlatin1 TEXT,
    svnummer TEXT,
    patnr INT
);
CREATE TABLE IF NOT EXISTS pins (
    cin TEXT PRIMARY KEY,
    pin TEXT
);
CREATE TABLE IF NOT EXISTS patienten (
    patnr INT PRIMARY KEY,
    patientnachname TEXT,
    patientvorname TEXT,
    patienttitel TEXT,
    patientsex INT,
    patientgeburtsdatum INT,
    patientsvnr TEXT,
    flaggelöscht BOOLEAN NOT NULL DEFAULT 0,
    abgabeam DATETIME,
    scheintyp INT DEFAULT 0,
    sonderscheintyp INT DEFAULT 0,
    scheinvorhanden BOOLEAN NOT NULL DEFAULT 0,
    zuzahlungsbefreit BOOLEAN NOT NULL DEFAULT 0,
    erwerbsart TEXT,
    kassenr INT DEFAULT 0,
    kassenland INT DEFAULT 0,
    versicherternr INT,
    versicherterverwand INT,
    behandlungvorquartale INT,
    behandlungabgeschlossen INT,
    wahlbehandler INT
);
CREATE TABLE IF NOT EXISTS kassen (
    kassenr INT PRIMARY KEY,
    kuerzel TEXT,
    abrechnungscode TEXT,
    AbrechnungsBundesland INT,
    beschreibung TEXT
);
CREATE TABLE IF NOT EXISTS behandlungen (
    behandlungsnr INT PRIMARY KEY,
    patnr INT,
    datum DATETIME,
    leistungnr INT,
    leistungsart INT,
    plannr INT,
    abzurechnenkasse BOOLEAN NOT NULL DEFAULT 0,
    abgerechnetkasse BOOLEAN NOT NULL DEFAULT 0,
    flaggelöscht BOOLEAN NOT NULL DEFAULT 0,
    kassenr INT,
    doppeltertarif BOOLEAN NOT NULL DEFAULT 0,
    gesamtpreis DOUBLE,
    kassenpreis DOUBLE,
    privataufschlag DOUBLE
);
CREATE TABLE IF NOT EXISTS tarife (
    kassenr INT,
    leistungnr INT,
    giltab DATETIME,
    kassepreis DOUBLE,
    privatpreis DOUBLE,
    aufschlagpreis DOUBLE
);
-- ordnummer and txnnummer: one writer binds numbers, the e-prescription writer text.
CREATE TABLE IF NOT EXISTS konsultation (
    konsultationsid TEXT PRIMARY KEY,
    patnr INT,
    kassenr INT,
    abrechnungsperiode TEXT,
    anspruchsart TEXT,
    bearbeitungsdatum DATETIME,
    behandlungsdatum DATETIME,
    behandlungsfallcode TEXT,
    bezugsbereich TEXT,
    bundeslandcode TEXT,
    fachgebietscode TEXT,
    konsultationsartcode TEXT,
    kostenanteilbefreit INT,
    leistungssvtcode TEXT,
    leistungsrechtlicheslimit TEXT,
    ordnummer TEXT,
    originalsvtcode TEXT,
    rezeptgebbefreit INT,
    status TEXT,
    svnummer TEXT,
    svnummerabgeleitet TEXT,
    txnnummer TEXT,
    verrechnungssvtcode TEXT,
    versichertenkategorie TEXT,
    versichertenartcode TEXT,
    version INT,
    vpnummer TEXT
);
