-- Commercial part (ENT4): contracts, prepaid hours, offers, job orders, extension data.
CREATE TABLE nncontras (
  codditt VARCHAR(12) NOT NULL DEFAULT '',
  nnc_numcontr INTEGER NOT NULL DEFAULT 0,
  nnc_conto INTEGER NOT NULL DEFAULT 0,
  nnc_clifor VARCHAR(1) NOT NULL DEFAULT 'C',
  nnc_coddest INTEGER NOT NULL DEFAULT 0,
  nnc_codnntc INTEGER NOT NULL DEFAULT 0,
  nnc_tipocon VARCHAR(1) NOT NULL DEFAULT 'P',
  nnc_status VARCHAR(1) NOT NULL DEFAULT 'C',
  nnc_datascan DATETIME,
  nnc_note TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, nnc_numcontr)
);
CREATE TABLE tabnntc (
  codditt VARCHAR(12) NOT NULL DEFAULT '',
  tb_codnntc INTEGER NOT NULL DEFAULT 0,
  tb_desnntc VARCHAR(60) NOT NULL DEFAULT '',
  tb_codtsla INTEGER NOT NULL DEFAULT 0,
  tb_nntcnote TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codnntc)
);
CREATE TABLE tabtsla (
  codditt VARCHAR(12) NOT NULL DEFAULT '',
  tb_codtsla INTEGER NOT NULL DEFAULT 0,
  tb_destsla VARCHAR(60) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codtsla)
);
CREATE TABLE nnrinnovi (
  codditt VARCHAR(12) NOT NULL DEFAULT '',
  nnr_numcontr INTEGER NOT NULL DEFAULT 0,
  nnr_progr INTEGER NOT NULL DEFAULT 0,
  nnr_datascad DATETIME,
  nnr_dtfcultf DATETIME,
  PRIMARY KEY (codditt, nnr_numcontr, nnr_progr)
);
CREATE TABLE nnprepag (
  codditt VARCHAR(12) NOT NULL DEFAULT '',
  nnp_idprepag INTEGER NOT NULL DEFAULT 0,
  nnp_conto INTEGER NOT NULL DEFAULT 0,
  nnp_coddest INTEGER NOT NULL DEFAULT 0,
  nnp_fattantic VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, nnp_idprepag)
);
CREATE TABLE testoff (
  codditt VARCHAR(12) NOT NULL DEFAULT '',
  td_numord INTEGER NOT NULL DEFAULT 0,
  td_anno INTEGER NOT NULL DEFAULT 0,
  td_serie VARCHAR(3) NOT NULL DEFAULT ' ',
  td_vers INTEGER NOT NULL DEFAULT 0,
  td_datord DATETIME,
  td_codlead INTEGER NOT NULL DEFAULT 0,
  td_codchia INTEGER NOT NULL DEFAULT 0,
  td_codattp INTEGER NOT NULL DEFAULT 0,
  td_descr VARCHAR(255) NOT NULL DEFAULT '',
  td_flevas VARCHAR(1) NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, td_anno, td_serie, td_numord, td_vers)
);
CREATE TABLE movoff (
  codditt VARCHAR(12) NOT NULL DEFAULT '',
  mo_numord INTEGER NOT NULL DEFAULT 0,
  mo_anno INTEGER NOT NULL DEFAULT 0,
  mo_serie VARCHAR(3) NOT NULL DEFAULT ' ',
  mo_vers INTEGER NOT NULL DEFAULT 0,
  mo_riga INTEGER NOT NULL DEFAULT 0,
  mo_codattp INTEGER NOT NULL DEFAULT 0,
  mo_tiporiga VARCHAR(1) NOT NULL DEFAULT ' ',
  mo_codart VARCHAR(50) NOT NULL DEFAULT '',
  mo_descr VARCHAR(255) NOT NULL DEFAULT '',
  mo_quant NUMERIC NOT NULL DEFAULT 0,
  mo_prezzo NUMERIC NOT NULL DEFAULT 0,
  mo_valore NUMERIC NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, mo_anno, mo_serie, mo_numord, mo_vers, mo_riga)
);
CREATE TABLE commess (
  codditt VARCHAR(12) NOT NULL DEFAULT '',
  co_commeca INTEGER NOT NULL DEFAULT 0,
  co_descr VARCHAR(255) NOT NULL DEFAULT '',
  co_codlead INTEGER NOT NULL DEFAULT 0,
  co_conto INTEGER NOT NULL DEFAULT 0,
  co_datini DATETIME,
  PRIMARY KEY (codditt, co_commeca)
);
CREATE TABLE anaext (
  codditt VARCHAR(12) NOT NULL DEFAULT '',
  ax_chiave VARCHAR(80) NOT NULL DEFAULT '',
  ax_tipo VARCHAR(1) NOT NULL DEFAULT 'L',
  ax_campo VARCHAR(30) NOT NULL DEFAULT '',
  ax_valore TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, ax_tipo, ax_chiave, ax_campo)
);
