-- Main database (Config.dat: mainDBpath). Schema and sample data for WELRIVIA.NET.
-- Read through DBConnection.MainConnstr; DBTablesextern routes every other table to its database.
-- Runs on its own: sqlite3 WELRIVIA.mdb < main.sql

CREATE TABLE DBTablesextern (
  id        INTEGER PRIMARY KEY,
  tablename TEXT NOT NULL,
  usedbflag TEXT NOT NULL DEFAULT ''     -- E realm, K Karte, C Crossref, B Bestiarium, S SL, T Tempdata, A AI, else main
);

CREATE TABLE monat (
  zug INT PRIMARY KEY NOT NULL           -- month (turn); the folder reichDBpath & zug must exist
);

CREATE TABLE DBHandle (
  Nummer INT PRIMARY KEY NOT NULL,       -- realm number (Karte.Reich, Settings.reich)
  DBName TEXT NOT NULL UNIQUE,           -- realm file name without .mdb; never 'Variedat'
  DBPass TEXT NOT NULL,                  -- login password = password of the realm file
  Reich  TEXT NOT NULL UNIQUE            -- name shown in the Start window
);

CREATE TABLE usersetting (
  id        INTEGER PRIMARY KEY,
  item      TEXT NOT NULL DEFAULT '',
  fieldsize INT  NOT NULL DEFAULT 0
);

CREATE TABLE myforms (
  id       INTEGER PRIMARY KEY,
  formname TEXT NOT NULL DEFAULT '',     -- 'Main', 'Heeresblaetter'
  loc_x    INT  NOT NULL DEFAULT 0,
  loc_y    INT  NOT NULL DEFAULT 0,
  Opacity  INT  NOT NULL DEFAULT 100,
  Height   INT  NOT NULL DEFAULT 0,
  width    INT  NOT NULL DEFAULT 0
);

INSERT INTO DBTablesextern (id, tablename, usedbflag) VALUES
 ( 1,'monat','M'), ( 2,'DBHandle','M'), ( 3,'usersetting','M'), ( 4,'myforms','M'),
 ( 5,'Settings','E'), ( 6,'Krieger','E'), ( 7,'Reiter','E'), ( 8,'Schiffe','E'), ( 9,'Kreaturen','E'),
 (10,'Zauberer','E'), (11,'Chars','E'), (12,'Schatzkammer','E'), (13,'ruestung','E'),
 (14,'ruestung_bauwerke','E'), (15,'ruestung_ruestorte','E'), (16,'Bilanz_einnahmen','E'),
 (17,'Schenkungen','E'), (18,'Diplomatiechange','E'), (19,'Lehensvergabe','E'),
 (20,'schiffe_einladen_suchen','E'),
 (21,'Karte','K'),
 (22,'Gelaendetypen_crossref','C'), (23,'ruestort_crossref','C'), (24,'crossref_zauberer_teleport','C'),
 (25,'Kosten','C'), (26,'Teleportpunkte','C'),
 (27,'BEW_Krieger','C'), (28,'BEW_Reiter','C'), (29,'BEW_Schiffe','C'), (30,'BEW_LKS','C'),
 (31,'BEW_SKS','C'), (32,'BEW_PiratenSchiffe','C'), (33,'BEW_PiratenLKS','C'), (34,'BEW_PiratenSKS','C'),
 (35,'BEW_Kreaturen','C'), (36,'BEW_LKP','C'), (37,'BEW_SKP','C'), (38,'BEW_Chars','C'),
 (39,'reich_crossref','S'), (40,'mag_waende','S'), (41,'Zugreihenfolge','S'),
 (42,'bestiarium','B'),
 (43,'Feindaufklaerung','T'), (44,'tmp_FK','T'), (45,'tmp_kollisionen','T'), (46,'tmp_ZD','T'),
 (47,'tmp_bannen','T'), (48,'tmp_uZD','T'), (49,'magischeWaende','T'), (50,'zmagischeWaende','T'),
 (51,'eroberteGebiete','T'), (52,'gepluenderteGebiete','T'),
 (53,'AI_BS','A');

INSERT INTO monat (zug) VALUES (1);

INSERT INTO myforms (formname) VALUES ('Main'), ('Heeresblaetter');

-- Three sample realms (numbers and names as in ReichHelper.ReichsNummern). The password is the
-- placeholder the code holds for database passwords.
INSERT INTO DBHandle (Nummer, DBName, DBPass, Reich) VALUES
 (1, 'Theostelos', '<DB_PASSWORD>', 'Theostelos'),
 (2, 'Yaromo',     '<DB_PASSWORD>', 'Yaromo'),
 (3, 'Oernsgard',  '<DB_PASSWORD>', 'Oernsgard');
