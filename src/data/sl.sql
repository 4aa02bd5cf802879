-- SL database (Config.dat: SLpath), flag S: shared between the realms (alliances, magic walls, turn order).
-- Runs on its own: sqlite3 SL.mdb < sl.sql

CREATE TABLE reich_crossref (
  Nummer           INT PRIMARY KEY NOT NULL,   -- (Referenzreich number - 1) * 12 + Reich number; = Diplomatiechange.Nummer
  DBName           TEXT NOT NULL DEFAULT '',
  Reich            TEXT NOT NULL DEFAULT '',   -- the realm the rights belong to
  Referenzreich    TEXT NOT NULL DEFAULT '',   -- the realm looking at it (Settings.reichsname)
  Wegerecht        INT  NOT NULL DEFAULT 0,    -- 0/1
  Wegerecht_von    INT  NOT NULL DEFAULT 0,
  Kuestenrecht     INT  NOT NULL DEFAULT 0,    -- 0/1
  Kuestenrecht_von INT  NOT NULL DEFAULT 0,
  Flottenkey       INT  NOT NULL DEFAULT 0,    -- fleet pseudo-GF of Reich (>= 9000)
  Reichsname       TEXT NOT NULL DEFAULT '',
  Reichsnummer     INT  NOT NULL DEFAULT 0
);

CREATE TABLE mag_waende (
  id       INTEGER PRIMARY KEY,
  gfkf     TEXT NOT NULL DEFAULT '',           -- 'gf/kf/Richtung'
  GF       INT  NOT NULL DEFAULT 0,
  kf       INT  NOT NULL DEFAULT 0,
  Richtung TEXT NOT NULL DEFAULT '',
  x        INT  NOT NULL DEFAULT 0,
  y        INT  NOT NULL DEFAULT 0,
  nummer   INT  NOT NULL DEFAULT 0,
  reich    TEXT NOT NULL DEFAULT ''
);

CREATE TABLE Zugreihenfolge (
  id              INTEGER PRIMARY KEY,
  Monat           INT  NOT NULL,
  Reihenfolge     INT  NOT NULL DEFAULT 0,
  Reich           TEXT NOT NULL DEFAULT '',
  Auftauchpunkt_A TEXT NOT NULL DEFAULT ''    -- 'gf/kf'
);

-- 12 realms (ReichHelper.ReichsNummern) as seen by each of the 3 sample realms = 36 rows; the
-- first 12 rows (seen by Theostelos) have Nummer = realm number. Theostelos and Yaromo grant each
-- other right of way; every realm has the rights on its own land.
INSERT INTO reich_crossref (Nummer, DBName, Reich, Referenzreich, Wegerecht, Wegerecht_von, Kuestenrecht, Kuestenrecht_von, Flottenkey, Reichsname, Reichsnummer)
WITH r(n, name) AS (VALUES (1,'Theostelos'),(2,'Yaromo'),(3,'Oernsgard'),(4,'UVA'),(5,'Avallon'),(6,'Nordheim'),
                           (7,'Helborn'),(8,'Eoganachta'),(9,'PPP'),(10,'Ohar'),(11,'Spielleitung'),(12,'Invasor'))
SELECT (ref.n - 1) * 12 + re.n, re.name, re.name, ref.name,
       (re.n = ref.n OR (re.n IN (1,2) AND ref.n IN (1,2))), (re.n = ref.n OR (re.n IN (1,2) AND ref.n IN (1,2))),
       (re.n = ref.n OR (re.n IN (1,2) AND ref.n IN (1,2))), (re.n = ref.n OR (re.n IN (1,2) AND ref.n IN (1,2))),
       9000 + re.n, re.name, re.n
FROM r AS ref, r AS re
WHERE ref.n <= 3
ORDER BY ref.n, re.n;

INSERT INTO Zugreihenfolge (Monat, Reihenfolge, Reich, Auftauchpunkt_A) VALUES
 (1, 1, 'Theostelos', '27/8'), (1, 2, 'Yaromo', '31/8'), (1, 3, 'Oernsgard', '127/8');
