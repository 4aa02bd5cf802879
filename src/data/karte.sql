-- Map database (Config.dat: Kartenpath), flag K. Table Karte: 100 x 94 hex fields (x 0..99, y 0..93, the range the map scans;
-- odd rows are not shifted, see Bewegung.GetField). maphelper.MapFieldIndex resolves every
-- column below by name.
-- Game coordinates of the sample: 4 x 4 fields form one Grossfeld,
--   gf = 1 + (y / 4) * 25 + (x / 4)  (1..600),   kf = 2 + (y % 4) * 4 + (x % 4)  (2..17),
-- so kf 1 and kf 23 (which get Grossfeld border lines) and the special gf 806 / 2001 / 6666 do not occur.
-- Runs on its own: sqlite3 Erkenfarakarte.mdb < karte.sql

CREATE TABLE Karte (
  id           INTEGER PRIMARY KEY,
  x            INT  NOT NULL,
  y            INT  NOT NULL,
  gf           INT  NOT NULL,
  kf           INT  NOT NULL,
  Gelaendetyp  INT  NOT NULL DEFAULT 0,   -- 0..11 (enum GelaendeTyp, table Gelaendetypen_crossref)
  Reich        INT  NOT NULL DEFAULT 0,   -- owner (DBHandle.Nummer), 0 = none
  Ruestort     INT  NOT NULL DEFAULT 0,   -- ruestort_crossref.nummer, 0 = none
  Baupunkte    INT  NOT NULL DEFAULT 0,
  Bauwerknamen TEXT NOT NULL DEFAULT '',
  Strasse_NW INT NOT NULL DEFAULT 0, Strasse_NO INT NOT NULL DEFAULT 0, Strasse_O INT NOT NULL DEFAULT 0,
  Strasse_SO INT NOT NULL DEFAULT 0, Strasse_SW INT NOT NULL DEFAULT 0, Strasse_W INT NOT NULL DEFAULT 0,
  Bruecke_NW INT NOT NULL DEFAULT 0, Bruecke_NO INT NOT NULL DEFAULT 0, Bruecke_O INT NOT NULL DEFAULT 0,
  Bruecke_SO INT NOT NULL DEFAULT 0, Bruecke_SW INT NOT NULL DEFAULT 0, Bruecke_W INT NOT NULL DEFAULT 0,
  Fluss_NW   INT NOT NULL DEFAULT 0, Fluss_NO   INT NOT NULL DEFAULT 0, Fluss_O   INT NOT NULL DEFAULT 0,
  Fluss_SO   INT NOT NULL DEFAULT 0, Fluss_SW   INT NOT NULL DEFAULT 0, Fluss_W   INT NOT NULL DEFAULT 0,
  Wall_NW    INT NOT NULL DEFAULT 0, Wall_NO    INT NOT NULL DEFAULT 0, Wall_O    INT NOT NULL DEFAULT 0,
  Wall_SO    INT NOT NULL DEFAULT 0, Wall_SW    INT NOT NULL DEFAULT 0, Wall_W    INT NOT NULL DEFAULT 0,
  Kai_NW     INT NOT NULL DEFAULT 0, Kai_NO     INT NOT NULL DEFAULT 0, Kai_O     INT NOT NULL DEFAULT 0,
  Kai_SO     INT NOT NULL DEFAULT 0, Kai_SW     INT NOT NULL DEFAULT 0, Kai_W     INT NOT NULL DEFAULT 0,
  Krieger_eigen   INT NOT NULL DEFAULT 0, Krieger_freund  INT NOT NULL DEFAULT 0, Krieger_feind  INT NOT NULL DEFAULT 0,
  Reiter_eigene   INT NOT NULL DEFAULT 0, Reiter_freund   INT NOT NULL DEFAULT 0, Reiter_feind   INT NOT NULL DEFAULT 0,
  Schiffe_eigene  INT NOT NULL DEFAULT 0, Schiffe_freund  INT NOT NULL DEFAULT 0, Schiffe_feind  INT NOT NULL DEFAULT 0,
  Kreatur_eigen   INT NOT NULL DEFAULT 0, Kreatur_freund  INT NOT NULL DEFAULT 0, Kreatur_feind  INT NOT NULL DEFAULT 0,
  Char_eigene     INT NOT NULL DEFAULT 0, Char_freund     INT NOT NULL DEFAULT 0, Char_feind     INT NOT NULL DEFAULT 0,
  Zauberer_eigene INT NOT NULL DEFAULT 0, Zauberer_freund INT NOT NULL DEFAULT 0, Zauberer_feind INT NOT NULL DEFAULT 0,
  gepluendert  INT DEFAULT 0,
  lehensid     INT NOT NULL DEFAULT 0
);
CREATE UNIQUE INDEX ux_Karte_xy   ON Karte(x, y);
CREATE UNIQUE INDEX ux_Karte_gfkf ON Karte(gf, kf);

-- Terrain: deep sea in the far east/south, sea around a continent (x 4..37, y 2..33) with a lake,
-- forest, desert, swamp, hills with mountains inside. Realms: 1 Theostelos x 4..11 / y 4..11,
-- 2 Yaromo x 20..27 / y 4..11, 3 Oernsgard x 4..11 / y 20..27.
INSERT INTO Karte (x, y, gf, kf, Gelaendetyp, Reich)
WITH RECURSIVE xs(x) AS (SELECT 0 UNION ALL SELECT x + 1 FROM xs WHERE x < 99),
               ys(y) AS (SELECT 0 UNION ALL SELECT y + 1 FROM ys WHERE y < 93)
SELECT x, y, 1 + (y / 4) * 25 + (x / 4), 2 + (y % 4) * 4 + (x % 4),
       CASE WHEN x >= 60 OR y >= 60                               THEN 8   -- Tiefsee
            WHEN x < 4 OR y < 2 OR x > 37 OR y > 33               THEN 1   -- Wasser
            WHEN x BETWEEN 16 AND 18 AND y BETWEEN 14 AND 16      THEN 1   -- lake
            WHEN x BETWEEN 12 AND 15 AND y BETWEEN 4 AND 7        THEN 3   -- Wald
            WHEN x BETWEEN 30 AND 35 AND y BETWEEN 4 AND 7        THEN 4   -- Wueste
            WHEN x BETWEEN 12 AND 15 AND y BETWEEN 22 AND 25      THEN 5   -- Sumpf
            WHEN x = 29 AND y BETWEEN 19 AND 21                   THEN 7   -- Gebirge
            WHEN x BETWEEN 27 AND 31 AND y BETWEEN 17 AND 23      THEN 6   -- Bergland
            WHEN x BETWEEN 24 AND 33 AND y BETWEEN 14 AND 25      THEN 2   -- Hochland
            ELSE 9                                                         -- Tiefland
       END,
       CASE WHEN x BETWEEN 4 AND 11  AND y BETWEEN 4 AND 11  THEN 1
            WHEN x BETWEEN 20 AND 27 AND y BETWEEN 4 AND 11  THEN 2
            WHEN x BETWEEN 4 AND 11  AND y BETWEEN 20 AND 27 THEN 3
            ELSE 0 END
FROM xs, ys;

-- Settlements (Ruestort numbers of ruestort_crossref).
UPDATE Karte SET Ruestort = 2, Baupunkte = 5000, Bauwerknamen = 'Theopolis'     WHERE x = 6  AND y = 5;   -- 27/8  capital realm 1
UPDATE Karte SET Ruestort = 4, Baupunkte = 2000, Bauwerknamen = 'Westmark', Kai_W = 60 WHERE x = 4 AND y = 8;  -- 52/2 harbour
UPDATE Karte SET Ruestort = 5, Baupunkte = 800,  Bauwerknamen = 'Falkenstein'   WHERE x = 9  AND y = 10;  -- 53/11 damaged castle
UPDATE Karte SET Ruestort = 2, Baupunkte = 5000, Bauwerknamen = 'Yarom'         WHERE x = 22 AND y = 5;   -- 31/8  capital realm 2
UPDATE Karte SET Ruestort = 5, Baupunkte = 1000, Bauwerknamen = 'Yarofels', Wall_NW = 100, Wall_NO = 100
                                                                                 WHERE x = 25 AND y = 9;   -- 57/7
UPDATE Karte SET Ruestort = 1, Baupunkte = 6000, Bauwerknamen = 'Oernsburg'     WHERE x = 6  AND y = 21;  -- 127/8 capital realm 3
UPDATE Karte SET Ruestort = 4, Baupunkte = 2000, Bauwerknamen = 'Nordhafen', Kai_W = 60 WHERE x = 4 AND y = 24; -- 152/2
UPDATE Karte SET Ruestort = 8, Baupunkte = 250,  Bauwerknamen = 'Dorf'          WHERE x = 9  AND y = 25;  -- 153/7
UPDATE Karte SET Ruestort = 7, Baupunkte = 250,  Bauwerknamen = 'Furtheim'      WHERE x = 19 AND y = 9;   -- 55/9 unowned

-- Road from capital 1 (6,5) to capital 2 (22,5); a river between x 17 and 18 (y 2..12) with a
-- bridge on the road; one plundered field.
UPDATE Karte SET Strasse_O = 60 WHERE y = 5 AND x BETWEEN 6 AND 21;
UPDATE Karte SET Strasse_W = 60 WHERE y = 5 AND x BETWEEN 7 AND 22;
UPDATE Karte SET Fluss_O = 1 WHERE x = 17 AND y BETWEEN 2 AND 12;
UPDATE Karte SET Fluss_W = 1 WHERE x = 18 AND y BETWEEN 2 AND 12;
UPDATE Karte SET Bruecke_O = 60 WHERE x = 17 AND y = 5;
UPDATE Karte SET Bruecke_W = 60 WHERE x = 18 AND y = 5;
UPDATE Karte SET gepluendert = 1 WHERE x = 13 AND y = 10;
