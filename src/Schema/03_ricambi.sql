-- Spare parts of the calls (data-set table RICAMBI), serial numbers of the calls, and the business
-- program's article, stock, serial-register, template and warehouse/order document tables.
CREATE TABLE IF NOT EXISTS nnricambi (
  codditt TEXT NOT NULL DEFAULT '',
  ri_codrica INTEGER NOT NULL DEFAULT 0,
  ri_codlead INTEGER NOT NULL DEFAULT 0,
  ri_codchia INTEGER NOT NULL DEFAULT 0,
  ri_codattp INTEGER NOT NULL DEFAULT 0,
  ri_codattc INTEGER NOT NULL DEFAULT 0,
  ri_codart TEXT NOT NULL DEFAULT '',
  ri_descr TEXT NOT NULL DEFAULT '',
  ri_desint TEXT NOT NULL DEFAULT '',
  ri_note TEXT NOT NULL DEFAULT '',
  ri_unmis TEXT NOT NULL DEFAULT '',
  ri_quant NUMERIC NOT NULL DEFAULT 0,
  ri_prezzo NUMERIC NOT NULL DEFAULT 0,
  ri_valore NUMERIC NOT NULL DEFAULT 0,
  ri_scont1 NUMERIC NOT NULL DEFAULT 0,
  ri_scont2 NUMERIC NOT NULL DEFAULT 0,
  ri_scont3 NUMERIC NOT NULL DEFAULT 0,
  ri_scont4 NUMERIC NOT NULL DEFAULT 0,
  ri_scont5 NUMERIC NOT NULL DEFAULT 0,
  ri_scont6 NUMERIC NOT NULL DEFAULT 0,
  ri_unmisfa TEXT NOT NULL DEFAULT '',
  ri_quantfa NUMERIC NOT NULL DEFAULT 0,
  ri_prezzofa NUMERIC NOT NULL DEFAULT 0,
  ri_valorefa NUMERIC NOT NULL DEFAULT 0,
  ri_scontfa1 NUMERIC NOT NULL DEFAULT 0,
  ri_scontfa2 NUMERIC NOT NULL DEFAULT 0,
  ri_scontfa3 NUMERIC NOT NULL DEFAULT 0,
  ri_scontfa4 NUMERIC NOT NULL DEFAULT 0,
  ri_scontfa5 NUMERIC NOT NULL DEFAULT 0,
  ri_scontfa6 NUMERIC NOT NULL DEFAULT 0,
  ri_tipoadde TEXT NOT NULL DEFAULT ' ',
  ri_fatturato TEXT NOT NULL DEFAULT 'N',
  ri_scamat TEXT NOT NULL DEFAULT 'N',
  ri_genimp TEXT NOT NULL DEFAULT 'N',
  ri_conferm TEXT NOT NULL DEFAULT 'N',
  ri_codiva INTEGER NOT NULL DEFAULT 0,
  ri_controp INTEGER NOT NULL DEFAULT 0,
  ri_contropco INTEGER NOT NULL DEFAULT 0,
  ri_causale INTEGER NOT NULL DEFAULT 0,
  ri_codmaga INTEGER NOT NULL DEFAULT 0,
  ri_matric TEXT NOT NULL DEFAULT '',
  ri_contoca INTEGER NOT NULL DEFAULT 0,
  ri_codcena INTEGER NOT NULL DEFAULT 0,
  ri_commeca INTEGER NOT NULL DEFAULT 0,
  ri_codcfam TEXT NOT NULL DEFAULT '',
  ri_motipork TEXT NOT NULL DEFAULT '',
  ri_moanno INTEGER NOT NULL DEFAULT 0,
  ri_moserie TEXT NOT NULL DEFAULT '',
  ri_monumord INTEGER NOT NULL DEFAULT 0,
  ri_moriga INTEGER NOT NULL DEFAULT 0,
  ri_mmtipork TEXT NOT NULL DEFAULT '',
  ri_mmanno INTEGER NOT NULL DEFAULT 0,
  ri_mmserie TEXT NOT NULL DEFAULT '',
  ri_mmnumdoc INTEGER NOT NULL DEFAULT 0,
  ri_mmriga INTEGER NOT NULL DEFAULT 0,
  ri_mmtiporkf TEXT NOT NULL DEFAULT '',
  ri_mmannof INTEGER NOT NULL DEFAULT 0,
  ri_mmserief TEXT NOT NULL DEFAULT '',
  ri_mmnumdocf INTEGER NOT NULL DEFAULT 0,
  ri_mmrigaf INTEGER NOT NULL DEFAULT 0,
  ri_opnome TEXT NOT NULL DEFAULT '',
  ri_libstr1 TEXT NOT NULL DEFAULT '',
  ri_libint1 INTEGER NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, ri_codrica)
);
CREATE INDEX IF NOT EXISTS ix_nnricambi_chia ON nnricambi (codditt, ri_codchia);

CREATE TABLE IF NOT EXISTS nnchimat (
  codditt TEXT NOT NULL DEFAULT '',
  instid INTEGER NOT NULL DEFAULT 0,
  cm_codchia INTEGER NOT NULL DEFAULT 0,
  cm_codart TEXT NOT NULL DEFAULT '',
  cm_matric TEXT NOT NULL DEFAULT '',
  cm_note TEXT NOT NULL DEFAULT '',
  cm_ultagg DATETIME,
  cm_opnome TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, instid)
);
CREATE INDEX IF NOT EXISTS ix_nnchimat_chia ON nnchimat (codditt, cm_codchia);

CREATE TABLE IF NOT EXISTS artico (
  codditt TEXT NOT NULL DEFAULT '',
  ar_codart TEXT NOT NULL DEFAULT '',
  ar_descr TEXT NOT NULL DEFAULT '',
  ar_desint TEXT NOT NULL DEFAULT '',
  ar_unmis TEXT NOT NULL DEFAULT '',
  ar_gestmatr TEXT NOT NULL DEFAULT 'N',
  ar_ultfase INTEGER NOT NULL DEFAULT 0,
  ar_coddb TEXT NOT NULL DEFAULT '',
  ar_garven INTEGER NOT NULL DEFAULT 0,
  ar_perqta NUMERIC NOT NULL DEFAULT 1,
  PRIMARY KEY (codditt, ar_codart)
);

CREATE TABLE IF NOT EXISTS distbas (
  codditt TEXT NOT NULL DEFAULT '',
  db_coddb TEXT NOT NULL DEFAULT '',
  db_descr TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, db_coddb)
);

CREATE TABLE IF NOT EXISTS artpro (
  codditt TEXT NOT NULL DEFAULT '',
  ap_codart TEXT NOT NULL DEFAULT '',
  ap_magaz INTEGER NOT NULL DEFAULT 0,
  ap_esist NUMERIC NOT NULL DEFAULT 0,
  ap_prenot NUMERIC NOT NULL DEFAULT 0,
  ap_ordin NUMERIC NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, ap_codart, ap_magaz)
);

CREATE TABLE IF NOT EXISTS nnmatrics (
  codditt TEXT NOT NULL DEFAULT '',
  rl_codart TEXT NOT NULL DEFAULT '',
  rl_matric TEXT NOT NULL DEFAULT '',
  rl_matrprod TEXT NOT NULL DEFAULT '',
  rl_conto INTEGER NOT NULL DEFAULT 0,
  rl_coddest INTEGER NOT NULL DEFAULT 0,
  rl_dtrilascio DATETIME,
  rl_datman1 DATETIME,
  rl_datman2 DATETIME,
  rl_dtacqf DATETIME,
  rl_incarass INTEGER NOT NULL DEFAULT 0,
  rl_quant NUMERIC NOT NULL DEFAULT 0,
  rl_note TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, rl_codart, rl_matric)
);

-- nnm_codmod: the model article (the call's op_codart) the template applies to; '' = any model.
CREATE TABLE IF NOT EXISTS nnmodrich (
  codditt TEXT NOT NULL DEFAULT '',
  nnm_codrich INTEGER NOT NULL DEFAULT 0,
  nnm_riga INTEGER NOT NULL DEFAULT 0,
  nnm_desrich TEXT NOT NULL DEFAULT '',
  nnm_codmod TEXT NOT NULL DEFAULT '',
  nnm_codtaco INTEGER NOT NULL DEFAULT 0,
  nnm_codart TEXT NOT NULL DEFAULT '',
  nnm_descr TEXT NOT NULL DEFAULT '',
  nnm_desint TEXT NOT NULL DEFAULT '',
  nnm_note TEXT NOT NULL DEFAULT '',
  nnm_unmis TEXT NOT NULL DEFAULT '',
  nnm_quant NUMERIC NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, nnm_codrich, nnm_riga)
);

CREATE TABLE IF NOT EXISTS testmag (
  codditt TEXT NOT NULL DEFAULT '',
  tm_tipork TEXT NOT NULL DEFAULT '',
  tm_anno INTEGER NOT NULL DEFAULT 0,
  tm_serie TEXT NOT NULL DEFAULT ' ',
  tm_numdoc INTEGER NOT NULL DEFAULT 0,
  tm_datdoc DATETIME,
  tm_conto INTEGER NOT NULL DEFAULT 0,
  tm_coddest INTEGER NOT NULL DEFAULT 0,
  tm_codlead INTEGER NOT NULL DEFAULT 0,
  tm_codchia INTEGER NOT NULL DEFAULT 0,
  tm_opnome TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc)
);

CREATE TABLE IF NOT EXISTS movmag (
  codditt TEXT NOT NULL DEFAULT '',
  mm_tipork TEXT NOT NULL DEFAULT '',
  mm_anno INTEGER NOT NULL DEFAULT 0,
  mm_serie TEXT NOT NULL DEFAULT ' ',
  mm_numdoc INTEGER NOT NULL DEFAULT 0,
  mm_riga INTEGER NOT NULL DEFAULT 0,
  mm_codart TEXT NOT NULL DEFAULT '',
  mm_descr TEXT NOT NULL DEFAULT '',
  mm_unmis TEXT NOT NULL DEFAULT '',
  mm_quant NUMERIC NOT NULL DEFAULT 0,
  mm_prezzo NUMERIC NOT NULL DEFAULT 0,
  mm_valore NUMERIC NOT NULL DEFAULT 0,
  mm_magaz INTEGER NOT NULL DEFAULT 0,
  mm_matric TEXT NOT NULL DEFAULT '',
  mm_codchia INTEGER NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga)
);

CREATE TABLE IF NOT EXISTS testord (
  codditt TEXT NOT NULL DEFAULT '',
  td_tipork TEXT NOT NULL DEFAULT '',
  td_anno INTEGER NOT NULL DEFAULT 0,
  td_serie TEXT NOT NULL DEFAULT ' ',
  td_numord INTEGER NOT NULL DEFAULT 0,
  td_datord DATETIME,
  td_conto INTEGER NOT NULL DEFAULT 0,
  td_coddest INTEGER NOT NULL DEFAULT 0,
  td_codlead INTEGER NOT NULL DEFAULT 0,
  td_codchia INTEGER NOT NULL DEFAULT 0,
  td_opnome TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, td_tipork, td_anno, td_serie, td_numord)
);

CREATE TABLE IF NOT EXISTS movord (
  codditt TEXT NOT NULL DEFAULT '',
  mo_tipork TEXT NOT NULL DEFAULT '',
  mo_anno INTEGER NOT NULL DEFAULT 0,
  mo_serie TEXT NOT NULL DEFAULT ' ',
  mo_numord INTEGER NOT NULL DEFAULT 0,
  mo_riga INTEGER NOT NULL DEFAULT 0,
  mo_codart TEXT NOT NULL DEFAULT '',
  mo_descr TEXT NOT NULL DEFAULT '',
  mo_unmis TEXT NOT NULL DEFAULT '',
  mo_quant NUMERIC NOT NULL DEFAULT 0,
  mo_prezzo NUMERIC NOT NULL DEFAULT 0,
  mo_valore NUMERIC NOT NULL DEFAULT 0,
  mo_magaz INTEGER NOT NULL DEFAULT 0,
  mo_matric TEXT NOT NULL DEFAULT '',
  mo_codchia INTEGER NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga)
);
