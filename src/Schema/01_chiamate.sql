-- Part 1 (call header): the module's table NNCHIAM and the business-program tables the call header reads.
CREATE TABLE nnchiam (
  codditt TEXT NOT NULL DEFAULT '',
  op_codchia INTEGER NOT NULL DEFAULT 0,
  op_codlead INTEGER NOT NULL DEFAULT 0,
  op_prior NUMERIC NOT NULL DEFAULT 1,
  op_datchia DATETIME,
  op_opricc INTEGER NOT NULL DEFAULT 0,
  op_codperv INTEGER NOT NULL DEFAULT 0,
  op_respcl INTEGER NOT NULL DEFAULT 0,
  op_persona TEXT NOT NULL DEFAULT '',
  op_codart TEXT NOT NULL DEFAULT '',
  op_matric1 TEXT NOT NULL DEFAULT '',
  op_oggetto TEXT NOT NULL DEFAULT '',
  op_codtchi INTEGER NOT NULL DEFAULT 0,
  op_datscad DATETIME,
  op_codprob INTEGER NOT NULL DEFAULT 0,
  op_status TEXT NOT NULL DEFAULT 'A',
  op_opresp INTEGER NOT NULL DEFAULT 0,
  op_assegnato TEXT NOT NULL DEFAULT 'N',
  op_opinc INTEGER NOT NULL DEFAULT 0,
  op_codmsos INTEGER NOT NULL DEFAULT 0,
  op_datchiu DATETIME,
  op_numcontr INTEGER NOT NULL DEFAULT 0,
  op_idprepag INTEGER NOT NULL DEFAULT 0,
  op_note TEXT NOT NULL DEFAULT '',
  op_apcomm TEXT NOT NULL DEFAULT 'N',
  op_commeca INTEGER NOT NULL DEFAULT 0,
  op_contofat INTEGER NOT NULL DEFAULT 0,
  op_contofatf INTEGER NOT NULL DEFAULT 0,
  op_numcontrp INTEGER NOT NULL DEFAULT 0,
  op_codcena INTEGER NOT NULL DEFAULT 0,
  op_codcfam TEXT NOT NULL DEFAULT '',
  op_rma TEXT NOT NULL DEFAULT 'N',
  op_arrmat TEXT NOT NULL DEFAULT 'N',
  op_restmat TEXT NOT NULL DEFAULT 'N',
  op_cup TEXT NOT NULL DEFAULT '',
  op_cig TEXT NOT NULL DEFAULT '',
  op_riferimpa TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, op_codchia)
);

CREATE TABLE leads (
  codditt TEXT NOT NULL DEFAULT '',
  le_codlead INTEGER NOT NULL DEFAULT 0,
  le_descr1 TEXT NOT NULL DEFAULT '',
  le_indir TEXT NOT NULL DEFAULT '',
  le_cap TEXT NOT NULL DEFAULT '',
  le_citta TEXT NOT NULL DEFAULT '',
  le_prov TEXT NOT NULL DEFAULT '',
  le_stato TEXT NOT NULL DEFAULT '',
  le_telef TEXT NOT NULL DEFAULT '',
  le_faxtlx TEXT NOT NULL DEFAULT '',
  le_cell TEXT NOT NULL DEFAULT '',
  le_email TEXT NOT NULL DEFAULT '',
  le_contatt TEXT NOT NULL DEFAULT '',
  le_conto INTEGER NOT NULL DEFAULT 0,
  le_coddest INTEGER NOT NULL DEFAULT 0,
  le_zona INTEGER NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, le_codlead)
);

CREATE TABLE anagra (
  codditt TEXT NOT NULL DEFAULT '',
  an_conto INTEGER NOT NULL DEFAULT 0,
  an_descr1 TEXT NOT NULL DEFAULT '',
  an_tipo TEXT NOT NULL DEFAULT 'C',
  an_codpag INTEGER NOT NULL DEFAULT 0,
  an_tipobf INTEGER NOT NULL DEFAULT 0,
  an_blocco TEXT NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, an_conto)
);

CREATE TABLE destdiv (
  codditt TEXT NOT NULL DEFAULT '',
  dd_coddest INTEGER NOT NULL DEFAULT 0,
  dd_conto INTEGER NOT NULL DEFAULT 0,
  dd_nomdest TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, dd_conto, dd_coddest)
);

CREATE TABLE tabstat (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codstat TEXT NOT NULL DEFAULT '',
  tb_desstat TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codstat)
);

CREATE TABLE organig (
  codditt TEXT NOT NULL DEFAULT '',
  og_codorga INTEGER NOT NULL DEFAULT 0,
  og_descont TEXT NOT NULL DEFAULT '',
  og_descont2 TEXT NOT NULL DEFAULT '',
  og_tipo TEXT NOT NULL DEFAULT 'I',
  og_conto INTEGER NOT NULL DEFAULT 0,
  og_opnome TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, og_codorga)
);

CREATE TABLE tabtchi (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codtchi INTEGER NOT NULL DEFAULT 0,
  tb_destchi TEXT NOT NULL DEFAULT '',
  tb_apcodtaco INTEGER NOT NULL DEFAULT 0,
  tb_apoggetto TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codtchi)
);

CREATE TABLE tabprob (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codprob INTEGER NOT NULL DEFAULT 0,
  tb_desprob TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codprob)
);

CREATE TABLE tabperv (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codperv INTEGER NOT NULL DEFAULT 0,
  tb_desperv TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codperv)
);

CREATE TABLE tabmsos (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codmsos INTEGER NOT NULL DEFAULT 0,
  tb_desmsos TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codmsos)
);

CREATE TABLE tabcena (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codcena INTEGER NOT NULL DEFAULT 0,
  tb_descena TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codcena)
);

CREATE TABLE tabcfam (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codcfam TEXT NOT NULL DEFAULT '',
  tb_descfam TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codcfam)
);

CREATE TABLE tabanaz (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codanaz TEXT NOT NULL DEFAULT '',
  tb_ragsoc TEXT NOT NULL DEFAULT '',
  tb_escomp INTEGER NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_codanaz)
);

CREATE TABLE tabpecs (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codpecs INTEGER NOT NULL DEFAULT 1,
  tb_contosca INTEGER NOT NULL DEFAULT 0,
  tb_coddestnc TEXT NOT NULL DEFAULT 'N',
  tb_coddestpp TEXT NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, tb_codpecs)
);

CREATE TABLE tabpeve (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codpeve INTEGER NOT NULL DEFAULT 1,
  PRIMARY KEY (codditt, tb_codpeve)
);

CREATE TABLE tabtibf (
  codditt TEXT NOT NULL DEFAULT '',
  tb_codtibf INTEGER NOT NULL DEFAULT 0,
  tb_destibf TEXT NOT NULL DEFAULT '',
  tb_magaz1 INTEGER NOT NULL DEFAULT 0,
  tb_causale INTEGER NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_codtibf)
);
