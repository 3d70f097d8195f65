-- The program's own tables (제증명), in the hospital database (config DbName, WSREC.DBDir).
-- CreateTables (mod제증명) and CertificationList (cls제증명) have the maker's TableCreate make them from
-- this file: one statement per table, IF NOT EXISTS, ending its line with ";".
-- certificateform, certificateformattr, certificateattr and certificateattrsitem also make up the
-- central form database (certification), see stubs/db/setup.sh.
-- Dates are yyyyMMdd text, stamps yyyyMMddHHmmss text, flags '0'/'1'; text columns NOT NULL DEFAULT ''.

-- Issued certificates. cl_auto comes back through LAST_INSERT_ID (the REPLACE passes NULL). Deleting sets cl_dc '1'.
CREATE TABLE IF NOT EXISTS certificatelist (
  cl_auto        INT           NOT NULL AUTO_INCREMENT,
  cl_saup        VARCHAR(10)   NOT NULL DEFAULT '',
  cl_form        VARCHAR(20)   NOT NULL DEFAULT '',
  cl_version     VARCHAR(8)    NOT NULL DEFAULT '',
  cl_formname    VARCHAR(200)  NOT NULL DEFAULT '',
  cl_num         VARCHAR(20)   NOT NULL DEFAULT '',
  cl_chart       VARCHAR(20)   NOT NULL DEFAULT '',
  cl_yuhyung     VARCHAR(10)   NOT NULL DEFAULT '',
  cl_suname      VARCHAR(100)  NOT NULL DEFAULT '',
  cl_jumin       VARCHAR(255)  NOT NULL DEFAULT '',
  cl_birth       VARCHAR(8)    NOT NULL DEFAULT '',
  cl_age         VARCHAR(10)   NOT NULL DEFAULT '',
  cl_sex         VARCHAR(10)   NOT NULL DEFAULT '',
  cl_tel         VARCHAR(50)   NOT NULL DEFAULT '',
  cl_post        VARCHAR(10)   NOT NULL DEFAULT '',
  cl_juso        VARCHAR(500)  NOT NULL DEFAULT '',
  cl_ymd         VARCHAR(8)    NOT NULL DEFAULT '',
  cl_balhang     VARCHAR(8)    NOT NULL DEFAULT '',
  cl_jinchal     VARCHAR(10)   NOT NULL DEFAULT '',
  cl_meonheo     VARCHAR(30)   NOT NULL DEFAULT '',
  cl_license     VARCHAR(50)   NOT NULL DEFAULT '',
  cl_doctorname  VARCHAR(100)  NOT NULL DEFAULT '',
  cl_kwamok      VARCHAR(10)   NOT NULL DEFAULT '',
  cl_kwamokname  VARCHAR(100)  NOT NULL DEFAULT '',
  cl_jinchal2    VARCHAR(10)   NOT NULL DEFAULT '',
  cl_meonheo2    VARCHAR(30)   NOT NULL DEFAULT '',
  cl_license2    VARCHAR(50)   NOT NULL DEFAULT '',
  cl_doctorname2 VARCHAR(100)  NOT NULL DEFAULT '',
  cl_kwamok2     VARCHAR(10)   NOT NULL DEFAULT '',
  cl_kwamokname2 VARCHAR(100)  NOT NULL DEFAULT '',
  cl_yoyangkiho  VARCHAR(20)   NOT NULL DEFAULT '',
  cl_saupno      VARCHAR(20)   NOT NULL DEFAULT '',
  cl_hosname     VARCHAR(200)  NOT NULL DEFAULT '',
  cl_daepyo      VARCHAR(100)  NOT NULL DEFAULT '',
  cl_hospost     VARCHAR(10)   NOT NULL DEFAULT '',
  cl_hosjuso     VARCHAR(500)  NOT NULL DEFAULT '',
  cl_hostel      VARCHAR(50)   NOT NULL DEFAULT '',
  cl_hosfax      VARCHAR(50)   NOT NULL DEFAULT '',
  cl_pagecnt     INT           NOT NULL DEFAULT 0,
  cl_certyn      VARCHAR(1)    NOT NULL DEFAULT '',
  cl_dc          VARCHAR(1)    NOT NULL DEFAULT '0',
  cl_inuser      VARCHAR(30)   NOT NULL DEFAULT '',
  cl_upuser      VARCHAR(30)   NOT NULL DEFAULT '',
  cl_dcuser      VARCHAR(30)   NOT NULL DEFAULT '',
  cl_indate      VARCHAR(14)   NOT NULL DEFAULT '',
  cl_update      VARCHAR(14)   NOT NULL DEFAULT '',
  cl_dcdate      VARCHAR(14)   NOT NULL DEFAULT '',
  cl_insign      MEDIUMBLOB    NULL,
  cl_upsign      MEDIUMBLOB    NULL,
  cl_dcsign      MEDIUMBLOB    NULL,
  cl_incert      TEXT          NOT NULL DEFAULT '',
  cl_upcert      TEXT          NOT NULL DEFAULT '',
  cl_dccert      TEXT          NOT NULL DEFAULT '',
  cl_etc1        VARCHAR(200)  NOT NULL DEFAULT '',
  cl_etc2        VARCHAR(500)  NOT NULL DEFAULT '',
  cl_etc3        VARCHAR(200)  NOT NULL DEFAULT '',
  cl_etc4        VARCHAR(200)  NOT NULL DEFAULT '',
  cl_etc5        VARCHAR(200)  NOT NULL DEFAULT '',
  cl_etc6        VARCHAR(200)  NOT NULL DEFAULT '',
  cl_etc7        VARCHAR(200)  NOT NULL DEFAULT '',
  cl_etc8        VARCHAR(200)  NOT NULL DEFAULT '',
  cl_etc9        VARCHAR(200)  NOT NULL DEFAULT '',
  cl_etc10       VARCHAR(200)  NOT NULL DEFAULT '',
  cl_enctype     VARCHAR(10)   NOT NULL DEFAULT '',
  PRIMARY KEY (cl_auto)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- One row per filled cell of a certificate (cla_clauto = cl_auto). cla_value plain or Encryptsql text.
CREATE TABLE IF NOT EXISTS certificatelistattr (
  cla_auto      INT           NOT NULL AUTO_INCREMENT,
  cla_clauto    INT           NOT NULL DEFAULT 0,
  cla_row       INT           NOT NULL DEFAULT 0,
  cla_col       INT           NOT NULL DEFAULT 0,
  cla_seq       INT           NOT NULL DEFAULT 0,
  cla_attrcode  VARCHAR(100)  NOT NULL DEFAULT '',
  cla_attrname  VARCHAR(200)  NOT NULL DEFAULT '',
  cla_attrseq   VARCHAR(10)   NOT NULL DEFAULT '',
  cla_value     TEXT          NOT NULL DEFAULT '',
  cla_certyn    VARCHAR(1)    NOT NULL DEFAULT '',
  cla_dc        VARCHAR(1)    NOT NULL DEFAULT '0',
  cla_inuser    VARCHAR(30)   NOT NULL DEFAULT '',
  cla_upuser    VARCHAR(30)   NOT NULL DEFAULT '',
  cla_dcuser    VARCHAR(30)   NOT NULL DEFAULT '',
  cla_indate    VARCHAR(14)   NOT NULL DEFAULT '',
  cla_update    VARCHAR(14)   NOT NULL DEFAULT '',
  cla_dcdate    VARCHAR(14)   NOT NULL DEFAULT '',
  cla_insign    MEDIUMBLOB    NULL,
  cla_upsign    MEDIUMBLOB    NULL,
  cla_dcsign    MEDIUMBLOB    NULL,
  cla_incert    TEXT          NOT NULL DEFAULT '',
  cla_upcert    TEXT          NOT NULL DEFAULT '',
  cla_dccert    TEXT          NOT NULL DEFAULT '',
  cla_etc1      VARCHAR(100)  NOT NULL DEFAULT '',
  cla_etc2      VARCHAR(100)  NOT NULL DEFAULT '',
  cla_etc3      VARCHAR(100)  NOT NULL DEFAULT '',
  cla_etc4      VARCHAR(100)  NOT NULL DEFAULT '',
  cla_etc5      VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (cla_auto)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Print register, one REPLACE per print (cer_ymd = the print stamp).
CREATE TABLE IF NOT EXISTS cerlist (
  cer_form      VARCHAR(20)   NOT NULL DEFAULT '',
  cer_num       VARCHAR(20)   NOT NULL DEFAULT '',
  cer_ymd       VARCHAR(14)   NOT NULL DEFAULT '',
  cer_balhang   VARCHAR(8)    NOT NULL DEFAULT '',
  cer_chart     VARCHAR(20)   NOT NULL DEFAULT '',
  cer_suname    VARCHAR(100)  NOT NULL DEFAULT '',
  cer_maesu     INT           NOT NULL DEFAULT 0,
  cer_jinchal   VARCHAR(10)   NOT NULL DEFAULT '',
  cer_saup      VARCHAR(10)   NOT NULL DEFAULT '',
  cer_id        VARCHAR(30)   NOT NULL DEFAULT '',
  cer_username  VARCHAR(100)  NOT NULL DEFAULT '',
  cer_comname   VARCHAR(100)  NOT NULL DEFAULT '',
  cer_etc1      VARCHAR(500)  NOT NULL DEFAULT '',
  cer_etc2      VARCHAR(100)  NOT NULL DEFAULT '',
  cer_etc3      VARCHAR(200)  NOT NULL DEFAULT '',
  cer_etc4      VARCHAR(200)  NOT NULL DEFAULT '',
  cer_etc5      VARCHAR(200)  NOT NULL DEFAULT '',
  PRIMARY KEY (cer_form, cer_num, cer_ymd)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Form templates (cf_file = the sheet's XML, read as Byte()). cf_jungji '99991231' = current.
CREATE TABLE IF NOT EXISTS certificateform (
  cf_form      VARCHAR(20)   NOT NULL DEFAULT '',
  cf_version   VARCHAR(8)    NOT NULL DEFAULT '',
  cf_formname  VARCHAR(200)  NOT NULL DEFAULT '',
  cf_class     VARCHAR(10)   NOT NULL DEFAULT '',
  cf_file      LONGBLOB      NULL,
  cf_jungji    VARCHAR(8)    NOT NULL DEFAULT '99991231',
  cf_etc1      VARCHAR(100)  NOT NULL DEFAULT '',
  cf_etc2      VARCHAR(100)  NOT NULL DEFAULT '',
  cf_etc3      VARCHAR(100)  NOT NULL DEFAULT '',
  cf_etc4      VARCHAR(100)  NOT NULL DEFAULT '',
  cf_etc5      VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (cf_form, cf_version)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Cell map of a form version, keyed by cfa_seq (downloads REPLACE by it).
CREATE TABLE IF NOT EXISTS certificateformattr (
  cfa_form         VARCHAR(20)   NOT NULL DEFAULT '',
  cfa_version      VARCHAR(8)    NOT NULL DEFAULT '',
  cfa_seq          INT           NOT NULL DEFAULT 0,
  cfa_formname     VARCHAR(200)  NOT NULL DEFAULT '',
  cfa_attrcode     VARCHAR(100)  NOT NULL DEFAULT '',
  cfa_index        VARCHAR(10)   NOT NULL DEFAULT '',
  cfa_attrname     VARCHAR(200)  NOT NULL DEFAULT '',
  cfa_type         VARCHAR(20)   NOT NULL DEFAULT '',
  cfa_encoding     VARCHAR(10)   NOT NULL DEFAULT '',
  cfa_row          INT           NOT NULL DEFAULT 0,
  cfa_col          INT           NOT NULL DEFAULT 0,
  cfa_size         INT           NOT NULL DEFAULT 0,
  cfa_maxrows      INT           NOT NULL DEFAULT 0,
  cfa_caltype      VARCHAR(10)   NOT NULL DEFAULT '',
  cfa_calculation  VARCHAR(500)  NOT NULL DEFAULT '',
  cfa_etc1         VARCHAR(200)  NOT NULL DEFAULT '',
  cfa_etc2         VARCHAR(200)  NOT NULL DEFAULT '',
  cfa_etc3         VARCHAR(200)  NOT NULL DEFAULT '',
  cfa_etc4         VARCHAR(200)  NOT NULL DEFAULT '',
  cfa_etc5         VARCHAR(200)  NOT NULL DEFAULT '',
  PRIMARY KEY (cfa_form, cfa_version, cfa_seq)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Rights per user and form (one row each, REPLACE revives a row marked cua_dc '1').
CREATE TABLE IF NOT EXISTS ceruserauth (
  cua_form      VARCHAR(20)   NOT NULL DEFAULT '',
  cua_formname  VARCHAR(200)  NOT NULL DEFAULT '',
  cua_id        VARCHAR(30)   NOT NULL DEFAULT '',
  cua_seq       INT           NOT NULL DEFAULT 0,
  cua_auth      VARCHAR(1)    NOT NULL DEFAULT '0',
  cua_read      VARCHAR(1)    NOT NULL DEFAULT '0',
  cua_insert    VARCHAR(1)    NOT NULL DEFAULT '0',
  cua_delete    VARCHAR(1)    NOT NULL DEFAULT '0',
  cua_print     VARCHAR(1)    NOT NULL DEFAULT '0',
  cua_certyn    VARCHAR(1)    NOT NULL DEFAULT '0',
  cua_dc        VARCHAR(1)    NOT NULL DEFAULT '0',
  cua_inuser    VARCHAR(30)   NOT NULL DEFAULT '',
  cua_upuser    VARCHAR(30)   NOT NULL DEFAULT '',
  cua_dcuser    VARCHAR(30)   NOT NULL DEFAULT '',
  cua_indate    VARCHAR(14)   NOT NULL DEFAULT '',
  cua_update    VARCHAR(14)   NOT NULL DEFAULT '',
  cua_dcdate    VARCHAR(14)   NOT NULL DEFAULT '',
  cua_insign    MEDIUMBLOB    NULL,
  cua_upsign    MEDIUMBLOB    NULL,
  cua_dcsign    MEDIUMBLOB    NULL,
  cua_incert    TEXT          NOT NULL DEFAULT '',
  cua_upcert    TEXT          NOT NULL DEFAULT '',
  cua_dccert    TEXT          NOT NULL DEFAULT '',
  cua_etc1      VARCHAR(100)  NOT NULL DEFAULT '',
  cua_etc2      VARCHAR(100)  NOT NULL DEFAULT '',
  cua_etc3      VARCHAR(100)  NOT NULL DEFAULT '',
  cua_etc4      VARCHAR(100)  NOT NULL DEFAULT '',
  cua_etc5      VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (cua_id, cua_form)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Attribute dictionary (ca_base '1' = base attribute).
CREATE TABLE IF NOT EXISTS certificateattr (
  ca_attrcode   VARCHAR(100)  NOT NULL DEFAULT '',
  ca_attrname   VARCHAR(200)  NOT NULL DEFAULT '',
  ca_type       VARCHAR(20)   NOT NULL DEFAULT '',
  ca_encoding   VARCHAR(10)   NOT NULL DEFAULT '',
  ca_base       VARCHAR(1)    NOT NULL DEFAULT '',
  ca_length     INT           NOT NULL DEFAULT 0,
  ca_basetext   TEXT          NOT NULL DEFAULT '',
  ca_button     VARCHAR(10)   NOT NULL DEFAULT '',
  ca_multiline  VARCHAR(10)   NOT NULL DEFAULT '',
  ca_negdigit   INT           NOT NULL DEFAULT 0,
  ca_textinput  VARCHAR(10)   NOT NULL DEFAULT '',
  ca_width      INT           NOT NULL DEFAULT 0,
  ca_height     INT           NOT NULL DEFAULT 0,
  ca_etc1       VARCHAR(200)  NOT NULL DEFAULT '',
  ca_etc2       VARCHAR(200)  NOT NULL DEFAULT '',
  ca_etc3       VARCHAR(200)  NOT NULL DEFAULT '',
  ca_etc4       VARCHAR(200)  NOT NULL DEFAULT '',
  ca_etc5       VARCHAR(200)  NOT NULL DEFAULT '',
  PRIMARY KEY (ca_attrcode)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Pick-list items of an attribute.
CREATE TABLE IF NOT EXISTS certificateattrsitem (
  cai_attrcode  VARCHAR(100)  NOT NULL DEFAULT '',
  cai_seq       INT           NOT NULL DEFAULT 0,
  cai_item      VARCHAR(1000) NOT NULL DEFAULT '',
  cai_etc1      VARCHAR(100)  NOT NULL DEFAULT '',
  cai_etc2      VARCHAR(100)  NOT NULL DEFAULT '',
  cai_etc3      VARCHAR(100)  NOT NULL DEFAULT '',
  cai_etc4      VARCHAR(100)  NOT NULL DEFAULT '',
  cai_etc5      VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (cai_attrcode, cai_seq)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Phrase codes (약속코드) of a field, per attribute and 양방/한방 group (YanghanGubun '0'/'1'/'2'),
-- picked and registered by the 약속코드 dialog (pro__.vb MnuSub_ItemClicked: soCode, soText).
CREATE TABLE IF NOT EXISTS certificateso (
  so_attrcode   VARCHAR(100)  NOT NULL DEFAULT '',
  so_gubun      VARCHAR(1)    NOT NULL DEFAULT '0',
  so_code       VARCHAR(20)   NOT NULL DEFAULT '',
  so_attrname   VARCHAR(200)  NOT NULL DEFAULT '',
  so_text       TEXT          NOT NULL DEFAULT '',
  so_inuser     VARCHAR(30)   NOT NULL DEFAULT '',
  so_indate     VARCHAR(14)   NOT NULL DEFAULT '',
  PRIMARY KEY (so_attrcode, so_gubun, so_code)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Look-ups of issued certificates made from the issue register (제증명발행대장, cls제증명.CertificationList):
-- which user looked at which certificate (certificatelist.cl_auto) and when.
CREATE TABLE IF NOT EXISTS jindanlist (
  jl_auto       INT           NOT NULL AUTO_INCREMENT,
  jl_clauto     INT           NOT NULL DEFAULT 0,
  jl_form       VARCHAR(20)   NOT NULL DEFAULT '',
  jl_num        VARCHAR(20)   NOT NULL DEFAULT '',
  jl_chart      VARCHAR(20)   NOT NULL DEFAULT '',
  jl_suname     VARCHAR(100)  NOT NULL DEFAULT '',
  jl_id         VARCHAR(30)   NOT NULL DEFAULT '',
  jl_comname    VARCHAR(100)  NOT NULL DEFAULT '',
  jl_ymd        VARCHAR(14)   NOT NULL DEFAULT '',
  PRIMARY KEY (jl_auto)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;
