-- AI database (Config.dat: AIpath), flag A. Table AI_BS: units that stay in place
-- (menu Zugverwaltung > Fest stationierte Heere). Starts empty.
-- Runs on its own: sqlite3 AI.mdb < ai.sql

CREATE TABLE AI_BS (
  id     INTEGER PRIMARY KEY,
  nummer INT NOT NULL DEFAULT 0       -- unit (< 500) or character number
);
