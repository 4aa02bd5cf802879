-- Sample realm 3 'Oernsgard', month 1. Apply after realm.sql: cat realm.sql realm_Oernsgard.sql | sqlite3 Oernsgard.mdb
-- Same units as realm 1, moved 16 rows south (gf + 100: capital 127/8, fleet 151/5). No allies.
UPDATE Settings SET reich = 3, reichsname = 'Oernsgard';
UPDATE Krieger  SET GF_von = GF_von + 100 WHERE HF > 0;
UPDATE Reiter   SET GF_von = GF_von + 100 WHERE HF > 0;
UPDATE Schiffe  SET GF_von = GF_von + 100 WHERE HF > 0;
UPDATE Zauberer SET gf_von = gf_von + 100, charname = 'Seher Orm' WHERE GP_ges > 0;
UPDATE Chars    SET gf_von = gf_von + 100, charname = 'Jarl Gunnar' WHERE GP_ges > 0;
UPDATE Schatzkammer SET Reichschatz = 3000;
UPDATE Diplomatiechange SET Nummer = Nummer + 24, Referenzreich = 'Oernsgard',
       Wegerecht = (Reich = 'Oernsgard'), Wegerecht_von = (Reich = 'Oernsgard'),
       Kuestenrecht = (Reich = 'Oernsgard'), Kuestenrecht_von = (Reich = 'Oernsgard');
