-- Main database of the practice (the [ECRD] DatabasePath of the shared ini), SQLite for the Jet
-- stand-in (stubs/jet).
CREATE TABLE IF NOT EXISTS einstellungen (
    einstellung TEXT PRIMARY KEY,
    wert TEXT
);
CREATE TABLE IF NOT EXISTS abreinstellungen (
    einstellung TEXT PRIMARY KEY,
    wert TEXT
);
