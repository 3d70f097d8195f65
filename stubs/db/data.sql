-- Stands in for the hospital system's data: a small made-up data set (database cs2002, and jinryo01) to try
-- the program on. No real persons: names, resident numbers, addresses and numbers are invented.
-- Resident numbers are stored encrypted as the maker's Encryptsql writes them: HEX(AES_ENCRYPT(value, CryptKey)).
-- Dates yyyyMMdd text. Visits in 2026-11 and 2026-12. Loaded by stubs/db/setup.sh; REPLACE makes a rerun harmless.

-- = CryptKey of src/App.config
SET @k = 'ralrito-local-key';

-- Site setup (WSREC.Setup###). Setup141: the PC that distributes forms from the central server (not this one).
REPLACE INTO surec (su_name, su_value) VALUES
 ('Setup79', 'N'), ('Setup130', 'Y'), ('Setup141', 'WONMU-PC01'), ('Setup176', 'Y'), ('Setup205', 'N'), ('Setup237', '1');

-- The hospital (site 01).
REPLACE INTO kwasurec (ks_saup, ks_myung1, ks_myung2, ks_address, ks_yoyangno, ks_saupno, ks_daepyo, ks_postno,
  ks_emailaddr, ks_telno, ks_faxno, ks_ksetup16, ks_ksetup17) VALUES
 (1, '한빛', '병원', '서울특별시 마포구 성미산로 123 (연남동)', '11312345', '105-81-12345', '최한빛', '03991',
  'info@hanbit-hospital.test', '02-3141-1234', '02-3141-1235', '마포구보건소', '서울특별시 마포구 월드컵로 300');

-- Hospital seal (setup su_no '041' of site 01).
REPLACE INTO setup (su_kwamok, su_no, su_image) VALUES ('01', '041', 0x89504e470d0a1a0a0000000d4948445200000050000000500803000000b9cf029f00000012504c5445fefefec81e1ef4d2d2e8a1a1cb2b2bd86060566cd91a000002534944415458c3ed97db72c3300844ad05feff972b40b7d8e9d45ebb7de884e9b8893c3ec18016b16d8f5b79d43ec0e7808f65f703fc7d20447058020820da45b4d80b6cbf74162845ab39239f86390b56742c11af0c5497dad392ffe37a198812feb9d970a798f339e0e66147c67e02d5aa91408fbcd53f2430d0775eb9fba5910137dc059a23e2babc72b5c202a5c81e6811d2a8f3b8793186a682a0be145d0dab57a7e13a70939a524434577790467898bb6c5bdf0f1afe798d323b05d6de55873b552890d9da08e0fb1d5bb7b88104be2b0e4f937c873c01f4f04bcdce88822283a1c200ad9bf4ef1d230a067808ea0ff7ff49937a1e2876687b765c3a090ccd86cecd6c1acbd1a9ae01b31de7ee930e84efe4f8ac9781adc76105c6525372421ce26914d79606b432ae143015bf6e5b7908385a520762d2ef008135294d1538a04b7d0da0660cb3f25c7dcc1b3601543f28384b5a470db3a82706389b6602a3c574fda77a4ae36a0dddfc56f298c71fe7acf6b9459c453398ac87987b231decaac0027b29632ee447566de68969077c6f275f59ca9a14c9462846015dbf5e3a2646232481d7ec03fcc68eb39e98b075e8e68996c3123156a00d666b35f76261663d7351319d7ab8e5140a16d83cf1fedb80d0d15268609e2f1b70d9d82cd0321b0d98c78fe3e8721e5855c1160fb58c1fe180525521e4ba01654a0f0344f74e4796437a8cccb274d1923a46cc9be8d9bf3ed1cf4f554f0fee33d3e816339d377b5d764a2f6c6a781c98b2fc48eb7a37c4e10578b749fd055076e31f059c2774ecc73f0af8d388f71ef8987d808f001fb62f5cf70efab5a5a9ce0000000049454e44ae426082);

-- Common codes: departments (16), divisions (18), sections (19), purposes of a certificate (42).
REPLACE INTO kt (kt_code, kt_myung) VALUES
 ('1601', '내과'), ('1604', '외과'), ('1605', '정형외과'), ('1611', '소아청소년과'), ('1623', '가정의학과'), ('1680', '한방내과'),
 ('1801', '원무과'), ('1806', '진료부'), ('1809', '전산실'), ('1811', '간호부'),
 ('1901', '외래원무'), ('1902', '입원원무'),
 ('4200', '용도'), ('4201', '보험회사 제출용'), ('4202', '회사 제출용'), ('4203', '학교 제출용'), ('4204', '관공서 제출용'),
 ('4205', '군 제출용'), ('4206', '법원 제출용'), ('4207', '본인 보관용');

-- Wards.
REPLACE INTO bsbase (bsb_index, bsb_station, bsb_stationname) VALUES ('1', '51', '5병동'), ('1', '61', '6병동');

-- Doctors: 01 with signature (doctor_sign) and seal (doctor_jik) pictures, 02 without.
REPLACE INTO doctor (doctor_code, doctor_ymd, doctor_jungji, doctor_saup, doctor_jong, doctor_name, doctor_myung, doctor_meonheo,
  doctor_kwamok, doctor_kind, doctor_etc4, doctor_etc5, doctor_sign, doctor_jik) VALUES
 ('01', '20150301', '', '01', '1', '김민수', '김민수', '102345', '01', '1', '23456', 'Kim Minsu', 0x89504e470d0a1a0a0000000d49484452000000780000002808030000000234ce1700000018504c5445fefefe7b83a728367056618ea6acc3d0d3e038457a1121614e2338ca000001794944415458c3ed95cb72c3200c45d1fbffffb8020311d89d2636eda2c35d388c27d61142baa4b4b5b5b5f56f0448c0727ead04e35b067937e67b123283f36b56331efea7a6fc6ed01fa12512da65c0099cd8ec2998115515d18ebd6a0d08c0877c51f2196bab5785f950408501566277b027628839213883fd4468d529d73d34b09335147904938177c31a341ba601cc1d2c13588e1c73833d6f6eb11a3980f11aec19d5756ef6a7cddd7933d8334a11cc8a01c5a8cfb8d49bb483a581318269ddf88e5c5f76b01d3f3a9ff132890633a04ef0f32bd36d5773dc3e15b9ef9e821a3e256b2b449f6e0fccaf1d4b1e6d2d7e73e45474130cde2c021991216e542dce705bd41d133547735ed3cdfde6d3cd737118957de3c173a96b073c561fe3142be71345f0bbe014c0313c55fbf2293b65fa9be0ee9b89a7035806eea5ac463983672d036b05bb51c5c3fc0b701fcd78c37b7b719d321a6e7e192b735fee94d92eca23c6c797654ce087b7430ff4a9f7afbd2cb6b6b63ed517b8a509597277c29b0000000049454e44ae426082, 0x89504e470d0a1a0a0000000d49484452000000400000004008030000009db781ec00000012504c5445fefefec81e1ee79f9ff3d0d0d65757cb2e2e1c7fb849000001774944415458c3ed96ddaec42008847506deff950ff5af6abb5b6ab3172729174d24f289a24343786cf191bd801db07cfa2fe08700809c5c22a01f40c488191a237d006e4be100087209b035340d5101501533d56d740d0869e78c1a5a0636a0598a75004aa6d801214acbde09600e19011a5d6790e255c30048c3e4f401543900324fc509609a9901dc01b62ddf19ecf10d20565aaba2ef10a108f90a9390b295863440f80ea0edda2a9e96d4e9deba007d15bb7ca18247807235cda51e406880836bb22b807211a0b96cbd1ee40745d4ca7c0788944276aefca8455c00b7bd805f02c0d3f998fd9f0151cf10106f63a96fe7b0b4579575ea4988c21b0053651300f6e196bcb8014cc1d6d150c559dad703d854b1040eab3a1b4b9f3ba544de021c8b971b25dd5b18ca9924c108446e57570034d9d05e9320bb2a5f6420d87e8dc872138f7f492e590fb5219f9dc71ac06a53857a3183da6b208b809b7de164fe5d801e009afb8aafb19c00fe456359b617b076faa3fd010ee509f5ac2de6eb0000000049454e44ae426082),
 ('02', '20190901', '', '01', '1', '이지현', '이지현', '118765', '05', '1', '31207', 'Lee Jihyun', NULL, NULL);

-- Users: admin (user_part '9'), a clerk, doctor 01.
REPLACE INTO member (user_id, user_name, user_bu, user_jinchal, user_jungji, user_part) VALUES
 ('ADMINISTRATOR', '정미경', '09', '', '99991231', '9'),
 ('clerk01', '한수진', '01', '', '99991231', '1'),
 ('doc01', '김민수', '06', '01', '99991231', '2');

-- Rights per form (the form templates themselves come from the template editor).
REPLACE INTO ceruserauth (cua_form, cua_formname, cua_id, cua_seq, cua_auth, cua_read, cua_insert, cua_delete, cua_print,
  cua_certyn, cua_dc, cua_inuser, cua_indate) VALUES
 ('0101', '진단서', 'ADMINISTRATOR', 1, '1', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0103', '상해진단서', 'ADMINISTRATOR', 2, '1', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0105', '사망진단서', 'ADMINISTRATOR', 3, '1', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0201', '진료확인서', 'ADMINISTRATOR', 4, '1', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0101', '진단서', 'doc01', 1, '0', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0103', '상해진단서', 'doc01', 2, '0', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0105', '사망진단서', 'doc01', 3, '0', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0101', '진단서', 'clerk01', 1, '0', '1', '0', '0', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0201', '진료확인서', 'clerk01', 2, '0', '1', '1', '0', '1', '0', '0', 'ADMINISTRATOR', '20261201090000');

-- The same rights in the host system's table (gubun 'C'), and the right to run the program itself.
REPLACE INTO authnew (auth_index, auth_user, auth_procode, auth_promyung, auth_gubun, auth_proseq, auth_auth,
  auth_select, auth_insert, auth_update, auth_delete, auth_print, auth_inuser)
 SELECT '1', cua_id, cua_form, cua_formname, 'C', cua_seq, '1', cua_read, cua_insert, cua_insert, cua_delete, cua_print, cua_inuser
 FROM ceruserauth;
REPLACE INTO authnew (auth_index, auth_user, auth_procode, auth_promyung, auth_gubun, auth_proseq, auth_auth,
  auth_select, auth_insert, auth_update, auth_delete, auth_print, auth_inuser) VALUES
 ('1', 'ADMINISTRATOR', '제증명', '제증명', '', 1, '1', '1', '1', '1', '1', '1', 'ADMINISTRATOR'),
 ('1', 'doc01', '제증명', '제증명', '', 1, '1', '1', '1', '1', '1', '1', 'ADMINISTRATOR'),
 ('1', 'clerk01', '제증명', '제증명', '', 1, '1', '1', '1', '1', '0', '1', 'ADMINISTRATOR');

-- Settings of this program (JJM): search period 30 days, doctor's signature and seal, mobile number,
-- the patient's diagnoses, hospital seal; per-form lists empty; the birth-notice link on (birthinfo).
REPLACE INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) VALUES
 ('JJM', 'Date', '', '30'), ('JJM', 'docsign', '', ''), ('JJM', 'docjik', '', ''), ('JJM', 'tel', '', ''),
 ('JJM', 'jinryosklist', '', ''), ('JJM', 'hospitaljik', '', ''), ('JJM', 'wonbonset', '', ''), ('JJM', 'juminset', '', ''),
 ('JJM', 'birthinfo', '', '');

-- Workplaces / insurers and insurance companies.
REPLACE INTO jh (jh_saupkiho, jh_yuhyung, jh_saupmyung, jh_etc1) VALUES
 ('31100001', '01', '(주)한빛전자', ''),
 ('31100002', '01', '마포물산(주)', ''),
 ('90000101', '07', '가나손해보험 자동차보상팀', '101'),
 ('90000102', '07', '다라화재해상보험 보상센터', '102');
REPLACE INTO br (br_code, br_myung) VALUES ('09101', '가나손해보험'), ('09102', '다라화재해상보험');

-- Patients.
REPLACE INTO wj (wj_auto, wj_chart, wj_suname, wj_csuname, wj_jumin, wj_birthday, wj_tel, wj_hptel, wj_post, wj_bunji,
  wj_juso, wj_jinchal, wj_enctype) VALUES
 (1, '00001234', '정하늘', '', HEX(AES_ENCRYPT('8503122048213', @k)), '19850312', '02-333-1234', '010-2345-6789', '03992',
  '101동 1203호', '서울특별시 마포구 동교로 45 101동 1203호', '01', '1'),
 (2, '00001235', '최동현', '', HEX(AES_ENCRYPT('5811021073526', @k)), '19581102', '02-716-4321', '010-8765-4321', '04001',
  '2층', '서울특별시 마포구 망원로 17 2층', '01', '1'),
 (3, '00002101', '윤지아', '', HEX(AES_ENCRYPT('1507214016730', @k)), '20150721', '', '010-5555-0101', '03925',
  '305호', '서울특별시 마포구 월드컵북로 88 305호', '02', '1');

-- Insurance rows (01 health insurance, 05 medical aid, 07 car insurance); the newest bh_chymd wins.
REPLACE INTO bh (bh_chart, bh_yuhyung, bh_chymd, bh_wjauto, bh_piboname, bh_pibojumin, bh_saupkiho, bh_jongbl, bh_jungno,
  bh_enctype, bh_sagoymd, bh_acceptno) VALUES
 ('00001234', '01', '20200101', 1, '정하늘', HEX(AES_ENCRYPT('8503122048213', @k)), '31100001', '', '5-2012345678', '1', '', ''),
 ('00001235', '01', '20180101', 2, '최동현', HEX(AES_ENCRYPT('5811021073526', @k)), '31100002', '', '5-1987654321', '1', '', ''),
 ('00001235', '05', '20230301', 2, '최동현', HEX(AES_ENCRYPT('5811021073526', @k)), '', '1', '1-2023030101', '1', '', ''),
 ('00002101', '01', '20150801', 3, '윤재석', HEX(AES_ENCRYPT('8201011052417', @k)), '31100001', '', '5-2015112233', '1', '', ''),
 ('00002101', '07', '20261120', 3, '윤재석', HEX(AES_ENCRYPT('8201011052417', @k)), '90000101', '', '', '1', '20261120', '2026-1120-0417');

-- Admission of 00001235 since 2026-12-01 (still in, ward 51).
REPLACE INTO it (it_chart, it_ibymd, it_teymd, it_fymd, it_bscode, it_dc, it_etc10) VALUES
 ('00001235', '20261201', '', '20261201', '51', '0', '');

-- Infectious-disease report (first onset date).
REPLACE INTO infectlist (il_chart, il_ymd, il_etc3, il_etc4) VALUES ('00001235', '20261201', '코로나바이러스감염-19', '20261128');

-- Imaging readings (kind '09'): 00001234 two chest X-rays, 00001235 a chest X-ray and a CT on admission.
REPLACE INTO pandok (pd_chart, pd_ymd, pd_gubun, pd_dup, pd_code, pd_myung, pd_sogyeon, pd_doctor) VALUES
 ('00001234', '20261105', '09', 1, 'G2101', '흉부 단순촬영 (PA)', '양측 폐야에 활동성 병변 없음. 심장 크기 정상.', '이지현'),
 ('00001234', '20261203', '09', 1, 'G2101', '흉부 단순촬영 (PA)', '특이 소견 없음. 이전 검사(2026.11.05)와 변화 없음.', '이지현'),
 ('00001235', '20261201', '09', 1, 'G2101', '흉부 단순촬영 (PA)', '우하엽에 경결 소견, 폐렴에 합당함.', '이지현'),
 ('00001235', '20261201', '09', 2, 'HA461', '흉부 CT (조영제 사용)', '우하엽 경결 및 주변 간유리음영. 흉수 없음. 폐렴 소견.', '이지현');

-- Surgery / procedure codes.
REPLACE INTO yj (ys_code, jk_kormyung) VALUES
 ('Q2861', '충수절제술'), ('N0602', '관절경하 반월상연골 절제술'), ('S4351', '백내장수술');

-- Disease codes (KCD, without the dot), valid from 2021-01-01.
REPLACE INTO sk (sk_code, sk_ymd, sk_kormyung, sk_engmyung, sk_kwamok, sk_imperfect, sk_etc1) VALUES
 ('J00', '20210101', '급성 비인두염[감기]', 'Acute nasopharyngitis [common cold]', '', '', ''),
 ('J069', '20210101', '상세불명의 급성 상기도감염', 'Acute upper respiratory infection, unspecified', '', '', ''),
 ('J209', '20210101', '상세불명의 급성 기관지염', 'Acute bronchitis, unspecified', '', '', ''),
 ('J189', '20210101', '상세불명의 폐렴', 'Pneumonia, unspecified', '', '', ''),
 ('U071', '20210101', '코로나바이러스감염-19, 바이러스가 확인된 경우', 'COVID-19, virus identified', '', '', ''),
 ('I10', '20210101', '본태성(원발성) 고혈압', 'Essential (primary) hypertension', '', '', ''),
 ('E119', '20210101', '합병증을 동반하지 않은 2형 당뇨병', 'Type 2 diabetes mellitus without complications', '', '', ''),
 ('E785', '20210101', '상세불명의 고지질혈증', 'Hyperlipidaemia, unspecified', '', '', ''),
 ('K297', '20210101', '상세불명의 위염', 'Gastritis, unspecified', '', '', ''),
 ('K210', '20210101', '식도염을 동반한 위-식도역류병', 'Gastro-oesophageal reflux disease with oesophagitis', '', '', ''),
 ('K358', '20210101', '기타 및 상세불명의 급성 충수염', 'Other and unspecified acute appendicitis', '', '', ''),
 ('A090', '20210101', '감염성 기원의 기타 및 상세불명의 위장염 및 결장염', 'Other and unspecified gastroenteritis and colitis of infectious origin', '', '', ''),
 ('N390', '20210101', '부위가 명시되지 않은 요로감염', 'Urinary tract infection, site not specified', '', '', ''),
 ('M545', '20210101', '아래허리 통증', 'Low back pain', '', '', ''),
 ('M170', '20210101', '원발성 양측 무릎관절증', 'Primary gonarthrosis, bilateral', '', '', ''),
 ('S335', '20210101', '요추의 염좌 및 긴장', 'Sprain and strain of lumbar spine', '', '', ''),
 ('S934', '20210101', '발목의 염좌 및 긴장', 'Sprain and strain of ankle', '', '', ''),
 ('S525', '20210101', '요골 하단의 골절', 'Fracture of lower end of radius', '', '', ''),
 ('R51', '20210101', '두통', 'Headache', '', '', ''),
 ('G442', '20210101', '긴장형 두통', 'Tension-type headache', '', '', ''),
 ('L309', '20210101', '상세불명의 피부염', 'Dermatitis, unspecified', '', '', ''),
 ('F329', '20210101', '상세불명의 우울에피소드', 'Depressive episode, unspecified', '', '', '');
-- Korean medicine (한방) uses the same codes for these.
REPLACE INTO hsk SELECT * FROM sk WHERE sk_code IN ('M545', 'S335', 'S934', 'G442', 'R51', 'K297');
-- Names per code (ilyun 1 = the code's own name), and a second name for the common cold.
REPLACE INTO sknames (skn_code, skn_ymd, skn_ilyun, skn_kormyung, skn_engmyung)
 SELECT sk_code, sk_ymd, 1, sk_kormyung, sk_engmyung FROM sk;
REPLACE INTO sknames (skn_code, skn_ymd, skn_ilyun, skn_kormyung, skn_engmyung) VALUES
 ('J00', '20210101', 2, '감기', 'Common cold');

-- Diagnosis history (charts 1234, 1235 -> d00002000, chart 2101 -> d00003000).
REPLACE INTO d00002000 (dd_saup, dd_weibgu, dd_chart, dd_yuhyung, dd_ymd, dd_jinchal, dd_gubun, dd_dup, dd_code, dd_myung, dd_gyobu) VALUES
 ('01', '2', '00001234', '01', '20261105', '01', 'C', 1, 'J069', '상세불명의 급성 상기도감염', ''),
 ('01', '2', '00001234', '01', '20261105', '01', 'C', 2, 'R51', '두통', ''),
 ('01', '2', '00001234', '01', '20261203', '01', 'C', 1, 'I10', '본태성(원발성) 고혈압', ''),
 ('01', '2', '00001234', '01', '20261203', '01', 'C', 2, 'E119', '합병증을 동반하지 않은 2형 당뇨병', ''),
 ('01', '2', '00001235', '05', '20261118', '01', 'C', 1, 'K297', '상세불명의 위염', ''),
 ('01', '1', '00001235', '05', '20261201', '01', 'C', 1, 'J189', '상세불명의 폐렴', ''),
 ('01', '1', '00001235', '05', '20261201', '01', 'C', 2, 'U071', '코로나바이러스감염-19, 바이러스가 확인된 경우', ''),
 ('01', '1', '00001235', '05', '20261201', '01', 'C', 3, 'I10', '본태성(원발성) 고혈압', '');
REPLACE INTO d00003000 (dd_saup, dd_weibgu, dd_chart, dd_yuhyung, dd_ymd, dd_jinchal, dd_gubun, dd_dup, dd_code, dd_myung, dd_gyobu) VALUES
 ('01', '2', '00002101', '07', '20261120', '02', 'C', 1, 'S934', '발목의 염좌 및 긴장', ''),
 ('01', '2', '00002101', '07', '20261127', '02', 'C', 1, 'S934', '발목의 염좌 및 긴장', ''),
 ('01', '2', '00002101', '01', '20261210', '01', 'C', 1, 'J00', '급성 비인두염[감기]', '');

-- Treatment rows of the same visits (site 01, western medicine).
REPLACE INTO jinryo01.js202611 (js_saup, js_chart, js_yuhyung, js_ymd, js_dup, js_skcode, js_skmyung, js_part, js_etc4, js_etc5) VALUES
 ('01', '00001234', '01', '20261105', 1, 'J069', '상세불명의 급성 상기도감염', '', '상세불명의 급성 상기도감염', 'Acute upper respiratory infection, unspecified'),
 ('01', '00001234', '01', '20261105', 2, 'R51', '두통', '', '두통', 'Headache'),
 ('01', '00001235', '05', '20261118', 1, 'K297', '상세불명의 위염', '', '상세불명의 위염', 'Gastritis, unspecified'),
 ('01', '00002101', '07', '20261120', 1, 'S934', '발목의 염좌 및 긴장', '', '발목의 염좌 및 긴장', 'Sprain and strain of ankle'),
 ('01', '00002101', '07', '20261127', 1, 'S934', '발목의 염좌 및 긴장', '', '발목의 염좌 및 긴장', 'Sprain and strain of ankle');
REPLACE INTO jinryo01.js202612 (js_saup, js_chart, js_yuhyung, js_ymd, js_dup, js_skcode, js_skmyung, js_part, js_etc4, js_etc5) VALUES
 ('01', '00001234', '01', '20261203', 1, 'I10', '본태성(원발성) 고혈압', '', '본태성(원발성) 고혈압', 'Essential (primary) hypertension'),
 ('01', '00001234', '01', '20261203', 2, 'E119', '합병증을 동반하지 않은 2형 당뇨병', '', '합병증을 동반하지 않은 2형 당뇨병', 'Type 2 diabetes mellitus without complications'),
 ('01', '00001235', '05', '20261201', 1, 'J189', '상세불명의 폐렴', '', '상세불명의 폐렴', 'Pneumonia, unspecified'),
 ('01', '00001235', '05', '20261201', 2, 'U071', '코로나바이러스감염-19, 바이러스가 확인된 경우', '', '코로나바이러스감염-19, 바이러스가 확인된 경우', 'COVID-19, virus identified'),
 ('01', '00001235', '05', '20261201', 3, 'I10', '본태성(원발성) 고혈압', '', '본태성(원발성) 고혈압', 'Essential (primary) hypertension'),
 ('01', '00002101', '01', '20261210', 1, 'J00', '급성 비인두염[감기]', '', '급성 비인두염[감기]', 'Acute nasopharyngitis [common cold]');
