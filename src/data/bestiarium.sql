-- Bestiarium database (Config.dat: Bestiriumpath & "Bestiarium.mdb"), flag B. Menu Verwaltung > Bestiarium.
-- Runs on its own: sqlite3 Bestiarium.mdb < bestiarium.sql

CREATE TABLE bestiarium (
  id            INTEGER PRIMARY KEY,
  Kreaturenname TEXT NOT NULL DEFAULT '',   -- list entry; list index = row order
  Beschreibung1 TEXT NOT NULL DEFAULT '',
  Beschreibung2 TEXT NOT NULL DEFAULT '',
  Beschreibung3 TEXT NOT NULL DEFAULT '',
  Beschreibung4 TEXT NOT NULL DEFAULT '',
  Waffengattung TEXT NOT NULL DEFAULT '',
  GP            INT  NOT NULL DEFAULT 0,
  HF            INT  NOT NULL DEFAULT 0,
  BP            INT  NOT NULL DEFAULT 0,
  "Stärke"      INT  NOT NULL DEFAULT 0,    -- read as dr("Stärke") by the form Bestiarium
  IMG           TEXT NOT NULL DEFAULT ''    -- picture Bestiriumpath & IMG & ".jpg" (not shipped)
);

INSERT INTO bestiarium (Kreaturenname, Beschreibung1, Beschreibung2, Waffengattung, GP, HF, BP, "Stärke", IMG) VALUES
 ('Wolf', 'Jagt im Rudel.', 'Meidet Siedlungen.', 'Biss', 0, 1, 16, 20, 'wolf'),
 ('Troll', 'Lebt im Gebirge.', 'Wird im Sonnenlicht langsam.', 'Keule', 0, 1, 8, 5, 'troll'),
 ('Drache', 'Bewacht einen Hort.', 'Fliegt über jedes Gelände.', 'Feuer', 40, 1, 24, 1, 'drache');
