-- Sample realm 2 'Yaromo', month 1. Apply after realm.sql: cat realm.sql realm_Yaromo.sql | sqlite3 Yaromo.mdb
-- Same units as realm 1, moved 16 columns east (gf + 4: capital 31/8); fleet on the north coast (6/7).
-- Starts in the movement phase (Phase 1), so moves can be tried without the armament step.
UPDATE Settings SET reich = 2, reichsname = 'Yaromo', Phase = 1;
UPDATE Krieger  SET GF_von = GF_von + 4 WHERE HF > 0;
UPDATE Reiter   SET GF_von = GF_von + 4 WHERE HF > 0;
UPDATE Schiffe  SET GF_von = 6, KF_von = 7 WHERE nummer = 301;
UPDATE Zauberer SET gf_von = gf_von + 4, charname = 'Hexe Yrma' WHERE GP_ges > 0;
UPDATE Chars    SET gf_von = gf_von + 4, charname = 'Hauptmann Jaro' WHERE GP_ges > 0;
UPDATE Schatzkammer SET Reichschatz = 4000;
UPDATE Diplomatiechange SET Nummer = Nummer + 12, Referenzreich = 'Yaromo';
