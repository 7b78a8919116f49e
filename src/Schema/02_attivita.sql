-- Part 2 (activities): planned activities of the calls (attprevc) with their lines (attprevcd), executed activities
-- (attconsc) with their lines (attconscd), and the business-program tables they read: activity types, VAT codes and
-- the operator work calendars (header per calendar and year, exceptions per day).
CREATE TABLE attprevc (
  codditt TEXT NOT NULL DEFAULT '',
  ap_codattp INTEGER NOT NULL DEFAULT 0,
  ap_codchia INTEGER NOT NULL DEFAULT 0,
  ap_dataprev DATETIME,
  ap_oraprev NUMERIC NOT NULL DEFAULT 0,
  ap_codtchi INTEGER NOT NULL DEFAULT 0,
  ap_oggetto TEXT NOT NULL DEFAULT '',
  ap_codtaco INTEGER NOT NULL DEFAULT 0,
  ap_opinc INTEGER NOT NULL DEFAULT 0,
  ap_opinc1 INTEGER NOT NULL DEFAULT 0,
  ap_opinc2 INTEGER NOT NULL DEFAULT 0,
  ap_opinc3 INTEGER NOT NULL DEFAULT 0,
  ap_opinc4 INTEGER NOT NULL DEFAULT 0,
  ap_opinc5 INTEGER NOT NULL DEFAULT 0,
  ap_opinc6 INTEGER NOT NULL DEFAULT 0,
  ap_opinc7 INTEGER NOT NULL DEFAULT 0,
  ap_opinc8 INTEGER NOT NULL DEFAULT 0,
  ap_luogo TEXT NOT NULL DEFAULT '',
  ap_persona TEXT NOT NULL DEFAULT '',
  ap_note TEXT NOT NULL DEFAULT '',
  ap_seqgiro INTEGER NOT NULL DEFAULT 0,
  ap_idprepag INTEGER NOT NULL DEFAULT 0,
  ap_flevas TEXT NOT NULL DEFAULT 'N',
  ap_conferm TEXT NOT NULL DEFAULT 'N',
  ap_confermato TEXT NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, ap_codattp)
);

CREATE TABLE attprevcd (
  codditt TEXT NOT NULL DEFAULT '',
  apd_codattp INTEGER NOT NULL DEFAULT 0,
  apd_riga INTEGER NOT NULL DEFAULT 0,
  apd_tiporiga TEXT NOT NULL DEFAULT '',
  apd_tipoadde TEXT NOT NULL DEFAULT '',
  apd_quant NUMERIC NOT NULL DEFAULT 0,
  apd_quantfa NUMERIC NOT NULL DEFAULT 0,
  apd_prezzo NUMERIC NOT NULL DEFAULT 0,
  apd_prezzofa NUMERIC NOT NULL DEFAULT 0,
  apd_valore NUMERIC NOT NULL DEFAULT 0,
  apd_valorefa NUMERIC NOT NULL DEFAULT 0,
  apd_contoca INTEGER NOT NULL DEFAULT 0,
  apd_codlavo INTEGER NOT NULL DEFAULT 0,
  apd_codart TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, apd_codattp, apd_riga)
);

CREATE TABLE attconsc (
  codditt TEXT NOT NULL DEFAULT '',
  ac_codattc INTEGER NOT NULL DEFAULT 0,
  ac_codattp INTEGER NOT NULL DEFAULT 0,
  ac_codchia INTEGER NOT NULL DEFAULT 0,
  ac_dataesec DATETIME,
  ac_oraesec NUMERIC NOT NULL DEFAULT 0,
  ac_opinc INTEGER NOT NULL DEFAULT 0,
  ac_opinc1 INTEGER NOT NULL DEFAULT 0,
  ac_opinc2 INTEGER NOT NULL DEFAULT 0,
  ac_opinc3 INTEGER NOT NULL DEFAULT 0,
  ac_opinc4 INTEGER NOT NULL DEFAULT 0,
  ac_opinc5 INTEGER NOT NULL DEFAULT 0,
  ac_opinc6 INTEGER NOT NULL DEFAULT 0,
  ac_opinc7 INTEGER NOT NULL DEFAULT 0,
  ac_opinc8 INTEGER NOT NULL DEFAULT 0,
  ac_note TEXT NOT NULL DEFAULT '',
  ac_fatturato TEXT NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, ac_codattc)
);

CREATE TABLE attconscd (
  codditt TEXT NOT NULL DEFAULT '',
  acd_codattc INTEGER NOT NULL DEFAULT 0,
  acd_codattp INTEGER NOT NULL DEFAULT 0,
  acd_riga INTEGER NOT NULL DEFAULT 0,
  acd_rigap INTEGER NOT NULL DEFAULT 0,
  acd_tiporiga TEXT NOT NULL DEFAULT '',
  acd_tipoadde TEXT NOT NULL DEFAULT '',
  acd_quant NUMERIC NOT NULL DEFAULT 0,
  acd_quantfa NUMERIC NOT NULL DEFAULT 0,
  acd_prezzo NUMERIC NOT NULL DEFAULT 0,
  acd_prezzofa NUMERIC NOT NULL DEFAULT 0,
  acd_valore NUMERIC NOT NULL DEFAULT 0,
  acd_valorefa NUMERIC NOT NULL DEFAULT 0,
  acd_paprogr INTEGER NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, acd_codattc, acd_riga)
);

CREATE TABLE tabtaco (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codtaco INTEGER NOT NULL DEFAULT 0,
  tb_destaco TEXT NOT NULL DEFAULT '',
  tb_prevcons TEXT NOT NULL DEFAULT 'N',
  tb_tipolc TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codtaco)
);

CREATE TABLE IF NOT EXISTS tabciva (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codciva INTEGER NOT NULL DEFAULT 0,
  tb_desciva TEXT NOT NULL DEFAULT '',
  tb_aliq NUMERIC NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_codciva)
);

CREATE TABLE tabcale (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codcal INTEGER NOT NULL DEFAULT 0,
  tb_anno INTEGER NOT NULL DEFAULT 0,
  tb_descal TEXT NOT NULL DEFAULT '',
  tb_giorno1 TEXT NOT NULL DEFAULT '',
  tb_giorno2 TEXT NOT NULL DEFAULT '',
  tb_giorno3 TEXT NOT NULL DEFAULT '',
  tb_giorno4 TEXT NOT NULL DEFAULT '',
  tb_giorno5 TEXT NOT NULL DEFAULT '',
  tb_giorno6 TEXT NOT NULL DEFAULT '',
  tb_giorno7 TEXT NOT NULL DEFAULT '',
  tb_orainizm1 NUMERIC NOT NULL DEFAULT 0,
  tb_orafinm1 NUMERIC NOT NULL DEFAULT 0,
  tb_orainizp1 NUMERIC NOT NULL DEFAULT 0,
  tb_orafinp1 NUMERIC NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_codcal, tb_anno)
);

CREATE TABLE calgiorn (
  codditt TEXT NOT NULL DEFAULT '',
  ca_codcal INTEGER NOT NULL DEFAULT 0,
  ca_anno INTEGER NOT NULL DEFAULT 0,
  ca_mese INTEGER NOT NULL DEFAULT 0,
  ca_giorno INTEGER NOT NULL DEFAULT 0,
  ca_tipogio TEXT NOT NULL DEFAULT '',
  ca_orainizm1 NUMERIC NOT NULL DEFAULT 0,
  ca_orafinm1 NUMERIC NOT NULL DEFAULT 0,
  ca_orainizp1 NUMERIC NOT NULL DEFAULT 0,
  ca_orafinp1 NUMERIC NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, ca_codcal, ca_anno, ca_mese, ca_giorno)
);

-- Read by this part from tables of part 1: the operator's calendar, the hourly cost / price of the call type's labour
-- line, the VAT code of the activity lines.
ALTER TABLE organig ADD COLUMN og_codcal INTEGER NOT NULL DEFAULT 0;
ALTER TABLE tabtchi ADD COLUMN tb_costoore NUMERIC NOT NULL DEFAULT 0;
ALTER TABLE tabtchi ADD COLUMN tb_prezzoore NUMERIC NOT NULL DEFAULT 0;
ALTER TABLE tabpecs ADD COLUMN tb_codiva INTEGER NOT NULL DEFAULT 0;
