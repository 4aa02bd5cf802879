-- Realm database, one file per realm and month: reichDBpath & <Monat> & "\" & <DBHandle.DBName> & ".mdb"
-- (flag E in DBTablesextern). The same schema for every realm.
-- Run on its own, this file builds the sample realm 1 'Theostelos' for month 1:
--     sqlite3 Theostelos.mdb < realm.sql
-- The other sample realms apply their small delta after it:
--     cat realm.sql realm_Yaromo.sql | sqlite3 Yaromo.mdb
-- Unit numbers: Krieger 101-199, Reiter 201-299, Schiffe 301-399, Kreaturen 401-499,
-- Zauberer 501-599, Chars 601-699. Every slot is a row; HF = 0 AND HF_alt = 0 (units) or
-- GP_ges = 0 AND GP_ges_alt = 0 (wizards, characters) is a free slot for the armament.
-- Positions are gf/kf of table Karte (see karte.sql; gf 27 kf 8 = capital of realm 1).

CREATE TABLE Settings (
  id           INTEGER PRIMARY KEY,
  audvacargeld INT  NOT NULL DEFAULT 0,
  dbversion    TEXT NOT NULL DEFAULT '3.1',
  invasorflag  INT  NOT NULL DEFAULT 0,
  monat        INT  NOT NULL DEFAULT 1,
  reich        INT  NOT NULL,             -- DBHandle.Nummer = Karte.Reich of own fields
  reichsname   TEXT NOT NULL,             -- DBHandle.Reich
  ruestmonat   INT  NOT NULL DEFAULT 0,
  Piratenflag  INT  NOT NULL DEFAULT 0,   -- 1 = BEW_Piraten* movement tables
  Phase        INT  NOT NULL DEFAULT 0    -- 0 armament, 1 movement, 2 turn closed
);

CREATE TABLE Krieger (
  nummer             INT PRIMARY KEY NOT NULL,
  Staerke            INT NOT NULL DEFAULT 0,
  staerke_alt        INT NOT NULL DEFAULT 0,
  HF                 INT NOT NULL DEFAULT 0,
  HF_alt             INT NOT NULL DEFAULT 0,
  LKP                INT NOT NULL DEFAULT 0,
  LKP_alt            INT NOT NULL DEFAULT 0,
  SKP                INT NOT NULL DEFAULT 0,
  SKP_alt            INT NOT NULL DEFAULT 0,
  Pferde             INT NOT NULL DEFAULT 0,
  Pferde_alt         INT NOT NULL DEFAULT 0,
  GS                 INT NOT NULL DEFAULT 0,
  GS_alt             INT NOT NULL DEFAULT 0,
  Kampfeinnahmen     INT NOT NULL DEFAULT 0,
  Kampfeinnahmen_alt INT NOT NULL DEFAULT 0,
  Garde              BOOLEAN NOT NULL DEFAULT 0,
  GF_von INT NOT NULL DEFAULT 0, KF_von INT NOT NULL DEFAULT 0,
  GF_nach INT NOT NULL DEFAULT 0, KF_nach INT NOT NULL DEFAULT 0,
  RP INT NOT NULL DEFAULT 0, BP INT NOT NULL DEFAULT 0, BP_max INT NOT NULL DEFAULT 0,
  Hoehenstufen INT NOT NULL DEFAULT 0, Schritt INT NOT NULL DEFAULT 0, isbanned INT NOT NULL DEFAULT 0,
  Befehl_bew TEXT NOT NULL DEFAULT '', Befehl_ang TEXT NOT NULL DEFAULT '', Befehl_erobert TEXT NOT NULL DEFAULT '',
  auf_Flotte TEXT NOT NULL DEFAULT '', chars TEXT NOT NULL DEFAULT '', fusmit TEXT NOT NULL DEFAULT '',
  spaltetab TEXT NOT NULL DEFAULT '', Sonstiges TEXT NOT NULL DEFAULT '',
  x1 INT NOT NULL DEFAULT 0, y1 INT NOT NULL DEFAULT 0, x2 INT NOT NULL DEFAULT 0, y2 INT NOT NULL DEFAULT 0, x3 INT NOT NULL DEFAULT 0, y3 INT NOT NULL DEFAULT 0, x4 INT NOT NULL DEFAULT 0, y4 INT NOT NULL DEFAULT 0, x5 INT NOT NULL DEFAULT 0, y5 INT NOT NULL DEFAULT 0,
  x6 INT NOT NULL DEFAULT 0, y6 INT NOT NULL DEFAULT 0, x7 INT NOT NULL DEFAULT 0, y7 INT NOT NULL DEFAULT 0, x8 INT NOT NULL DEFAULT 0, y8 INT NOT NULL DEFAULT 0, x9 INT NOT NULL DEFAULT 0, y9 INT NOT NULL DEFAULT 0, x10 INT NOT NULL DEFAULT 0, y10 INT NOT NULL DEFAULT 0,
  x11 INT NOT NULL DEFAULT 0, y11 INT NOT NULL DEFAULT 0, x12 INT NOT NULL DEFAULT 0, y12 INT NOT NULL DEFAULT 0, x13 INT NOT NULL DEFAULT 0, y13 INT NOT NULL DEFAULT 0, x14 INT NOT NULL DEFAULT 0, y14 INT NOT NULL DEFAULT 0, x15 INT NOT NULL DEFAULT 0, y15 INT NOT NULL DEFAULT 0,
  x16 INT NOT NULL DEFAULT 0, y16 INT NOT NULL DEFAULT 0, x17 INT NOT NULL DEFAULT 0, y17 INT NOT NULL DEFAULT 0, x18 INT NOT NULL DEFAULT 0, y18 INT NOT NULL DEFAULT 0, x19 INT NOT NULL DEFAULT 0, y19 INT NOT NULL DEFAULT 0
);

CREATE TABLE Reiter (
  nummer             INT PRIMARY KEY NOT NULL,
  Staerke            INT NOT NULL DEFAULT 0,
  staerke_alt        INT NOT NULL DEFAULT 0,
  HF                 INT NOT NULL DEFAULT 0,
  HF_alt             INT NOT NULL DEFAULT 0,
  LKP                INT NOT NULL DEFAULT 0,
  LKP_alt            INT NOT NULL DEFAULT 0,
  SKP                INT NOT NULL DEFAULT 0,
  SKP_alt            INT NOT NULL DEFAULT 0,
  Pferde             INT NOT NULL DEFAULT 0,
  Pferde_alt         INT NOT NULL DEFAULT 0,
  GS                 INT NOT NULL DEFAULT 0,
  GS_alt             INT NOT NULL DEFAULT 0,
  Kampfeinnahmen     INT NOT NULL DEFAULT 0,
  Kampfeinnahmen_alt INT NOT NULL DEFAULT 0,
  Garde              BOOLEAN NOT NULL DEFAULT 0,
  GF_von INT NOT NULL DEFAULT 0, KF_von INT NOT NULL DEFAULT 0,
  GF_nach INT NOT NULL DEFAULT 0, KF_nach INT NOT NULL DEFAULT 0,
  RP INT NOT NULL DEFAULT 0, BP INT NOT NULL DEFAULT 0, BP_max INT NOT NULL DEFAULT 0,
  Hoehenstufen INT NOT NULL DEFAULT 0, Schritt INT NOT NULL DEFAULT 0, isbanned INT NOT NULL DEFAULT 0,
  Befehl_bew TEXT NOT NULL DEFAULT '', Befehl_ang TEXT NOT NULL DEFAULT '', Befehl_erobert TEXT NOT NULL DEFAULT '',
  auf_Flotte TEXT NOT NULL DEFAULT '', chars TEXT NOT NULL DEFAULT '', fusmit TEXT NOT NULL DEFAULT '',
  spaltetab TEXT NOT NULL DEFAULT '', Sonstiges TEXT NOT NULL DEFAULT '',
  x1 INT NOT NULL DEFAULT 0, y1 INT NOT NULL DEFAULT 0, x2 INT NOT NULL DEFAULT 0, y2 INT NOT NULL DEFAULT 0, x3 INT NOT NULL DEFAULT 0, y3 INT NOT NULL DEFAULT 0, x4 INT NOT NULL DEFAULT 0, y4 INT NOT NULL DEFAULT 0, x5 INT NOT NULL DEFAULT 0, y5 INT NOT NULL DEFAULT 0,
  x6 INT NOT NULL DEFAULT 0, y6 INT NOT NULL DEFAULT 0, x7 INT NOT NULL DEFAULT 0, y7 INT NOT NULL DEFAULT 0, x8 INT NOT NULL DEFAULT 0, y8 INT NOT NULL DEFAULT 0, x9 INT NOT NULL DEFAULT 0, y9 INT NOT NULL DEFAULT 0, x10 INT NOT NULL DEFAULT 0, y10 INT NOT NULL DEFAULT 0,
  x11 INT NOT NULL DEFAULT 0, y11 INT NOT NULL DEFAULT 0, x12 INT NOT NULL DEFAULT 0, y12 INT NOT NULL DEFAULT 0, x13 INT NOT NULL DEFAULT 0, y13 INT NOT NULL DEFAULT 0, x14 INT NOT NULL DEFAULT 0, y14 INT NOT NULL DEFAULT 0, x15 INT NOT NULL DEFAULT 0, y15 INT NOT NULL DEFAULT 0,
  x16 INT NOT NULL DEFAULT 0, y16 INT NOT NULL DEFAULT 0, x17 INT NOT NULL DEFAULT 0, y17 INT NOT NULL DEFAULT 0, x18 INT NOT NULL DEFAULT 0, y18 INT NOT NULL DEFAULT 0, x19 INT NOT NULL DEFAULT 0, y19 INT NOT NULL DEFAULT 0
);

CREATE TABLE Schiffe (
  nummer             INT PRIMARY KEY NOT NULL,
  Staerke            INT NOT NULL DEFAULT 0,
  staerke_alt        INT NOT NULL DEFAULT 0,
  HF                 INT NOT NULL DEFAULT 0,
  HF_alt             INT NOT NULL DEFAULT 0,
  LKP                INT NOT NULL DEFAULT 0,
  LKP_alt            INT NOT NULL DEFAULT 0,
  SKP                INT NOT NULL DEFAULT 0,
  SKP_alt            INT NOT NULL DEFAULT 0,
  Pferde             INT NOT NULL DEFAULT 0,
  Pferde_alt         INT NOT NULL DEFAULT 0,
  GS                 INT NOT NULL DEFAULT 0,
  GS_alt             INT NOT NULL DEFAULT 0,
  Kampfeinnahmen     INT NOT NULL DEFAULT 0,
  Kampfeinnahmen_alt INT NOT NULL DEFAULT 0,
  Garde              BOOLEAN NOT NULL DEFAULT 0,
  GF_von INT NOT NULL DEFAULT 0, KF_von INT NOT NULL DEFAULT 0,
  GF_nach INT NOT NULL DEFAULT 0, KF_nach INT NOT NULL DEFAULT 0,
  RP INT NOT NULL DEFAULT 0, BP INT NOT NULL DEFAULT 0, BP_max INT NOT NULL DEFAULT 0,
  Hoehenstufen INT NOT NULL DEFAULT 0, Schritt INT NOT NULL DEFAULT 0, isbanned INT NOT NULL DEFAULT 0,
  Befehl_bew TEXT NOT NULL DEFAULT '', Befehl_ang TEXT NOT NULL DEFAULT '', Befehl_erobert TEXT NOT NULL DEFAULT '',
  auf_Flotte TEXT NOT NULL DEFAULT '', chars TEXT NOT NULL DEFAULT '', fusmit TEXT NOT NULL DEFAULT '',
  spaltetab TEXT NOT NULL DEFAULT '', Sonstiges TEXT NOT NULL DEFAULT '',
  x1 INT NOT NULL DEFAULT 0, y1 INT NOT NULL DEFAULT 0, x2 INT NOT NULL DEFAULT 0, y2 INT NOT NULL DEFAULT 0, x3 INT NOT NULL DEFAULT 0, y3 INT NOT NULL DEFAULT 0, x4 INT NOT NULL DEFAULT 0, y4 INT NOT NULL DEFAULT 0, x5 INT NOT NULL DEFAULT 0, y5 INT NOT NULL DEFAULT 0,
  x6 INT NOT NULL DEFAULT 0, y6 INT NOT NULL DEFAULT 0, x7 INT NOT NULL DEFAULT 0, y7 INT NOT NULL DEFAULT 0, x8 INT NOT NULL DEFAULT 0, y8 INT NOT NULL DEFAULT 0, x9 INT NOT NULL DEFAULT 0, y9 INT NOT NULL DEFAULT 0, x10 INT NOT NULL DEFAULT 0, y10 INT NOT NULL DEFAULT 0,
  x11 INT NOT NULL DEFAULT 0, y11 INT NOT NULL DEFAULT 0, x12 INT NOT NULL DEFAULT 0, y12 INT NOT NULL DEFAULT 0, x13 INT NOT NULL DEFAULT 0, y13 INT NOT NULL DEFAULT 0, x14 INT NOT NULL DEFAULT 0, y14 INT NOT NULL DEFAULT 0, x15 INT NOT NULL DEFAULT 0, y15 INT NOT NULL DEFAULT 0,
  x16 INT NOT NULL DEFAULT 0, y16 INT NOT NULL DEFAULT 0, x17 INT NOT NULL DEFAULT 0, y17 INT NOT NULL DEFAULT 0, x18 INT NOT NULL DEFAULT 0, y18 INT NOT NULL DEFAULT 0, x19 INT NOT NULL DEFAULT 0, y19 INT NOT NULL DEFAULT 0
);

CREATE TABLE Kreaturen (
  nummer             INT PRIMARY KEY NOT NULL,
  Staerke            INT NOT NULL DEFAULT 0,
  staerke_alt        INT NOT NULL DEFAULT 0,
  HF                 INT NOT NULL DEFAULT 0,
  HF_alt             INT NOT NULL DEFAULT 0,
  LKP                INT NOT NULL DEFAULT 0,
  LKP_alt            INT NOT NULL DEFAULT 0,
  SKP                INT NOT NULL DEFAULT 0,
  SKP_alt            INT NOT NULL DEFAULT 0,
  Pferde             INT NOT NULL DEFAULT 0,
  Pferde_alt         INT NOT NULL DEFAULT 0,
  GS                 INT NOT NULL DEFAULT 0,
  GS_alt             INT NOT NULL DEFAULT 0,
  Kampfeinnahmen     INT NOT NULL DEFAULT 0,
  Kampfeinnahmen_alt INT NOT NULL DEFAULT 0,
  Garde              BOOLEAN NOT NULL DEFAULT 0,
  GF_von INT NOT NULL DEFAULT 0, KF_von INT NOT NULL DEFAULT 0,
  GF_nach INT NOT NULL DEFAULT 0, KF_nach INT NOT NULL DEFAULT 0,
  RP INT NOT NULL DEFAULT 0, BP INT NOT NULL DEFAULT 0, BP_max INT NOT NULL DEFAULT 0,
  Hoehenstufen INT NOT NULL DEFAULT 0, Schritt INT NOT NULL DEFAULT 0, isbanned INT NOT NULL DEFAULT 0,
  Befehl_bew TEXT NOT NULL DEFAULT '', Befehl_ang TEXT NOT NULL DEFAULT '', Befehl_erobert TEXT NOT NULL DEFAULT '',
  auf_Flotte TEXT NOT NULL DEFAULT '', chars TEXT NOT NULL DEFAULT '', fusmit TEXT NOT NULL DEFAULT '',
  spaltetab TEXT NOT NULL DEFAULT '', Sonstiges TEXT NOT NULL DEFAULT '',
  x1 INT NOT NULL DEFAULT 0, y1 INT NOT NULL DEFAULT 0, x2 INT NOT NULL DEFAULT 0, y2 INT NOT NULL DEFAULT 0, x3 INT NOT NULL DEFAULT 0, y3 INT NOT NULL DEFAULT 0, x4 INT NOT NULL DEFAULT 0, y4 INT NOT NULL DEFAULT 0, x5 INT NOT NULL DEFAULT 0, y5 INT NOT NULL DEFAULT 0,
  x6 INT NOT NULL DEFAULT 0, y6 INT NOT NULL DEFAULT 0, x7 INT NOT NULL DEFAULT 0, y7 INT NOT NULL DEFAULT 0, x8 INT NOT NULL DEFAULT 0, y8 INT NOT NULL DEFAULT 0, x9 INT NOT NULL DEFAULT 0, y9 INT NOT NULL DEFAULT 0, x10 INT NOT NULL DEFAULT 0, y10 INT NOT NULL DEFAULT 0,
  x11 INT NOT NULL DEFAULT 0, y11 INT NOT NULL DEFAULT 0, x12 INT NOT NULL DEFAULT 0, y12 INT NOT NULL DEFAULT 0, x13 INT NOT NULL DEFAULT 0, y13 INT NOT NULL DEFAULT 0, x14 INT NOT NULL DEFAULT 0, y14 INT NOT NULL DEFAULT 0, x15 INT NOT NULL DEFAULT 0, y15 INT NOT NULL DEFAULT 0,
  x16 INT NOT NULL DEFAULT 0, y16 INT NOT NULL DEFAULT 0, x17 INT NOT NULL DEFAULT 0, y17 INT NOT NULL DEFAULT 0, x18 INT NOT NULL DEFAULT 0, y18 INT NOT NULL DEFAULT 0, x19 INT NOT NULL DEFAULT 0, y19 INT NOT NULL DEFAULT 0
);

CREATE TABLE Zauberer (
  nummer           INT PRIMARY KEY NOT NULL,
  Beschriftung     TEXT NOT NULL DEFAULT '',
  charname         TEXT NOT NULL DEFAULT ' ',
  Spielername      TEXT NOT NULL DEFAULT ' ',
  Einheit          TEXT NOT NULL DEFAULT '',
  GP_ges INT NOT NULL DEFAULT 0, GP_akt INT NOT NULL DEFAULT 0,
  GP_ges_alt INT NOT NULL DEFAULT 0, GP_akt_alt INT NOT NULL DEFAULT 0,
  gf_von INT NOT NULL DEFAULT 0, kf_von INT NOT NULL DEFAULT 0,
  GF_nach INT NOT NULL DEFAULT 0, kf_nach INT NOT NULL DEFAULT 0,
  rp INT NOT NULL DEFAULT 0, bp INT NOT NULL DEFAULT 0, bp_max INT NOT NULL DEFAULT 0,
  tp INT NOT NULL DEFAULT 0, tp_alt INT NOT NULL DEFAULT 0,
  hoehenstufen INT NOT NULL DEFAULT 0, schritt INT NOT NULL DEFAULT 0,
  Teleport_gf_von INT NOT NULL DEFAULT 0, Teleport_kf_von INT NOT NULL DEFAULT 0,
  Teleport_gf_nach INT NOT NULL DEFAULT 0, Teleport_kf_nach INT NOT NULL DEFAULT 0,
  Befehl_magie TEXT NOT NULL DEFAULT '', Befehl_Teleport TEXT NOT NULL DEFAULT '',
  Befehl_bannt TEXT NOT NULL DEFAULT '', sonstiges TEXT NOT NULL DEFAULT '',
  x1 INT NOT NULL DEFAULT 0, y1 INT NOT NULL DEFAULT 0, x2 INT NOT NULL DEFAULT 0, y2 INT NOT NULL DEFAULT 0, x3 INT NOT NULL DEFAULT 0, y3 INT NOT NULL DEFAULT 0, x4 INT NOT NULL DEFAULT 0, y4 INT NOT NULL DEFAULT 0, x5 INT NOT NULL DEFAULT 0, y5 INT NOT NULL DEFAULT 0,
  x6 INT NOT NULL DEFAULT 0, y6 INT NOT NULL DEFAULT 0, x7 INT NOT NULL DEFAULT 0, y7 INT NOT NULL DEFAULT 0, x8 INT NOT NULL DEFAULT 0, y8 INT NOT NULL DEFAULT 0, x9 INT NOT NULL DEFAULT 0, y9 INT NOT NULL DEFAULT 0
);

CREATE TABLE Chars (
  nummer           INT PRIMARY KEY NOT NULL,
  Beschriftung     TEXT NOT NULL DEFAULT '',
  charname         TEXT NOT NULL DEFAULT ' ',
  Spielername      TEXT NOT NULL DEFAULT ' ',
  Einheit          TEXT NOT NULL DEFAULT '',
  GP_ges INT NOT NULL DEFAULT 0, GP_akt INT NOT NULL DEFAULT 0,
  GP_ges_alt INT NOT NULL DEFAULT 0, GP_akt_alt INT NOT NULL DEFAULT 0,
  gf_von INT NOT NULL DEFAULT 0, kf_von INT NOT NULL DEFAULT 0,
  GF_nach INT NOT NULL DEFAULT 0, kf_nach INT NOT NULL DEFAULT 0,
  rp INT NOT NULL DEFAULT 0, bp INT NOT NULL DEFAULT 0, bp_max INT NOT NULL DEFAULT 0,
  tp INT NOT NULL DEFAULT 0, tp_alt INT NOT NULL DEFAULT 0,
  hoehenstufen INT NOT NULL DEFAULT 0, schritt INT NOT NULL DEFAULT 0,
  Teleport_gf_von INT NOT NULL DEFAULT 0, Teleport_kf_von INT NOT NULL DEFAULT 0,
  Teleport_gf_nach INT NOT NULL DEFAULT 0, Teleport_kf_nach INT NOT NULL DEFAULT 0,
  Befehl_magie TEXT NOT NULL DEFAULT '', Befehl_Teleport TEXT NOT NULL DEFAULT '',
  Befehl_bannt TEXT NOT NULL DEFAULT '', sonstiges TEXT NOT NULL DEFAULT '',
  x1 INT NOT NULL DEFAULT 0, y1 INT NOT NULL DEFAULT 0, x2 INT NOT NULL DEFAULT 0, y2 INT NOT NULL DEFAULT 0, x3 INT NOT NULL DEFAULT 0, y3 INT NOT NULL DEFAULT 0, x4 INT NOT NULL DEFAULT 0, y4 INT NOT NULL DEFAULT 0, x5 INT NOT NULL DEFAULT 0, y5 INT NOT NULL DEFAULT 0,
  x6 INT NOT NULL DEFAULT 0, y6 INT NOT NULL DEFAULT 0, x7 INT NOT NULL DEFAULT 0, y7 INT NOT NULL DEFAULT 0, x8 INT NOT NULL DEFAULT 0, y8 INT NOT NULL DEFAULT 0, x9 INT NOT NULL DEFAULT 0, y9 INT NOT NULL DEFAULT 0
);

CREATE TABLE Schatzkammer (
  id                  INTEGER PRIMARY KEY,
  monat               INT NOT NULL UNIQUE,
  Reichschatz         INT NOT NULL DEFAULT 0,
  einahmen_land       INT NOT NULL DEFAULT 0,
  schenkung_bekommen  INT NOT NULL DEFAULT 0,
  schenkung_getaetigt INT NOT NULL DEFAULT 0,
  GS_bei_truppen      INT NOT NULL DEFAULT 0,
  verruestet          INT NOT NULL DEFAULT 0,
  Kampfeinnahmen_bei_truppen  INT NOT NULL DEFAULT 0,
  Ruestorte_upgradereparieren INT NOT NULL DEFAULT 0,
  Bauwerk_reparierenerrichten INT NOT NULL DEFAULT 0,
  Ruestgueter                 INT NOT NULL DEFAULT 0
);

CREATE TABLE Bilanz_einnahmen (
  id INTEGER PRIMARY KEY,
  monat INT NOT NULL,
  Bergland INT NOT NULL DEFAULT 0, gebirge INT NOT NULL DEFAULT 0, hochland INT NOT NULL DEFAULT 0,
  tiefland INT NOT NULL DEFAULT 0, tieflandsumpf INT NOT NULL DEFAULT 0, tieflandwald INT NOT NULL DEFAULT 0,
  "tieflandwüste" INT NOT NULL DEFAULT 0,
  burgen INT NOT NULL DEFAULT 0, "städte" INT NOT NULL DEFAULT 0, festungen INT NOT NULL DEFAULT 0,
  hauptstadt INT NOT NULL DEFAULT 0, festungshauptstadt INT NOT NULL DEFAULT 0,
  eroberte_Burgen INT NOT NULL DEFAULT 0, eroberte_staedte INT NOT NULL DEFAULT 0,
  eroberte_Festungen INT NOT NULL DEFAULT 0, eroberte_Hauptstadt INT NOT NULL DEFAULT 0,
  eroberte_festungshauptstadt INT NOT NULL DEFAULT 0,
  kampfeinnahmen INT NOT NULL DEFAULT 0, pluenderungen INT NOT NULL DEFAULT 0,
  reichsschatzalt INT NOT NULL DEFAULT 0, reichsschatzneu INT NOT NULL DEFAULT 0,
  gew_einnahmen INT NOT NULL DEFAULT 0, bes_einnahmen INT NOT NULL DEFAULT 0,
  gew_ausgaben INT NOT NULL DEFAULT 0, bes_ausgaben INT NOT NULL DEFAULT 0,
  geldverleih INT NOT NULL DEFAULT 0, geldschenkung INT NOT NULL DEFAULT 0,
  sonstiges INT NOT NULL DEFAULT 0
);

CREATE TABLE Schenkungen (
  id                   INTEGER PRIMARY KEY,
  monat                INT  NOT NULL,
  schenkung_an         INT  NOT NULL DEFAULT 0,
  schenkung_anID       TEXT NOT NULL DEFAULT '',
  schenkung_bekommen   INT  NOT NULL DEFAULT 0,
  schenkung_bekommenID TEXT NOT NULL DEFAULT ''
);

CREATE TABLE ruestung (
  id           INTEGER PRIMARY KEY,
  nummer       INT  NOT NULL DEFAULT 0,
  beschriftung TEXT NOT NULL DEFAULT '',
  name_x       TEXT NOT NULL DEFAULT '',
  Garde        INT  NOT NULL DEFAULT 0,
  gf INT NOT NULL DEFAULT 0, kf INT NOT NULL DEFAULT 0,
  gf_flotte INT NOT NULL DEFAULT 0, kf_flotte INT NOT NULL DEFAULT 0,
  GP_Aktuell INT NOT NULL DEFAULT 0, gp_ges INT NOT NULL DEFAULT 0,
  hf INT NOT NULL DEFAULT 0, k INT NOT NULL DEFAULT 0, r INT NOT NULL DEFAULT 0,
  p INT NOT NULL DEFAULT 0, s INT NOT NULL DEFAULT 0, z INT NOT NULL DEFAULT 0,
  zb INT NOT NULL DEFAULT 0, lkp INT NOT NULL DEFAULT 0, lks INT NOT NULL DEFAULT 0,
  skp INT NOT NULL DEFAULT 0, sks INT NOT NULL DEFAULT 0,
  neuruestung  INT  NOT NULL DEFAULT 0,
  besRuestung  INT  NOT NULL DEFAULT 0
);

CREATE TABLE ruestung_bauwerke (
  id     INTEGER PRIMARY KEY,
  art    TEXT NOT NULL DEFAULT '',
  BP_neu INT  NOT NULL DEFAULT 0,
  BP_rep INT  NOT NULL DEFAULT 0,
  gf     INT  NOT NULL DEFAULT 0,
  kf     INT  NOT NULL DEFAULT 0,
  kosten INT  NOT NULL DEFAULT 0
);

CREATE TABLE ruestung_ruestorte (
  id     INTEGER PRIMARY KEY,
  gf     INT NOT NULL DEFAULT 0,
  kf     INT NOT NULL DEFAULT 0,
  bp_rep INT NOT NULL DEFAULT 0,
  bp_up  INT NOT NULL DEFAULT 0
);

-- Same numbering and columns as reich_crossref (sl.sql): one row per realm as seen by this realm.
CREATE TABLE Diplomatiechange (
  Nummer           INT PRIMARY KEY NOT NULL,
  DBName           TEXT NOT NULL DEFAULT '',
  Reich            TEXT NOT NULL DEFAULT '',
  Referenzreich    TEXT NOT NULL DEFAULT '',
  Wegerecht        INT  NOT NULL DEFAULT 0,
  Wegerecht_von    INT  NOT NULL DEFAULT 0,
  Kuestenrecht     INT  NOT NULL DEFAULT 0,
  Kuestenrecht_von INT  NOT NULL DEFAULT 0,
  Flottenkey       INT  NOT NULL DEFAULT 0
);

CREATE TABLE Lehensvergabe (
  ID INTEGER PRIMARY KEY,
  GF INT NOT NULL DEFAULT 0, KF INT NOT NULL DEFAULT 0,
  Ruestort INT NOT NULL DEFAULT 0, Ruestortname TEXT NOT NULL DEFAULT '',
  Charname TEXT NOT NULL DEFAULT '', Charrang TEXT NOT NULL DEFAULT '',
  X INT NOT NULL DEFAULT 0, Y INT NOT NULL DEFAULT 0,
  -- bound by the form Personal (Verwaltung > Reichsverwaltung)
  Vorname TEXT NOT NULL DEFAULT '', Nachname TEXT NOT NULL DEFAULT '', Pos TEXT NOT NULL DEFAULT '',
  Anschrift TEXT NOT NULL DEFAULT '', Tel TEXT NOT NULL DEFAULT '', Email TEXT NOT NULL DEFAULT ''
);

CREATE VIEW schiffe_einladen_suchen AS
  SELECT nummer, staerke, HF, LKP, SKP,
         (GF_von || '/' || KF_von || '#' || GF_nach || '/' || KF_nach) AS auswertefeld
  FROM Schiffe WHERE HF > 0;

-- ---------------------------------------------------------------- sample data: realm 1, month 1

INSERT INTO Settings (id, dbversion, monat, reich, reichsname, Phase) VALUES (1, '3.1', 1, 1, 'Theostelos', 0);

INSERT INTO Krieger   (nummer) WITH RECURSIVE n(i) AS (SELECT 101 UNION ALL SELECT i+1 FROM n WHERE i<199) SELECT i FROM n;
INSERT INTO Reiter    (nummer) WITH RECURSIVE n(i) AS (SELECT 201 UNION ALL SELECT i+1 FROM n WHERE i<299) SELECT i FROM n;
INSERT INTO Schiffe   (nummer) WITH RECURSIVE n(i) AS (SELECT 301 UNION ALL SELECT i+1 FROM n WHERE i<399) SELECT i FROM n;
INSERT INTO Kreaturen (nummer) WITH RECURSIVE n(i) AS (SELECT 401 UNION ALL SELECT i+1 FROM n WHERE i<499) SELECT i FROM n;
INSERT INTO Zauberer  (nummer) WITH RECURSIVE n(i) AS (SELECT 501 UNION ALL SELECT i+1 FROM n WHERE i<599) SELECT i FROM n;
INSERT INTO Chars     (nummer) WITH RECURSIVE n(i) AS (SELECT 601 UNION ALL SELECT i+1 FROM n WHERE i<699) SELECT i FROM n;

-- Two armies beside and in the capital (27/8), riders east of it, a fleet on the coast west of
-- the harbour town 52/2, a wizard and a character.
UPDATE Krieger SET staerke=500, staerke_alt=500, HF=2, HF_alt=2, GS=100, GS_alt=100,
                   GF_von=27, KF_von=7, BP=12, BP_max=12 WHERE nummer=101;
UPDATE Krieger SET staerke=200, staerke_alt=200, HF=1, HF_alt=1, LKP=2, LKP_alt=2, Garde=1,
                   GF_von=27, KF_von=8, BP=12, BP_max=12 WHERE nummer=102;
UPDATE Reiter  SET staerke=100, staerke_alt=100, HF=1, HF_alt=1, GS=50, GS_alt=50,
                   GF_von=27, KF_von=9, BP=20, BP_max=20 WHERE nummer=201;
UPDATE Schiffe SET staerke=5, staerke_alt=5, HF=1, HF_alt=1,
                   GF_von=51, KF_von=5, BP=15, BP_max=15 WHERE nummer=301;
UPDATE Zauberer SET charname='Magister Alrik', Spielername='Spieler', Beschriftung='Z1',
                    GP_ges=20, GP_akt=20, GP_ges_alt=20, GP_akt_alt=20,
                    gf_von=27, kf_von=10, bp=12, bp_max=12 WHERE nummer=501;
UPDATE Chars    SET charname='Ritter Kunibert', Spielername='Spieler', Beschriftung='C1',
                    GP_ges=10, GP_akt=10, GP_ges_alt=10, GP_akt_alt=10,
                    gf_von=27, kf_von=8, bp=12, bp_max=12 WHERE nummer=601;

INSERT INTO Schatzkammer (monat, Reichschatz) VALUES (1, 5000);
INSERT INTO Bilanz_einnahmen (monat) VALUES (1);

-- Nummer = (own realm number - 1) * 12 + realm number, as in reich_crossref.
-- Theostelos and Yaromo grant each other right of way; own realm: rights and fleet key.
INSERT INTO Diplomatiechange (Nummer, DBName, Reich, Referenzreich, Wegerecht, Wegerecht_von, Kuestenrecht, Kuestenrecht_von, Flottenkey)
WITH r(n, name) AS (VALUES (1,'Theostelos'),(2,'Yaromo'),(3,'Oernsgard'),(4,'UVA'),(5,'Avallon'),(6,'Nordheim'),
                           (7,'Helborn'),(8,'Eoganachta'),(9,'PPP'),(10,'Ohar'),(11,'Spielleitung'),(12,'Invasor'))
SELECT n, name, name, 'Theostelos', n IN (1,2), n IN (1,2), n IN (1,2), n IN (1,2), 9000 + n FROM r;
