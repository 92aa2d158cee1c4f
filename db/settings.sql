-- The rows the start needs: the site settings, one site, the doctor (room 01, and room 80 for the oriental screens:
-- kwamok >= '80' is the oriental side) and one user (doctor1, every right). Re-runnable.
USE cs2002;
REPLACE INTO wsrec (id, DBDir, JinryoDir, MisDir, ChartImgDir, HosName, EncKey, Local, Yewe, Gigan, GanhoGubun, JuyoKwamok, RollprtSet,
  NewByEntry, YoungsuPrtProg, ByungAllPrt, JungmyungPrt, ARinterlockP, preCheckMethod, preCheckSite,
  Setup4, Setup30, Setup40, Setup44, Setup45, Setup46, Setup47, Setup48, Setup49, Setup60, Setup110, Setup111, Setup122, Setup146, Setup148, Setup153, Setup191, Setup194,
  HanLocalYn, HanbangYn, UseReading, UseEMR, UseCommonForm, TitleInfoSetting, AutoRegist, preCheckUsing, preCheckSelect, PassYn, ttsYn)
VALUES (1, 'cs2002', 'csjinryo', 'csmis', 'chartimg\\', '멜리린의원', 'melriLinKey', 'S', '', '0', '1', '0', 'N,N,N,N,N,N,N,N,N,N,1',
  'N', 'N', 'N', 'N', '1', 'N', '1',
  'N', 'Y', 'N,N,N,N,N', 'N,1,0,', 'N,1,0,', 'N,1,0,', 'N,1,0,', 'N,1,0,', 'N,1,0,', 'Y', 'Y', '1', 'N', 'N', 'N', 'Y', '1', 'N',
  'N', 'Y', 'N', 'Y', 'N', 'Y', 'N', 'N', 'N', 'N', 'N');
REPLACE INTO wksrec (saup, SangHo, Yoyangno, kSetup4, kSetup10, kSetup28) VALUES ('1', '멜리린의원', '12345678', '', 'N', '');
REPLACE INTO doctor (doctor_code, doctor_ymd, doctor_myung, doctor_name, doctor_kwamok, doctor_saup, doctor_meonheo, doctor_jungji, doctor_etc3)
VALUES ('01', '20000101', '김의사', '김의사', '01', '1', '12345', '', ''), ('80', '20000101', '김의사', '김의사', '80', '1', '12345', '', '');
REPLACE INTO member (user_id, user_name, user_sign, user_bu, user_pass, user_aSelect, user_aInsert, user_aUpdate, user_aDelete, user_aPrint, user_ReadingAuth)
VALUES ('doctor1', '김의사', '', '10', '', '1', '1', '1', '1', '1', '9');
-- sF
-- doctor1's e-signature certificate (Setup30 Y: clsCert.Permission).
REPLACE INTO cs2002.usercert (uc_id, uc_serial, uc_expire) VALUES ('doctor1', 'CERT-0001', '20991231');
