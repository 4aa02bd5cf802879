-- Crossref database (Config.dat: Crossrefpath), flag C: fixed rule and reference tables.
-- Runs on its own: sqlite3 Crossref.mdb < crossref.sql
-- All numbers are sample values (the real rule values are not in the code), chosen to be consistent:
-- land moves cost a few BP, water is closed to land units (100 BP) and open to ships.

CREATE TABLE Gelaendetypen_crossref (
  nummer  INT PRIMARY KEY NOT NULL,      -- = Karte.Gelaendetyp
  Feldtyp TEXT NOT NULL DEFAULT ''
);

CREATE TABLE ruestort_crossref (
  nummer             INT PRIMARY KEY NOT NULL,  -- = Karte.Ruestort
  ruestort           TEXT NOT NULL DEFAULT '',  -- looked up by exact name ('Burg', 'Stadt', 'Hauptstadt' are tested in code)
  Baupunkte          INT  NOT NULL DEFAULT 0,   -- full BP; below = damaged
  Kapazitaet_truppen INT  NOT NULL DEFAULT 0,   -- armament capacity in GS
  Kapazitaet_HF      INT  NOT NULL DEFAULT 0,
  Kapazitaet_Z       INT  NOT NULL DEFAULT 0,
  Cansieged          BOOLEAN NOT NULL DEFAULT 1
);

CREATE TABLE crossref_zauberer_teleport (
  id              INTEGER PRIMARY KEY,
  GP              INT  NOT NULL,                -- ascending: the first row with GP >= x applies
  Regeneration_GP INT  NOT NULL DEFAULT 0,
  ZX              TEXT NOT NULL DEFAULT '',
  Teleport        INT  NOT NULL DEFAULT 0
);

CREATE TABLE Kosten (
  Unittyp   TEXT PRIMARY KEY NOT NULL COLLATE NOCASE,
  GS        INT NOT NULL DEFAULT 0,   -- price
  RP        INT NOT NULL DEFAULT 0,   -- space points (S: capacity per ship)
  Baupunkte INT NOT NULL DEFAULT 0
);

CREATE TABLE Teleportpunkte (
  id   INTEGER PRIMARY KEY,
  Feld TEXT NOT NULL DEFAULT '',      -- 'gf/kf'
  Art  TEXT NOT NULL DEFAULT ''       -- 'A' = source 2001/8, else Zugreihenfolge.Auftauchpunkt_A of the month
);

CREATE TABLE BEW_Krieger (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_Reiter (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_Schiffe (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_LKS (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_SKS (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_PiratenSchiffe (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_PiratenLKS (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_PiratenSKS (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_Kreaturen (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_LKP (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_SKP (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);
CREATE TABLE BEW_Chars (
  Gelaende INT PRIMARY KEY NOT NULL, Gelaendetext TEXT NOT NULL DEFAULT '', hoehenstufe INT NOT NULL DEFAULT 0,
  standart INT NOT NULL DEFAULT 0, Wegerecht INT NOT NULL DEFAULT 0, strasse_und_wegerecht INT NOT NULL DEFAULT 0);

INSERT INTO Gelaendetypen_crossref (nummer, Feldtyp) VALUES
 (0,'Das Nichts'), (1,'Wasser'), (2,'Hochland'), (3,'Wald'), (4,'Wüste'), (5,'Sumpf'), (6,'Bergland'),
 (7,'Gebirge'), (8,'Tiefsee'), (9,'Tiefland'), (10,'Auftauchpunkt'), (11,'Tiefseeeinbahnpunkt');

-- Damage thresholds 6000/5000/3000/2000/1000 as drawn by Mapitem.drawRuestort; 8 = 'Dorf' (SL code).
INSERT INTO ruestort_crossref (nummer, ruestort, Baupunkte, Kapazitaet_truppen, Kapazitaet_HF, Kapazitaet_Z, Cansieged) VALUES
 (1,'Festungshauptstadt',6000,6000,6,3,1), (2,'Hauptstadt',5000,5000,5,2,1), (3,'Festung',3000,3000,3,1,1),
 (4,'Stadt',2000,2000,2,1,1), (5,'Burg',1000,1000,1,0,1), (6,'Festungshauptstadt (ungebaut)',0,0,0,0,0),
 (7,'Ort',250,250,0,0,1), (8,'Dorf',250,250,0,0,1), (9,'Dorf Stufe 2',500,500,0,0,1), (10,'Dorf Stufe 3',750,750,1,0,1),
 (11,'Burg Stufe 1',1250,1250,1,0,1), (12,'Burg Stufe 2',1500,1500,1,0,1), (13,'Burg Stufe 3',1750,1750,1,0,1),
 (14,'Stadt Stufe 1',2250,2250,2,1,1), (15,'Stadt Stufe 2',2500,2500,2,1,1), (16,'Stadt Stufe 3',2750,2750,2,1,1);

INSERT INTO crossref_zauberer_teleport (GP, Regeneration_GP, ZX, Teleport) VALUES
 (7,1,'ZA',1), (15,2,'ZB',2), (31,3,'ZC',3), (63,4,'ZD',4), (127,5,'ZE',5), (998,6,'ZF',6);

INSERT INTO Kosten (Unittyp, GS, RP, Baupunkte) VALUES
 ('HF',50,1,0), ('K',1,1,0), ('R',3,2,0), ('P',2,1,0), ('S',100,100,0), ('LKP',50,5,0), ('SKP',100,10,0),
 ('LKS',75,0,0), ('SKS',150,0,0), ('ZA',100,0,0), ('ZB',200,0,0),
 ('Wall',50,0,100), ('Strasse',20,0,60), ('Kai',30,0,60), ('Burg',250,0,250), ('Bruecke',40,0,60);

INSERT INTO Teleportpunkte (Feld, Art) VALUES ('28/10', 'B'), ('128/10', 'B');

-- Movement costs: one row per terrain in every BEW_ table, built from one base list.
CREATE TEMP TABLE bew_base (g INT, hs INT, land INT, see INT);
INSERT INTO bew_base (g, hs, land, see) VALUES
 (0,0,100,100), (1,0,100,3), (2,1,6,100), (3,0,6,100), (4,0,6,100), (5,0,8,100), (6,2,8,100),
 (7,3,12,100), (8,0,100,3), (9,0,4,100), (10,0,100,3), (11,0,100,3);
-- land units: standart = base, with right of way base - 1, with road half the base
INSERT INTO BEW_Krieger   SELECT g, Feldtyp, hs, land, land - (land < 100), land / 2 + 50 * (land = 100) FROM bew_base JOIN Gelaendetypen_crossref ON nummer = g;
INSERT INTO BEW_Reiter    SELECT * FROM BEW_Krieger;
INSERT INTO BEW_Kreaturen SELECT * FROM BEW_Krieger;
INSERT INTO BEW_Chars     SELECT * FROM BEW_Krieger;
INSERT INTO BEW_LKP SELECT Gelaende, Gelaendetext, hoehenstufe, standart + 2 * (standart < 100), Wegerecht + 2 * (Wegerecht < 100),
                           strasse_und_wegerecht + 2 * (strasse_und_wegerecht < 100) FROM BEW_Krieger;
INSERT INTO BEW_SKP SELECT * FROM BEW_LKP;
-- ships
INSERT INTO BEW_Schiffe   SELECT g, Feldtyp, hs, see, see, see FROM bew_base JOIN Gelaendetypen_crossref ON nummer = g;
INSERT INTO BEW_LKS SELECT Gelaende, Gelaendetext, hoehenstufe, standart + (standart < 100), Wegerecht + (Wegerecht < 100),
                           strasse_und_wegerecht + (strasse_und_wegerecht < 100) FROM BEW_Schiffe;
INSERT INTO BEW_SKS            SELECT * FROM BEW_LKS;
INSERT INTO BEW_PiratenSchiffe SELECT * FROM BEW_Schiffe;
INSERT INTO BEW_PiratenLKS     SELECT * FROM BEW_LKS;
INSERT INTO BEW_PiratenSKS     SELECT * FROM BEW_LKS;
DROP TABLE bew_base;
