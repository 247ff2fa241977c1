-- Book_1.sdf: schema and starting rows of the program's call book (SQLite, read through the
-- SqlServerCe stand-in). The build runs this script with sqlite3 only when the .sdf is missing.
-- Text columns compare without case, as SQL Server Compact does.

BEGIN;

-- Hunters and other known stations. The program adds rows after a QRZ or HamQTH lookup.
CREATE TABLE DIR_HUNT (
  ID_HUNT INTEGER PRIMARY KEY AUTOINCREMENT,
  CALL TEXT COLLATE NOCASE DEFAULT '',
  OPER TEXT COLLATE NOCASE DEFAULT '',
  INDIR TEXT COLLATE NOCASE DEFAULT '',
  CAP TEXT COLLATE NOCASE DEFAULT '',
  CITY TEXT COLLATE NOCASE DEFAULT '',
  PROV_SIG TEXT COLLATE NOCASE DEFAULT '',
  COUNTRY TEXT COLLATE NOCASE DEFAULT '',
  GEN_MF TEXT COLLATE NOCASE DEFAULT 'O',
  LOCATOR TEXT COLLATE NOCASE DEFAULT '',
  CODE_ATTIV INTEGER NOT NULL DEFAULT 0,
  ANNUL TEXT COLLATE NOCASE DEFAULT 'N',
  CODE_AGG TEXT COLLATE NOCASE DEFAULT '0',
  FLAG_COD TEXT COLLATE NOCASE DEFAULT '',
  SYSAREX_YN TEXT COLLATE NOCASE DEFAULT 'N',
  STATE TEXT COLLATE NOCASE DEFAULT '',
  PREFIX TEXT COLLATE NOCASE DEFAULT '',
  EMAIL TEXT COLLATE NOCASE DEFAULT '',
  NOTE TEXT COLLATE NOCASE DEFAULT '',
  SECTOR TEXT COLLATE NOCASE DEFAULT 'Cac',
  CQ_ZON TEXT COLLATE NOCASE DEFAULT '',
  ITU_ZON TEXT COLLATE NOCASE DEFAULT '',
  REGION INTEGER NOT NULL DEFAULT 0,
  CODE_DXCC INTEGER NOT NULL DEFAULT 0
);

INSERT INTO DIR_HUNT (CALL, OPER, INDIR, CAP, CITY, PROV_SIG, COUNTRY, GEN_MF, LOCATOR, CODE_ATTIV, ANNUL,
  CODE_AGG, FLAG_COD, SYSAREX_YN, STATE, PREFIX, EMAIL, NOTE, SECTOR, CQ_ZON, ITU_ZON, REGION, CODE_DXCC) VALUES
  ('IZ1AAA', 'ANDREA', 'Via Torino 10', '10100', 'Torino', 'TO', 'Italy', 'O', 'JN35TB', 0, 'N',
   '0', '_248', 'N', 'Piemonte', 'IZ1', 'iz1aaa@example.org', '', 'Cac', '15', '28', 1, 248),
  ('IK4BBB', 'GIULIA', 'Via Bologna 20', '40100', 'Bologna', 'BO', 'Italy', 'Y', 'JN54QL', 0, 'N',
   '0', '_248', 'N', 'Emilia-Romagna', 'IK4', 'ik4bbb@example.org', '', 'Cac', '15', '28', 8, 248),
  ('I5CCC', 'MARCO', 'Via Pisa 30', '56100', 'Pisa', 'PI', 'Italy', 'O', 'JN53FR', 0, 'N',
   '0', '_248', 'N', 'Toscana', 'I5', 'i5ccc@example.org', '', 'Cac', '15', '28', 9, 248),
  ('IW9DDD', 'FRANCESCO', 'Via Palermo 40', '90100', 'Palermo', 'PA', 'Italy', 'O', 'JM68QD', 0, 'N',
   '0', '_248', 'N', 'Sicilia', 'IW9', 'iw9ddd@example.org', '', 'Cac', '15', '28', 19, 248),
  ('IS0EEE', 'LAURA', 'Via Cagliari 50', '09100', 'Cagliari', 'CA', 'Sardinia', 'Y', 'JM49NF', 0, 'N',
   '0', '_225', 'N', 'Sardegna', 'IS0', 'is0eee@example.org', '', 'Cac', '15', '28', 20, 225),
  ('F4FFF', 'PIERRE', '10 Rue de Nice', '06000', 'Nice', '', 'France', 'O', 'JN33RQ', 0, 'N',
   '0', '_227', 'N', '', 'F', 'f4fff@example.org', '', 'Cac', '14', '27', 0, 227);

COMMIT;
