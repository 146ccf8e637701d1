-- The local reports file beside each program (Informes.mdb): the user and key of this computer.
-- Make it with: sqlite3 <program folder>/Informes.mdb < sql/informes.sql
CREATE TABLE Del_Sql (Codigo INTEGER, Usuario TEXT, Clave TEXT);
INSERT INTO Del_Sql VALUES (1, 'demo', '0000');
