-- Forms 0918 (손해보험진단서, two versions) and 0401 (출생증명서), for the main screen's older-template-version job (M27:
-- 0918's sBtn이전서식불러오기 loads the newest version <= 20220119) and its birth-notice job (M33: form 0401). They are
-- copied here in SQL from form 0101 (stubs/db/form0101.sql, made with the template editor): its layout with a few texts
-- replaced, and its cell map. 0918 20220119 (the older layout) and 20260101 (the current one) differ in their titles and
-- closing line. 0401 re-codes two of the fields the birth notice reads (Frm제증명.birthInfoSend), with their labels:
-- dt발병일 -> dt출생일, tx비고 -> tx출생아성명; tx수진자명 stays (the mother). Then the hospital copy (cs2002) as the
-- distribution makes it, and the rights of ADMINISTRATOR and clerk01 (ceruserauth, and authnew as data.sql mirrors them).
-- Loaded by stubs/db/setup.sh after form0101.sql.
USE certification;
SET @t0101 = CAST(CONVERT(_utf8mb4'진    단    서' USING euckr) AS BINARY);
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT '0918', '20220119', '손해보험진단서', '900',
         REPLACE(REPLACE(cf_file, @t0101, CAST(CONVERT(_utf8mb4'손해보험 진단서 (2022년 서식)' USING euckr) AS BINARY)),
           CAST(CONVERT(_utf8mb4'위와 같이 진단합니다.' USING euckr) AS BINARY), CAST(CONVERT(_utf8mb4'위와 같이 진단함 (2022년 서식)' USING euckr) AS BINARY)),
         cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5
  FROM certificateform WHERE cf_form = '0101' AND cf_version = '20260101';
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT '0918', '20260101', '손해보험진단서', '900',
         REPLACE(cf_file, @t0101, CAST(CONVERT(_utf8mb4'손 해 보 험 진 단 서' USING euckr) AS BINARY)),
         cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5
  FROM certificateform WHERE cf_form = '0101' AND cf_version = '20260101';
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT '0401', '20260101', '출생증명서', '400',
         REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(cf_file, @t0101, CAST(CONVERT(_utf8mb4'출  생  증  명  서' USING euckr) AS BINARY)),
           CAST(CONVERT(_utf8mb4'비 고' USING euckr) AS BINARY), CAST(CONVERT(_utf8mb4'출생아성명' USING euckr) AS BINARY)),
           CAST(CONVERT(_utf8mb4'발 병 일' USING euckr) AS BINARY), CAST(CONVERT(_utf8mb4'출 생 일' USING euckr) AS BINARY)),
           CAST(CONVERT(_utf8mb4'dt발병일' USING euckr) AS BINARY), CAST(CONVERT(_utf8mb4'dt출생일' USING euckr) AS BINARY)),
           CAST(CONVERT(_utf8mb4'tx비고' USING euckr) AS BINARY), CAST(CONVERT(_utf8mb4'tx출생아성명' USING euckr) AS BINARY)),
         cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5
  FROM certificateform WHERE cf_form = '0101' AND cf_version = '20260101';
DELETE FROM certificateformattr WHERE cfa_form IN ('0918', '0401');
INSERT INTO certificateformattr
  SELECT '0918', v.ver, cfa_seq, '손해보험진단서', cfa_attrcode, cfa_index, cfa_attrname, cfa_type, cfa_encoding, cfa_row, cfa_col,
         cfa_size, cfa_maxrows, cfa_caltype, cfa_calculation, cfa_etc1, cfa_etc2, cfa_etc3, cfa_etc4, cfa_etc5
  FROM certificateformattr, (SELECT '20220119' ver UNION SELECT '20260101') v
  WHERE cfa_form = '0101' AND cfa_version = '20260101';
INSERT INTO certificateformattr
  SELECT '0401', cfa_version, cfa_seq, '출생증명서',
         CASE cfa_attrcode WHEN 'dt발병일' THEN 'dt출생일' WHEN 'tx비고' THEN 'tx출생아성명' ELSE cfa_attrcode END, cfa_index,
         CASE cfa_attrcode WHEN 'dt발병일' THEN '출생일' WHEN 'tx비고' THEN '출생아 성명' ELSE cfa_attrname END,
         cfa_type, cfa_encoding, cfa_row, cfa_col, cfa_size, cfa_maxrows, cfa_caltype, cfa_calculation,
         cfa_etc1, cfa_etc2, cfa_etc3, cfa_etc4, cfa_etc5
  FROM certificateformattr WHERE cfa_form = '0101' AND cfa_version = '20260101';
REPLACE INTO certificateattr
  SELECT 'dt출생일', '출생일', ca_type, ca_encoding, ca_base, ca_length, ca_basetext, ca_button, ca_multiline, ca_negdigit,
         ca_textinput, ca_width, ca_height, ca_etc1, ca_etc2, ca_etc3, ca_etc4, ca_etc5
  FROM certificateattr WHERE ca_attrcode = 'dt발병일';
REPLACE INTO certificateattr
  SELECT 'tx출생아성명', '출생아 성명', ca_type, ca_encoding, ca_base, ca_length, ca_basetext, ca_button, ca_multiline, ca_negdigit,
         ca_textinput, ca_width, ca_height, ca_etc1, ca_etc2, ca_etc3, ca_etc4, ca_etc5
  FROM certificateattr WHERE ca_attrcode = 'tx비고';

USE cs2002;
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, '', '', '', '', ''
  FROM certification.certificateform WHERE cf_form IN ('0918', '0401');
DELETE FROM certificateformattr WHERE cfa_form IN ('0918', '0401');
INSERT INTO certificateformattr SELECT * FROM certification.certificateformattr WHERE cfa_form IN ('0918', '0401');
REPLACE INTO certificateattr SELECT * FROM certification.certificateattr WHERE ca_attrcode IN ('dt출생일', 'tx출생아성명');
REPLACE INTO ceruserauth (cua_form, cua_formname, cua_id, cua_seq, cua_auth, cua_read, cua_insert, cua_delete, cua_print,
  cua_certyn, cua_dc, cua_inuser, cua_indate) VALUES
 ('0918', '손해보험진단서', 'ADMINISTRATOR', 5, '1', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0401', '출생증명서', 'ADMINISTRATOR', 6, '1', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0401', '출생증명서', 'clerk01', 3, '0', '1', '1', '0', '1', '0', '0', 'ADMINISTRATOR', '20261201090000');
REPLACE INTO authnew (auth_index, auth_user, auth_procode, auth_promyung, auth_gubun, auth_proseq, auth_auth,
  auth_select, auth_insert, auth_update, auth_delete, auth_print, auth_inuser)
 SELECT '1', cua_id, cua_form, cua_formname, 'C', cua_seq, '1', cua_read, cua_insert, cua_insert, cua_delete, cua_print, cua_inuser
 FROM ceruserauth WHERE cua_form IN ('0918', '0401');
