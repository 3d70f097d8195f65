-- Stands in for the hospital system's database (the host program's tables that 제증명 reads or shares),
-- in database cs2002, plus the monthly treatment tables js<yyyyMM> in the per-site databases
-- jinryo01 (western medicine, config JinryoDir & site) and mis01 (Korean medicine, config MisDir & site).
-- Only the columns the program's SQL and the maker's stand-in name. The program's own tables are in
-- src/Tables.sql. Load with stubs/db/setup.sh (creates the databases first). Running it twice is harmless.

-- Site setup read by the maker's stand-in into WSREC: su_name is the SuRec field name (e.g. 'Setup141').
CREATE TABLE IF NOT EXISTS surec (
  su_name  VARCHAR(40)   NOT NULL,
  su_value VARCHAR(255)  NOT NULL DEFAULT '',
  PRIMARY KEY (su_name)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Business sites read into WKSREC(ks_saup): hospital name (myung1 & myung2), address, numbers,
-- ks_ksetup16/17 = public health centre name and address.
CREATE TABLE IF NOT EXISTS kwasurec (
  ks_saup      INT           NOT NULL,
  ks_myung1    VARCHAR(100)  NOT NULL DEFAULT '',
  ks_myung2    VARCHAR(100)  NOT NULL DEFAULT '',
  ks_address   VARCHAR(300)  NOT NULL DEFAULT '',
  ks_yoyangno  VARCHAR(20)   NOT NULL DEFAULT '',
  ks_saupno    VARCHAR(20)   NOT NULL DEFAULT '',
  ks_daepyo    VARCHAR(50)   NOT NULL DEFAULT '',
  ks_postno    VARCHAR(10)   NOT NULL DEFAULT '',
  ks_emailaddr VARCHAR(100)  NOT NULL DEFAULT '',
  ks_telno     VARCHAR(30)   NOT NULL DEFAULT '',
  ks_faxno     VARCHAR(30)   NOT NULL DEFAULT '',
  ks_ksetup16  VARCHAR(100)  NOT NULL DEFAULT '',
  ks_ksetup17  VARCHAR(300)  NOT NULL DEFAULT '',
  PRIMARY KEY (ks_saup)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Login/usage log written by the maker's LoginLogInsert / LoginLogInsert_Out.
CREATE TABLE IF NOT EXISTS loginlog (
  ll_auto    INT           NOT NULL AUTO_INCREMENT,
  ll_user    VARCHAR(30)   NOT NULL DEFAULT '',
  ll_name    VARCHAR(100)  NOT NULL DEFAULT '',
  ll_prog    VARCHAR(100)  NOT NULL DEFAULT '',
  ll_pc      VARCHAR(100)  NOT NULL DEFAULT '',
  ll_indate  VARCHAR(14)   NOT NULL DEFAULT '',
  ll_outdate VARCHAR(14)   NOT NULL DEFAULT '',
  PRIMARY KEY (ll_auto)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Change log written by the maker's CsLog.Save (one row per touched row of certificatelist(attr)).
CREATE TABLE IF NOT EXISTS cslog (
  log_auto   INT            NOT NULL AUTO_INCREMENT,
  log_date   VARCHAR(14)    NOT NULL DEFAULT '',
  log_user   VARCHAR(30)    NOT NULL DEFAULT '',
  log_prog   VARCHAR(100)   NOT NULL DEFAULT '',
  log_table  VARCHAR(100)   NOT NULL DEFAULT '',
  log_kind   VARCHAR(30)    NOT NULL DEFAULT '',
  log_where  VARCHAR(1000)  NOT NULL DEFAULT '',
  log_data   LONGTEXT,
  PRIMARY KEY (log_auto)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Settings: group 'JJM' = this program (one row per option, bl_etc1 its value), 'DEV' a few others.
CREATE TABLE IF NOT EXISTS baselist (
  bl_gubun  VARCHAR(20)    NOT NULL DEFAULT '',
  bl_code   VARCHAR(50)    NOT NULL DEFAULT '',
  bl_myung  VARCHAR(200)   NOT NULL DEFAULT '',
  bl_etc1   VARCHAR(2000)  NOT NULL DEFAULT '',
  bl_etc2   VARCHAR(200)   NOT NULL DEFAULT '',
  bl_etc3   VARCHAR(200)   NOT NULL DEFAULT '',
  bl_etc4   VARCHAR(200)   NOT NULL DEFAULT '',
  bl_etc5   VARCHAR(200)   NOT NULL DEFAULT '',
  PRIMARY KEY (bl_gubun, bl_code)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Program rights of the host system (auth_gubun 'C' = certificate forms). The code also spells it authNew.
CREATE TABLE IF NOT EXISTS authnew (
  auth_index     VARCHAR(10)   NOT NULL DEFAULT '1',
  auth_user      VARCHAR(30)   NOT NULL DEFAULT '',
  auth_procode   VARCHAR(50)   NOT NULL DEFAULT '',
  auth_promyung  VARCHAR(200)  NOT NULL DEFAULT '',
  auth_gubun     VARCHAR(10)   NOT NULL DEFAULT '',
  auth_proseq    INT           NOT NULL DEFAULT 0,
  auth_auth      VARCHAR(10)   NOT NULL DEFAULT '0',
  auth_select    VARCHAR(1)    NOT NULL DEFAULT '0',
  auth_insert    VARCHAR(1)    NOT NULL DEFAULT '0',
  auth_update    VARCHAR(1)    NOT NULL DEFAULT '0',
  auth_delete    VARCHAR(1)    NOT NULL DEFAULT '0',
  auth_print     VARCHAR(1)    NOT NULL DEFAULT '0',
  auth_inuser    VARCHAR(30)   NOT NULL DEFAULT '',
  auth_etc1      VARCHAR(100)  NOT NULL DEFAULT '',
  auth_etc2      VARCHAR(100)  NOT NULL DEFAULT '',
  auth_etc3      VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (auth_index, auth_user, auth_procode, auth_gubun)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Log of changes to authnew (REPLACE only).
CREATE TABLE IF NOT EXISTS authlog (
  auth_date      VARCHAR(14)   NOT NULL DEFAULT '',
  auth_user      VARCHAR(30)   NOT NULL DEFAULT '',
  auth_pro       VARCHAR(50)   NOT NULL DEFAULT '',
  auth_promyung  VARCHAR(200)  NOT NULL DEFAULT '',
  auth_type      VARCHAR(10)   NOT NULL DEFAULT '',
  auth_proseq    INT           NOT NULL DEFAULT 0,
  auth_gubun     VARCHAR(10)   NOT NULL DEFAULT '',
  auth_auth      VARCHAR(10)   NOT NULL DEFAULT '0',
  auth_select    VARCHAR(1)    NOT NULL DEFAULT '0',
  auth_insert    VARCHAR(1)    NOT NULL DEFAULT '0',
  auth_update    VARCHAR(1)    NOT NULL DEFAULT '0',
  auth_delete    VARCHAR(1)    NOT NULL DEFAULT '0',
  auth_print     VARCHAR(1)    NOT NULL DEFAULT '0',
  auth_inuser    VARCHAR(30)   NOT NULL DEFAULT '',
  auth_etc1      VARCHAR(100)  NOT NULL DEFAULT '',
  auth_etc2      VARCHAR(100)  NOT NULL DEFAULT '',
  auth_etc3      VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (auth_date, auth_user, auth_pro, auth_type, auth_gubun)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Users. user_part '9' = administrator, user_jungji = last valid day.
CREATE TABLE IF NOT EXISTS member (
  user_id       VARCHAR(30)   NOT NULL DEFAULT '',
  user_name     VARCHAR(100)  NOT NULL DEFAULT '',
  user_bu       VARCHAR(10)   NOT NULL DEFAULT '',
  user_jinchal  VARCHAR(10)   NOT NULL DEFAULT '',
  user_jungji   VARCHAR(8)    NOT NULL DEFAULT '99991231',
  user_part     VARCHAR(10)   NOT NULL DEFAULT '',
  PRIMARY KEY (user_id)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Doctors, one row per code per start date; doctor_jungji '' = still valid. doctor_sign = signature,
-- doctor_jik = seal (pictures, read by clsKicho.getDoctorSign / getDoctorJik).
CREATE TABLE IF NOT EXISTS doctor (
  doctor_code     VARCHAR(10)   NOT NULL DEFAULT '',
  doctor_ymd      VARCHAR(8)    NOT NULL DEFAULT '',
  doctor_jungji   VARCHAR(8)    NOT NULL DEFAULT '',
  doctor_saup     VARCHAR(10)   NOT NULL DEFAULT '',
  doctor_jong     VARCHAR(10)   NOT NULL DEFAULT '',
  doctor_name     VARCHAR(100)  NOT NULL DEFAULT '',
  doctor_myung    VARCHAR(100)  NOT NULL DEFAULT '',
  doctor_meonheo  VARCHAR(30)   NOT NULL DEFAULT '',
  doctor_kwamok   VARCHAR(10)   NOT NULL DEFAULT '',
  doctor_kind     VARCHAR(10)   NOT NULL DEFAULT '',
  doctor_etc4     VARCHAR(100)  NOT NULL DEFAULT '',
  doctor_etc5     VARCHAR(100)  NOT NULL DEFAULT '',
  doctor_sign     MEDIUMBLOB    NULL,
  doctor_jik      MEDIUMBLOB    NULL,
  PRIMARY KEY (doctor_code, doctor_ymd)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Common codes: '16'+kwamok department, '18'+bu, '19'+sebu, '42'+nn purpose of a certificate (용도).
CREATE TABLE IF NOT EXISTS kt (
  kt_code  VARCHAR(20)   NOT NULL DEFAULT '',
  kt_myung VARCHAR(200)  NOT NULL DEFAULT '',
  PRIMARY KEY (kt_code)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Ward names (bsb_index '1').
CREATE TABLE IF NOT EXISTS bsbase (
  bsb_index        VARCHAR(10)   NOT NULL DEFAULT '',
  bsb_station      VARCHAR(20)   NOT NULL DEFAULT '',
  bsb_stationname  VARCHAR(200)  NOT NULL DEFAULT '',
  PRIMARY KEY (bsb_index, bsb_station)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Patients. wj_jumin holds HEX(AES_ENCRYPT(resident number, CryptKey)).
CREATE TABLE IF NOT EXISTS wj (
  wj_auto      INT           NOT NULL AUTO_INCREMENT,
  wj_chart     VARCHAR(20)   NOT NULL DEFAULT '',
  wj_suname    VARCHAR(100)  NOT NULL DEFAULT '',
  wj_csuname   VARCHAR(100)  NOT NULL DEFAULT '',
  wj_jumin     VARCHAR(255)  NOT NULL DEFAULT '',
  wj_birthday  VARCHAR(8)    NOT NULL DEFAULT '',
  wj_tel       VARCHAR(50)   NOT NULL DEFAULT '',
  wj_hptel     VARCHAR(50)   NOT NULL DEFAULT '',
  wj_post      VARCHAR(10)   NOT NULL DEFAULT '',
  wj_bunji     VARCHAR(200)  NOT NULL DEFAULT '',
  wj_juso      VARCHAR(500)  NOT NULL DEFAULT '',
  wj_jinchal   VARCHAR(10)   NOT NULL DEFAULT '',
  wj_enctype   VARCHAR(10)   NOT NULL DEFAULT '',
  PRIMARY KEY (wj_auto),
  UNIQUE KEY (wj_chart)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Insurance rows of a patient; the newest bh_chymd is used. bh_pibojumin encrypted like wj_jumin.
CREATE TABLE IF NOT EXISTS bh (
  bh_chart      VARCHAR(20)   NOT NULL DEFAULT '',
  bh_yuhyung    VARCHAR(10)   NOT NULL DEFAULT '',
  bh_chymd      VARCHAR(8)    NOT NULL DEFAULT '',
  bh_wjauto     INT           NOT NULL DEFAULT 0,
  bh_piboname   VARCHAR(100)  NOT NULL DEFAULT '',
  bh_pibojumin  VARCHAR(255)  NOT NULL DEFAULT '',
  bh_saupkiho   VARCHAR(30)   NOT NULL DEFAULT '',
  bh_jongbl     VARCHAR(10)   NOT NULL DEFAULT '',
  bh_jungno     VARCHAR(30)   NOT NULL DEFAULT '',
  bh_enctype    VARCHAR(10)   NOT NULL DEFAULT '',
  bh_sagoymd    VARCHAR(8)    NOT NULL DEFAULT '',
  bh_acceptno   VARCHAR(50)   NOT NULL DEFAULT '',
  PRIMARY KEY (bh_chart, bh_yuhyung, bh_chymd)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Workplaces and insurers by 사업장기호 (jh_yuhyung '07' = car insurance, jh_etc1 = insurer code in br).
CREATE TABLE IF NOT EXISTS jh (
  jh_saupkiho   VARCHAR(30)   NOT NULL DEFAULT '',
  jh_yuhyung    VARCHAR(10)   NOT NULL DEFAULT '',
  jh_saupmyung  VARCHAR(200)  NOT NULL DEFAULT '',
  jh_etc1       VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (jh_saupkiho, jh_yuhyung)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Insurance company names ('09'+code).
CREATE TABLE IF NOT EXISTS br (
  br_code   VARCHAR(20)   NOT NULL DEFAULT '',
  br_myung  VARCHAR(200)  NOT NULL DEFAULT '',
  PRIMARY KEY (br_code)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Admissions (it_teymd '' = still in hospital; it_etc10 '2' = period starts at it_fymd).
CREATE TABLE IF NOT EXISTS it (
  it_chart   VARCHAR(20)   NOT NULL DEFAULT '',
  it_ibymd   VARCHAR(8)    NOT NULL DEFAULT '',
  it_teymd   VARCHAR(8)    NOT NULL DEFAULT '',
  it_fymd    VARCHAR(8)    NOT NULL DEFAULT '',
  it_bscode  VARCHAR(20)   NOT NULL DEFAULT '',
  it_dc      VARCHAR(1)    NOT NULL DEFAULT '0',
  it_etc10   VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (it_chart, it_ibymd)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Pictures of the hospital: su_no '041' = the hospital seal of site su_kwamok (= doctor_saup).
CREATE TABLE IF NOT EXISTS setup (
  su_kwamok  VARCHAR(10)  NOT NULL DEFAULT '',
  su_no      VARCHAR(10)  NOT NULL DEFAULT '',
  su_image   MEDIUMBLOB   NULL,
  PRIMARY KEY (su_kwamok, su_no)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Disease codes (KCD, stored without the dot), sk western, hsk Korean medicine; the newest sk_ymd wins,
-- sk_etc1 '' or an end date.
CREATE TABLE IF NOT EXISTS sk (
  sk_code       VARCHAR(20)   NOT NULL DEFAULT '',
  sk_ymd        VARCHAR(8)    NOT NULL DEFAULT '',
  sk_kormyung   VARCHAR(500)  NOT NULL DEFAULT '',
  sk_engmyung   VARCHAR(500)  NOT NULL DEFAULT '',
  sk_kwamok     VARCHAR(10)   NOT NULL DEFAULT '',
  sk_imperfect  VARCHAR(1)    NOT NULL DEFAULT '',
  sk_etc1       VARCHAR(8)    NOT NULL DEFAULT '',
  PRIMARY KEY (sk_code, sk_ymd)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE IF NOT EXISTS hsk LIKE sk;

-- Names of a disease code (several per code, skn_ilyun their order).
CREATE TABLE IF NOT EXISTS sknames (
  skn_code      VARCHAR(20)   NOT NULL DEFAULT '',
  skn_ymd       VARCHAR(8)    NOT NULL DEFAULT '',
  skn_ilyun     INT           NOT NULL DEFAULT 0,
  skn_kormyung  VARCHAR(500)  NOT NULL DEFAULT '',
  skn_engmyung  VARCHAR(500)  NOT NULL DEFAULT '',
  PRIMARY KEY (skn_code, skn_ymd, skn_ilyun)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Infectious-disease reports (il_etc3 cause text, il_etc4 date).
CREATE TABLE IF NOT EXISTS infectlist (
  il_chart  VARCHAR(20)   NOT NULL DEFAULT '',
  il_ymd    VARCHAR(8)    NOT NULL DEFAULT '',
  il_etc3   VARCHAR(500)  NOT NULL DEFAULT '',
  il_etc4   VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (il_chart, il_ymd)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Readings of examinations (판독소견), several per day (pd_dup): pd_gubun the kind of reading ('09' = imaging
-- (방사선) reading, Frm판독소견과거력), pd_code/pd_myung the examination, pd_sogyeon the reading, pd_doctor the
-- reading doctor's name.
CREATE TABLE IF NOT EXISTS pandok (
  pd_chart    VARCHAR(20)   NOT NULL DEFAULT '',
  pd_ymd      VARCHAR(8)    NOT NULL DEFAULT '',
  pd_gubun    VARCHAR(10)   NOT NULL DEFAULT '',
  pd_dup      INT           NOT NULL DEFAULT 0,
  pd_code     VARCHAR(20)   NOT NULL DEFAULT '',
  pd_myung    VARCHAR(200)  NOT NULL DEFAULT '',
  pd_sogyeon  TEXT          NOT NULL DEFAULT '',
  pd_doctor   VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (pd_chart, pd_ymd, pd_gubun, pd_dup)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Surgery/procedure codes.
CREATE TABLE IF NOT EXISTS yj (
  ys_code      VARCHAR(30)   NOT NULL DEFAULT '',
  jk_kormyung  VARCHAR(500)  NOT NULL DEFAULT '',
  PRIMARY KEY (ys_code)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- General (non-certificate) form layouts, written by the form editor.
CREATE TABLE IF NOT EXISTS ilbanform (
  form_gubun   VARCHAR(10)   NOT NULL DEFAULT '',
  form_code    VARCHAR(20)   NOT NULL DEFAULT '',
  form_myung   VARCHAR(200)  NOT NULL DEFAULT '',
  form_dup     INT           NOT NULL DEFAULT 1,
  form_symd    VARCHAR(8)    NOT NULL DEFAULT '',
  form_eymd    VARCHAR(8)    NOT NULL DEFAULT '',
  form_form    LONGBLOB      NULL,
  form_xml     LONGBLOB      NULL,
  form_inuser  VARCHAR(30)   NOT NULL DEFAULT '',
  form_indate  VARCHAR(14)   NOT NULL DEFAULT '',
  form_upuser  VARCHAR(30)   NOT NULL DEFAULT '',
  form_update  VARCHAR(14)   NOT NULL DEFAULT '',
  form_etc1    VARCHAR(100)  NOT NULL DEFAULT '',
  form_etc2    VARCHAR(100)  NOT NULL DEFAULT '',
  form_etc3    VARCHAR(100)  NOT NULL DEFAULT '',
  form_etc4    VARCHAR(100)  NOT NULL DEFAULT '',
  form_etc5    VARCHAR(100)  NOT NULL DEFAULT '',
  PRIMARY KEY (form_gubun, form_code, form_dup)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Diagnosis history, one table per 1000 charts: 'd' (western) / 'hd' (Korean medicine) +
-- 8-digit ((chart \ 1000) + 1) * 1000. history/hhistory are the templates TableExist copies (LIKE).
-- dd_weibgu '1' inpatient / '2' outpatient, dd_gubun 'C' = diagnosis row, dd_code without the dot.
CREATE TABLE IF NOT EXISTS history (
  dd_saup     VARCHAR(10)   NOT NULL DEFAULT '',
  dd_weibgu   VARCHAR(1)    NOT NULL DEFAULT '',
  dd_chart    VARCHAR(20)   NOT NULL DEFAULT '',
  dd_yuhyung  VARCHAR(10)   NOT NULL DEFAULT '',
  dd_ymd      VARCHAR(8)    NOT NULL DEFAULT '',
  dd_jinchal  VARCHAR(10)   NOT NULL DEFAULT '',
  dd_gubun    VARCHAR(1)    NOT NULL DEFAULT '',
  dd_dup      INT           NOT NULL DEFAULT 0,
  dd_code     VARCHAR(20)   NOT NULL DEFAULT '',
  dd_myung    VARCHAR(500)  NOT NULL DEFAULT '',
  dd_gyobu    VARCHAR(10)   NOT NULL DEFAULT '',
  PRIMARY KEY (dd_chart, dd_ymd, dd_saup, dd_weibgu, dd_yuhyung, dd_jinchal, dd_gubun, dd_dup)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;
CREATE TABLE IF NOT EXISTS hhistory LIKE history;
CREATE TABLE IF NOT EXISTS d00002000 LIKE history;
CREATE TABLE IF NOT EXISTS hd00002000 LIKE history;
CREATE TABLE IF NOT EXISTS d00003000 LIKE history;
CREATE TABLE IF NOT EXISTS hd00003000 LIKE history;

-- Monthly treatment rows js<yyyyMM> of site 01: js_skcode without the dot, js_skmyung the name used,
-- js_etc4 the name as charged, js_etc5 the name in the other language, js_part the part.
CREATE TABLE IF NOT EXISTS jinryo01.js202612 (
  js_saup     VARCHAR(10)   NOT NULL DEFAULT '',
  js_chart    VARCHAR(20)   NOT NULL DEFAULT '',
  js_yuhyung  VARCHAR(10)   NOT NULL DEFAULT '',
  js_ymd      VARCHAR(8)    NOT NULL DEFAULT '',
  js_dup      INT           NOT NULL DEFAULT 0,
  js_skcode   VARCHAR(20)   NOT NULL DEFAULT '',
  js_skmyung  VARCHAR(500)  NOT NULL DEFAULT '',
  js_part     VARCHAR(10)   NOT NULL DEFAULT '',
  js_etc4     VARCHAR(500)  NOT NULL DEFAULT '',
  js_etc5     VARCHAR(500)  NOT NULL DEFAULT '',
  PRIMARY KEY (js_chart, js_ymd, js_yuhyung, js_dup)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;
CREATE TABLE IF NOT EXISTS jinryo01.js202611 LIKE jinryo01.js202612;
CREATE TABLE IF NOT EXISTS mis01.js202612 LIKE jinryo01.js202612;
CREATE TABLE IF NOT EXISTS mis01.js202611 LIKE jinryo01.js202612;

-- The birth-notice service's stand-in (stubs/services/birthInfoListProcedure.vb): each notice birthInfoSubmit is given,
-- with all its arguments, kept until birthInfoManagement sends it (bn_sent 'Y'; nothing leaves the machine).
CREATE TABLE IF NOT EXISTS birthnotice (
  bn_auto          INT           NOT NULL AUTO_INCREMENT,
  bn_balymd        VARCHAR(8)    NOT NULL DEFAULT '',
  bn_motherjumin   VARCHAR(20)   NOT NULL DEFAULT '',
  bn_mothername    VARCHAR(100)  NOT NULL DEFAULT '',
  bn_babyjumin     VARCHAR(20)   NOT NULL DEFAULT '',
  bn_babyname      VARCHAR(100)  NOT NULL DEFAULT '',
  bn_babybirthday  VARCHAR(40)   NOT NULL DEFAULT '',
  bn_babysex       VARCHAR(1)    NOT NULL DEFAULT '',
  bn_jinchal       VARCHAR(10)   NOT NULL DEFAULT '',
  bn_user          VARCHAR(30)   NOT NULL DEFAULT '',
  bn_babygubun     VARCHAR(10)   NOT NULL DEFAULT '',
  bn_babyseq       VARCHAR(10)   NOT NULL DEFAULT '',
  bn_birthtime     VARCHAR(40)   NOT NULL DEFAULT '',
  bn_sent          VARCHAR(1)    NOT NULL DEFAULT 'N',
  PRIMARY KEY (bn_auto)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;
