-- The program's databases and tables (MariaDB), in the plainest working types. Loaded as root into an empty server,
-- before settings.sql.
--   cs2002      the main database (WSREC.DBDir): site settings (wsrec), sites (wksrec), users (member) and the clinic's tables.
--   cstemplate  the template tables modCommon.TableCreate copies (CREATE TABLE ... LIKE): the monthly visit tables
--               jr/jy/js/jn/jc/kb<yyyyMM> (and the c* copies), sn<yyyy>, the per-chart hhistory tables, the review tables,
--               and the fixed tables the screens create on first use.
--   csjinryo1   the visit tables of site 1 (WSREC.JinryoDir & saup); csmis1 the same for the oriental side (WSREC.MisDir & saup).
--   review      the discharge-review tables (created by the review screen).
CREATE DATABASE IF NOT EXISTS cs2002 DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS cstemplate DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS csjinryo1 DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS csmis1 DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS review DEFAULT CHARACTER SET utf8mb4;

USE cstemplate;
CREATE TABLE IF NOT EXISTS jr (
  jr_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, jr_saup VARCHAR(100) DEFAULT '', jr_weibgu VARCHAR(100) DEFAULT '', jr_chart VARCHAR(100) DEFAULT '', jr_yuhyung VARCHAR(100) DEFAULT '', jr_jinchal VARCHAR(100) DEFAULT '',
  jr_ymd VARCHAR(100) DEFAULT '', jr_dc VARCHAR(100) DEFAULT '', jr_birthday VARCHAR(100) DEFAULT '', jr_gongsang VARCHAR(100) DEFAULT '', jr_jongbl VARCHAR(100) DEFAULT '', jr_kwamok VARCHAR(100) DEFAULT '',
  jr_sex VARCHAR(100) DEFAULT '', jr_suname VARCHAR(100) DEFAULT '', jr_etc12 VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS jy (
  jy_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, jy_saup VARCHAR(100) DEFAULT '', jy_weibgu VARCHAR(100) DEFAULT '', jy_chart VARCHAR(100) DEFAULT '', jy_yuhyung VARCHAR(100) DEFAULT '', jy_jinchal VARCHAR(100) DEFAULT '',
  jy_ymd VARCHAR(100) DEFAULT '', jy_dc VARCHAR(100) DEFAULT '', jy_dup DECIMAL(15,4) DEFAULT 0, jy_hcode VARCHAR(100) DEFAULT '', jy_mcode VARCHAR(100) DEFAULT '', jy_yscode VARCHAR(100) DEFAULT '',
  jy_myung VARCHAR(100) DEFAULT '', jy_wecode VARCHAR(100) DEFAULT '', jy_ilto DECIMAL(15,4) DEFAULT 0, jy_haesu DECIMAL(15,4) DEFAULT 0, jy_chongto DECIMAL(15,4) DEFAULT 0, jy_yongbup VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS js (
  js_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, js_saup VARCHAR(100) DEFAULT '', js_weibgu VARCHAR(100) DEFAULT '', js_chart VARCHAR(100) DEFAULT '', js_yuhyung VARCHAR(100) DEFAULT '', js_jinchal VARCHAR(100) DEFAULT '',
  js_ymd VARCHAR(100) DEFAULT '', js_dup DECIMAL(15,4) DEFAULT 0, js_dc VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS jn (
  jn_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, jn_saup VARCHAR(100) DEFAULT '', jn_weibgu VARCHAR(100) DEFAULT '', jn_chart VARCHAR(100) DEFAULT '', jn_yuhyung VARCHAR(100) DEFAULT '', jn_jinchal VARCHAR(100) DEFAULT '',
  jn_ymd VARCHAR(100) DEFAULT '', jn_dc VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS jc (
  jc_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, jc_saup VARCHAR(100) DEFAULT '', jc_weibgu VARCHAR(100) DEFAULT '', jc_chart VARCHAR(100) DEFAULT '', jc_yuhyung VARCHAR(100) DEFAULT '', jc_jinchal VARCHAR(100) DEFAULT '',
  jc_ymd VARCHAR(100) DEFAULT '', jc_dup DECIMAL(15,4) DEFAULT 0, jc_jydup DECIMAL(15,4) DEFAULT 0, jc_chgubun VARCHAR(100) DEFAULT '', jc_spgubun VARCHAR(100) DEFAULT '', jc_spcode VARCHAR(100) DEFAULT '',
  jc_dc VARCHAR(100) DEFAULT '', jc_chamgo TEXT
);
CREATE TABLE IF NOT EXISTS kb (
  kb_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, kb_saup VARCHAR(100) DEFAULT '', kb_weibgu VARCHAR(100) DEFAULT '', kb_chart VARCHAR(100) DEFAULT '', kb_yuhyung VARCHAR(100) DEFAULT '', kb_jinchal VARCHAR(100) DEFAULT '',
  kb_ymd VARCHAR(100) DEFAULT '', kb_dc VARCHAR(100) DEFAULT '', kb_gyobu VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS cjr LIKE jr;
CREATE TABLE IF NOT EXISTS cjy LIKE jy;
CREATE TABLE IF NOT EXISTS cjs LIKE js;
CREATE TABLE IF NOT EXISTS cjn LIKE jn;
CREATE TABLE IF NOT EXISTS cjc LIKE jc;
CREATE TABLE IF NOT EXISTS ckb LIKE kb;
CREATE TABLE IF NOT EXISTS sn (
  sn_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, sn_saup VARCHAR(100) DEFAULT '', sn_weibgu VARCHAR(100) DEFAULT '', sn_chart VARCHAR(100) DEFAULT '', sn_yuhyung VARCHAR(100) DEFAULT '', sn_jinchal VARCHAR(100) DEFAULT '',
  sn_jymd VARCHAR(100) DEFAULT '', sn_sunapgu VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS hhistory (
  hh_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, hh_chart VARCHAR(100) DEFAULT '', hh_ymd VARCHAR(100) DEFAULT '', hh_gubun VARCHAR(100) DEFAULT '', hh_memo TEXT
);
CREATE TABLE IF NOT EXISTS rvhis (
  rv_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, rv_saup VARCHAR(100) DEFAULT '', rv_chart VARCHAR(100) DEFAULT '', rv_ymd VARCHAR(100) DEFAULT '', rv_memo TEXT
);
CREATE TABLE IF NOT EXISTS rvinlist (
  rv_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, rv_saup VARCHAR(100) DEFAULT '', rv_chart VARCHAR(100) DEFAULT '', rv_ymd VARCHAR(100) DEFAULT '', rv_memo TEXT
);
CREATE TABLE IF NOT EXISTS rvlist (
  rv_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, rv_saup VARCHAR(100) DEFAULT '', rv_chart VARCHAR(100) DEFAULT '', rv_ymd VARCHAR(100) DEFAULT '', rv_memo TEXT
);
CREATE TABLE IF NOT EXISTS rvdis (
  rv_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, rv_saup VARCHAR(100) DEFAULT '', rv_chart VARCHAR(100) DEFAULT '', rv_ymd VARCHAR(100) DEFAULT '', rv_memo TEXT
);
CREATE TABLE IF NOT EXISTS rvref (
  rv_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, rv_saup VARCHAR(100) DEFAULT '', rv_chart VARCHAR(100) DEFAULT '', rv_ymd VARCHAR(100) DEFAULT '', rv_memo TEXT
);
CREATE TABLE IF NOT EXISTS rvtr (
  rv_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, rv_saup VARCHAR(100) DEFAULT '', rv_chart VARCHAR(100) DEFAULT '', rv_ymd VARCHAR(100) DEFAULT '', rv_memo TEXT
);
CREATE TABLE IF NOT EXISTS rvpr (
  rv_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, rv_saup VARCHAR(100) DEFAULT '', rv_chart VARCHAR(100) DEFAULT '', rv_ymd VARCHAR(100) DEFAULT '', rv_memo TEXT
);
CREATE TABLE IF NOT EXISTS infectlist (
  il_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, il_saup VARCHAR(100) DEFAULT '', il_chart VARCHAR(100) DEFAULT '', il_ymd VARCHAR(100) DEFAULT '', il_jinchal VARCHAR(100) DEFAULT '', il_skcode VARCHAR(100) DEFAULT '',
  il_memo TEXT
);
CREATE TABLE IF NOT EXISTS ssaad (
  aad_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, aad_itauto DECIMAL(15,4) DEFAULT 0, aad_ymd VARCHAR(100) DEFAULT '', aad_chart VARCHAR(100) DEFAULT '', aad_yuhyung VARCHAR(100) DEFAULT '', aad_suname VARCHAR(100) DEFAULT '',
  aad_check VARCHAR(100) DEFAULT '', aad_nai VARCHAR(100) DEFAULT '', aad_sex VARCHAR(100) DEFAULT '', aad_jumin VARCHAR(100) DEFAULT '', aad_jinchal VARCHAR(100) DEFAULT '', aad_tel VARCHAR(100) DEFAULT '',
  aad_bs VARCHAR(100) DEFAULT '', aad_juso TEXT, aad_ibymd VARCHAR(100) DEFAULT '', aad_jaeib VARCHAR(100) DEFAULT '', aad_teymd VARCHAR(100) DEFAULT '', aad_ilsu VARCHAR(100) DEFAULT '',
  aad_junymd1 VARCHAR(100) DEFAULT '', aad_junjin1 VARCHAR(100) DEFAULT '', aad_junymd2 VARCHAR(100) DEFAULT '', aad_junjin2 VARCHAR(100) DEFAULT '', aad_boname VARCHAR(100) DEFAULT '', aad_bojuso VARCHAR(100) DEFAULT '',
  aad_botel VARCHAR(100) DEFAULT '', aad_skcode1 VARCHAR(100) DEFAULT '', aad_skcode2 VARCHAR(100) DEFAULT '', aad_skcode3 VARCHAR(100) DEFAULT '', aad_skcode4 VARCHAR(100) DEFAULT '', aad_skmyung1 VARCHAR(100) DEFAULT '',
  aad_skmyung2 VARCHAR(100) DEFAULT '', aad_skmyung3 VARCHAR(100) DEFAULT '', aad_skmyung4 VARCHAR(100) DEFAULT '', aad_sucode1 VARCHAR(100) DEFAULT '', aad_sucode2 VARCHAR(100) DEFAULT '', aad_sumyung1 VARCHAR(100) DEFAULT '',
  aad_sumyung2 VARCHAR(100) DEFAULT '', aad_recov VARCHAR(100) DEFAULT '', aad_impro VARCHAR(100) DEFAULT '', aad_notimpro VARCHAR(100) DEFAULT '', aad_nottrea VARCHAR(100) DEFAULT '', aad_disagain VARCHAR(100) DEFAULT '',
  aad_dismori VARCHAR(100) DEFAULT '', aad_infehos VARCHAR(100) DEFAULT '', aad_post VARCHAR(100) DEFAULT '', aad_infeadmi VARCHAR(100) DEFAULT '', aad_under48 VARCHAR(100) DEFAULT '', aad_over48 VARCHAR(100) DEFAULT '',
  aad_neon VARCHAR(100) DEFAULT '', aad_mater VARCHAR(100) DEFAULT '', aad_within VARCHAR(100) DEFAULT '', aad_anest VARCHAR(100) DEFAULT '', aad_after VARCHAR(100) DEFAULT '', aad_autopsy VARCHAR(100) DEFAULT '',
  aad_yesno VARCHAR(100) DEFAULT '', aad_folymd VARCHAR(100) DEFAULT '', aad_recymd VARCHAR(100) DEFAULT '', aad_resi VARCHAR(100) DEFAULT '', aad_staff VARCHAR(100) DEFAULT '', aad_rra VARCHAR(100) DEFAULT '',
  aad_username VARCHAR(100) DEFAULT '', aad_etc1 VARCHAR(100) DEFAULT '', aad_etc2 VARCHAR(100) DEFAULT '', aad_etc3 VARCHAR(100) DEFAULT '', aad_etc4 VARCHAR(100) DEFAULT '', aad_etc5 VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS dntp (
  dntp_code VARCHAR(100) DEFAULT '', dntp_myung VARCHAR(100) DEFAULT '', dntp_dc VARCHAR(100) DEFAULT '', dntp_user VARCHAR(100) DEFAULT '', PRIMARY KEY (dntp_code)
);
CREATE TABLE IF NOT EXISTS hotkey (
  hot_id VARCHAR(100) DEFAULT '', hot_tab VARCHAR(100) DEFAULT '', hot_button VARCHAR(100) DEFAULT '', hot_hanbang VARCHAR(100) DEFAULT '', hot_gubun VARCHAR(100) DEFAULT '', hot_seq DECIMAL(15,4) DEFAULT 0,
  hot_chongtofix VARCHAR(100) DEFAULT '', hot_forecolor VARCHAR(100) DEFAULT '', hot_backcolor VARCHAR(100) DEFAULT '', hot_details VARCHAR(100) DEFAULT '', PRIMARY KEY (hot_id, hot_tab, hot_button, hot_hanbang)
);
CREATE TABLE IF NOT EXISTS hotkeylist (
  hotl_id VARCHAR(100) DEFAULT '', hotl_tab VARCHAR(100) DEFAULT '', hotl_button VARCHAR(100) DEFAULT '', hotl_hanbang VARCHAR(100) DEFAULT '', hotl_gubun VARCHAR(100) DEFAULT '', hotl_seq VARCHAR(100) DEFAULT '',
  hotl_code VARCHAR(100) DEFAULT '', hotl_myung VARCHAR(100) DEFAULT '', hotl_engmyung VARCHAR(100) DEFAULT '', hotl_gu VARCHAR(100) DEFAULT '', hotl_wecode VARCHAR(100) DEFAULT '', hotl_ilto DECIMAL(15,4) DEFAULT 0,
  hotl_haesu DECIMAL(15,4) DEFAULT 0, hotl_chongto DECIMAL(15,4) DEFAULT 0, hotl_yongbup VARCHAR(100) DEFAULT '', hotl_chamgo TEXT, hotl_chim VARCHAR(100) DEFAULT '', hotl_hyul1 VARCHAR(100) DEFAULT '',
  hotl_hyul2 VARCHAR(100) DEFAULT '', hotl_hyul3 VARCHAR(100) DEFAULT '', hotl_onedose VARCHAR(100) DEFAULT '', hotl_interval VARCHAR(100) DEFAULT '', hotl_maxhaesu VARCHAR(100) DEFAULT '', hotl_junyong VARCHAR(100) DEFAULT '',
  hotl_jgubun VARCHAR(100) DEFAULT '', hotl_chongtofix VARCHAR(100) DEFAULT '', PRIMARY KEY (hotl_id, hotl_tab, hotl_button, hotl_hanbang, hotl_seq)
);

USE cs2002;
CREATE TABLE IF NOT EXISTS wsrec (
  id INT NOT NULL PRIMARY KEY,
  DBDir VARCHAR(40), JinryoDir VARCHAR(40), MisDir VARCHAR(40), ChartImgDir VARCHAR(255), HosName VARCHAR(100), EncKey VARCHAR(100),
  Local VARCHAR(10), Yewe VARCHAR(10), Gigan VARCHAR(10), GanhoGubun VARCHAR(10), JuyoKwamok VARCHAR(10), RollprtSet VARCHAR(60),
  NewByEntry VARCHAR(10), YoungsuPrtProg VARCHAR(10), ByungAllPrt VARCHAR(10), JungmyungPrt VARCHAR(10), ARinterlockP VARCHAR(10),
  preCheckMethod VARCHAR(10), preCheckSite VARCHAR(10),
  Setup4 VARCHAR(100), Setup18 VARCHAR(100), Setup30 VARCHAR(100), Setup40 VARCHAR(100), Setup44 VARCHAR(100), Setup45 VARCHAR(100), Setup46 VARCHAR(100), Setup47 VARCHAR(100),
  Setup48 VARCHAR(100), Setup49 VARCHAR(100), Setup60 VARCHAR(100), Setup64 VARCHAR(100), Setup71 VARCHAR(100), Setup74 VARCHAR(100), Setup78 VARCHAR(100), Setup84 VARCHAR(100),
  Setup86 VARCHAR(100), Setup91 VARCHAR(100), Setup104 VARCHAR(100), Setup110 VARCHAR(100), Setup111 VARCHAR(100), Setup119 VARCHAR(100), Setup122 VARCHAR(100), Setup146 VARCHAR(100),
  Setup148 VARCHAR(100), Setup153 VARCHAR(100), Setup179 VARCHAR(100), Setup191 VARCHAR(100), Setup194 VARCHAR(100), Setup199 VARCHAR(100), Setup202 VARCHAR(100), Setup203 VARCHAR(100),
  Setup211 VARCHAR(100), Setup229 VARCHAR(100), Setup238 VARCHAR(100), Setup251 VARCHAR(100),
  HanLocalYn VARCHAR(1), HanbangYn VARCHAR(1), UseReading VARCHAR(1), UseEMR VARCHAR(1), UseCommonForm VARCHAR(1), TitleInfoSetting VARCHAR(1),
  AutoRegist VARCHAR(1), preCheckUsing VARCHAR(1), preCheckSelect VARCHAR(1), PassYn VARCHAR(1), ttsYn VARCHAR(1)
);
CREATE TABLE IF NOT EXISTS wksrec (
  saup VARCHAR(100) DEFAULT '', SangHo VARCHAR(100) DEFAULT '', Yoyangno VARCHAR(100) DEFAULT '', kSetup4 VARCHAR(100) DEFAULT '', kSetup10 VARCHAR(100) DEFAULT '', kSetup28 VARCHAR(100) DEFAULT '',
  PRIMARY KEY (saup)
);
-- One row per user; the rights are '1' when granted (AuthChk and the screens read them), user_readingauth '9' reads every record.
CREATE TABLE IF NOT EXISTS member (
  user_id VARCHAR(100) DEFAULT '', user_name VARCHAR(100) DEFAULT '', user_sign LONGTEXT, user_bu VARCHAR(100) DEFAULT '', user_pass VARCHAR(100) DEFAULT '', user_aSelect VARCHAR(100) DEFAULT '',
  user_aInsert VARCHAR(100) DEFAULT '', user_aUpdate VARCHAR(100) DEFAULT '', user_aDelete VARCHAR(100) DEFAULT '', user_aPrint VARCHAR(100) DEFAULT '', user_ReadingAuth VARCHAR(100) DEFAULT '', PRIMARY KEY (user_id)
);
CREATE TABLE IF NOT EXISTS baselist (
  bl_gubun VARCHAR(100) DEFAULT '', bl_code VARCHAR(100) DEFAULT '', bl_myung VARCHAR(100) DEFAULT '', PRIMARY KEY (bl_gubun, bl_code)
);
CREATE TABLE IF NOT EXISTS codemyung (
  cm_gubun VARCHAR(100) DEFAULT '', cm_code VARCHAR(100) DEFAULT '', cm_myung VARCHAR(100) DEFAULT '', PRIMARY KEY (cm_gubun, cm_code)
);
CREATE TABLE IF NOT EXISTS holiday (
  hd_ymd VARCHAR(100) DEFAULT '', hd_myung VARCHAR(100) DEFAULT '', PRIMARY KEY (hd_ymd)
);
CREATE TABLE IF NOT EXISTS doctor (
  doctor_code VARCHAR(100) DEFAULT '', doctor_ymd VARCHAR(100) DEFAULT '', doctor_myung VARCHAR(100) DEFAULT '', doctor_name VARCHAR(100) DEFAULT '', doctor_kwamok VARCHAR(100) DEFAULT '', doctor_saup VARCHAR(100) DEFAULT '',
  doctor_meonheo VARCHAR(100) DEFAULT '', doctor_jungji VARCHAR(100) DEFAULT '', doctor_etc3 VARCHAR(100) DEFAULT '', PRIMARY KEY (doctor_code, doctor_ymd)
);
CREATE TABLE IF NOT EXISTS wj (
  wj_chart VARCHAR(100) DEFAULT '', wj_suname VARCHAR(100) DEFAULT '', wj_sex VARCHAR(100) DEFAULT '', wj_birthday VARCHAR(100) DEFAULT '', wj_jumin VARCHAR(100) DEFAULT '', wj_juso TEXT,
  wj_bunji VARCHAR(100) DEFAULT '', wj_hptel VARCHAR(100) DEFAULT '', wj_tel VARCHAR(100) DEFAULT '', wj_chamgo TEXT, wj_rtf TEXT, wj_logauto DECIMAL(15,4) DEFAULT 0,
  PRIMARY KEY (wj_chart)
);
CREATE TABLE IF NOT EXISTS wjlog (
  wl_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, wl_kind VARCHAR(100) DEFAULT '', wl_id VARCHAR(100) DEFAULT '', wl_pgname VARCHAR(100) DEFAULT '', wl_time VARCHAR(100) DEFAULT '', wl_chart VARCHAR(100) DEFAULT '',
  wl_chamgo TEXT
);
CREATE TABLE IF NOT EXISTS wjbunryu (
  wjb_chart VARCHAR(100) DEFAULT '', wjb_code VARCHAR(100) DEFAULT '', wjb_myung VARCHAR(100) DEFAULT '', wjb_memo TEXT, wjb_popup VARCHAR(100) DEFAULT '', wjb_symd VARCHAR(100) DEFAULT '',
  wjb_eymd VARCHAR(100) DEFAULT '', PRIMARY KEY (wjb_chart, wjb_code)
);
CREATE TABLE IF NOT EXISTS bohoja (
  bo_chart VARCHAR(100) DEFAULT '', bo_seq VARCHAR(100) DEFAULT '', bo_name VARCHAR(100) DEFAULT '', bo_kwange VARCHAR(100) DEFAULT '', bo_tel VARCHAR(100) DEFAULT '', PRIMARY KEY (bo_chart, bo_seq)
);
CREATE TABLE IF NOT EXISTS reading (
  rd_id VARCHAR(100) DEFAULT '', rd_chart VARCHAR(100) DEFAULT '', rd_symd VARCHAR(100) DEFAULT '', rd_eymd VARCHAR(100) DEFAULT '', PRIMARY KEY (rd_id, rd_chart, rd_symd)
);
CREATE TABLE IF NOT EXISTS pstatus (
  ps_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, ps_chart VARCHAR(100) DEFAULT '', ps_saup VARCHAR(100) DEFAULT '', ps_weibgu VARCHAR(100) DEFAULT '', ps_kind VARCHAR(100) DEFAULT '', ps_msg TEXT,
  ps_symd VARCHAR(100) DEFAULT '', ps_eymd VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS loginlog (
  ll_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, ll_id VARCHAR(100) DEFAULT '', ll_pgname VARCHAR(100) DEFAULT '', ll_intime VARCHAR(100) DEFAULT '', ll_outtime VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS loginacclog (
  lal_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, lal_time VARCHAR(100) DEFAULT '', lal_id VARCHAR(100) DEFAULT '', lal_name VARCHAR(100) DEFAULT '', lal_logauto DECIMAL(15,4) DEFAULT 0, lal_screen VARCHAR(100) DEFAULT '',
  lal_kind VARCHAR(100) DEFAULT '', lal_action VARCHAR(100) DEFAULT '', lal_chart VARCHAR(100) DEFAULT '', lal_suname VARCHAR(100) DEFAULT '', lal_gender VARCHAR(100) DEFAULT '', lal_birthday VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS it (
  it_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, it_chart VARCHAR(100) DEFAULT '', it_ibymd VARCHAR(100) DEFAULT '', it_ibtime VARCHAR(100) DEFAULT '', it_ibload VARCHAR(100) DEFAULT '', it_doload VARCHAR(100) DEFAULT '',
  it_teymd VARCHAR(100) DEFAULT '', it_jinchal VARCHAR(100) DEFAULT '', it_gongsang VARCHAR(100) DEFAULT '', it_suname VARCHAR(100) DEFAULT '', it_sex VARCHAR(100) DEFAULT '', it_birthday VARCHAR(100) DEFAULT '',
  it_chojae VARCHAR(100) DEFAULT '', it_gubun VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS ich (
  ch_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, ch_itauto DECIMAL(15,4) DEFAULT 0, ch_saup VARCHAR(100) DEFAULT '', ch_chart VARCHAR(100) DEFAULT '', ch_ibymd VARCHAR(100) DEFAULT '', ch_startymd VARCHAR(100) DEFAULT '',
  ch_endymd VARCHAR(100) DEFAULT '', ch_yuhyung VARCHAR(100) DEFAULT '', ch_kwamok VARCHAR(100) DEFAULT '', ch_gubun VARCHAR(100) DEFAULT '', ch_jabo VARCHAR(100) DEFAULT '', ch_etc2 VARCHAR(100) DEFAULT '',
  ch_etc4 VARCHAR(100) DEFAULT '', ch_etc5 VARCHAR(100) DEFAULT '', ch_etc7 VARCHAR(100) DEFAULT '', ch_etc9 VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS bsh (
  bsh_itauto DECIMAL(15,4) DEFAULT 0, bsh_chart VARCHAR(100) DEFAULT '', bsh_ibymd VARCHAR(100) DEFAULT '', bsh_ymd VARCHAR(100) DEFAULT '', bsh_jinchal VARCHAR(100) DEFAULT '', bsh_bscode VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS bh (
  bh_chart VARCHAR(100) DEFAULT '', bh_chymd VARCHAR(100) DEFAULT '', bh_yuhyung VARCHAR(100) DEFAULT '', bh_piboname VARCHAR(100) DEFAULT '', bh_etc2 VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS jd (
  jd_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, jd_saup VARCHAR(100) DEFAULT '', jd_chart VARCHAR(100) DEFAULT '', jd_ymd VARCHAR(100) DEFAULT '', jd_time VARCHAR(100) DEFAULT '', jd_yuhyung VARCHAR(100) DEFAULT '',
  jd_jinchal VARCHAR(100) DEFAULT '', jd_chojae VARCHAR(100) DEFAULT '', jd_chojae1 VARCHAR(100) DEFAULT '', jd_check VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS jsd (
  jsd_saup VARCHAR(100) DEFAULT '', jsd_ymd VARCHAR(100) DEFAULT '', jsd_gubun VARCHAR(100) DEFAULT '', jsd_chk VARCHAR(100) DEFAULT '', jsd_time VARCHAR(100) DEFAULT '', jsd_chart VARCHAR(100) DEFAULT '',
  jsd_yuhyung VARCHAR(100) DEFAULT '', jsd_jongbl VARCHAR(100) DEFAULT '', jsd_jinchal VARCHAR(100) DEFAULT '', jsd_suname VARCHAR(100) DEFAULT '', jsd_jumin VARCHAR(100) DEFAULT '', jsd_sex VARCHAR(100) DEFAULT '',
  jsd_nai VARCHAR(100) DEFAULT '', jsd_etc1 VARCHAR(100) DEFAULT '', jsd_etc2 VARCHAR(100) DEFAULT '', jsd_etc3 VARCHAR(100) DEFAULT '', PRIMARY KEY (jsd_saup, jsd_ymd, jsd_gubun, jsd_chart)
);
CREATE TABLE IF NOT EXISTS progressnote (
  prog_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, prog_saup VARCHAR(100) DEFAULT '', prog_weibgu VARCHAR(100) DEFAULT '', prog_chart VARCHAR(100) DEFAULT '', prog_yuhyung VARCHAR(100) DEFAULT '', prog_jinchal VARCHAR(100) DEFAULT '',
  prog_ymd VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS tts (
  tts_time VARCHAR(100) DEFAULT '', tts_chart VARCHAR(100) DEFAULT '', tts_suname VARCHAR(100) DEFAULT '', tts_ymd VARCHAR(100) DEFAULT '', tts_jinchal VARCHAR(100) DEFAULT '', PRIMARY KEY (tts_time)
);
CREATE TABLE IF NOT EXISTS foodstaff (
  fs_gubun VARCHAR(100) DEFAULT '', fs_saup VARCHAR(100) DEFAULT '', fs_ymd VARCHAR(100) DEFAULT '', fs_etc5 VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS po (
  po_chart VARCHAR(100) DEFAULT '', po_ibymd VARCHAR(100) DEFAULT '', po_ymd VARCHAR(100) DEFAULT '', po_susulymd VARCHAR(100) DEFAULT '', po_remark TEXT, po_operation TEXT
);
CREATE TABLE IF NOT EXISTS sjc (
  sjc_index VARCHAR(100) DEFAULT '', sjc_chart VARCHAR(100) DEFAULT '', sjc_jc TEXT, sjc_rtf TEXT, sjc_etc1 VARCHAR(100) DEFAULT '', sjc_etc2 VARCHAR(100) DEFAULT '',
  sjc_etc3 VARCHAR(100) DEFAULT '', PRIMARY KEY (sjc_index, sjc_chart)
);
CREATE TABLE IF NOT EXISTS hsjc LIKE sjc;
CREATE TABLE IF NOT EXISTS nmessage2 (
  msg2_ymd VARCHAR(100) DEFAULT '', msg2_jumin VARCHAR(100) DEFAULT '', msg2_saup VARCHAR(100) DEFAULT '', msg2_suname VARCHAR(100) DEFAULT '', msg2_jinchal VARCHAR(100) DEFAULT '', msg2_etc41 TEXT
);
CREATE TABLE IF NOT EXISTS kt (
  kt_code VARCHAR(100) DEFAULT '', kt_myung VARCHAR(100) DEFAULT '', kt_kita VARCHAR(100) DEFAULT '', PRIMARY KEY (kt_code)
);
CREATE TABLE IF NOT EXISTS hkt LIKE kt;
CREATE TABLE IF NOT EXISTS sk (
  sk_code VARCHAR(100) DEFAULT '', sk_ymd VARCHAR(100) DEFAULT '', sk_kormyung VARCHAR(100) DEFAULT '', sk_engmyung VARCHAR(100) DEFAULT '', sk_jusangbul VARCHAR(100) DEFAULT '', PRIMARY KEY (sk_code, sk_ymd)
);
CREATE TABLE IF NOT EXISTS hsk LIKE sk;
CREATE TABLE IF NOT EXISTS sknames (
  skn_code VARCHAR(100) DEFAULT '', skn_ymd VARCHAR(100) DEFAULT '', skn_ilyun DECIMAL(15,4) DEFAULT 0, skn_kormyung VARCHAR(100) DEFAULT '', skn_engmyung VARCHAR(100) DEFAULT '', PRIMARY KEY (skn_code, skn_ymd, skn_ilyun)
);
CREATE TABLE IF NOT EXISTS yj (ys_code VARCHAR(100) DEFAULT '', jk_ymd VARCHAR(100) DEFAULT '', jk_kormyung VARCHAR(100) DEFAULT '', PRIMARY KEY (ys_code, jk_ymd));
CREATE TABLE IF NOT EXISTS hyj LIKE yj;
CREATE TABLE IF NOT EXISTS mc (
  mc_code VARCHAR(100) DEFAULT '', mc_myung VARCHAR(100) DEFAULT '', mc_hmcode VARCHAR(100) DEFAULT '', mc_jungji VARCHAR(100) DEFAULT '', mc_etc5 VARCHAR(100) DEFAULT '', PRIMARY KEY (mc_code)
);
CREATE TABLE IF NOT EXISTS hmc LIKE mc;
CREATE TABLE IF NOT EXISTS br (
  br_code VARCHAR(100) DEFAULT '', br_myung VARCHAR(100) DEFAULT '', PRIMARY KEY (br_code)
);
CREATE TABLE IF NOT EXISTS hyul (
  hy_code VARCHAR(100) DEFAULT '', hy_myung VARCHAR(100) DEFAULT '', PRIMARY KEY (hy_code)
);
CREATE TABLE IF NOT EXISTS pt (
  pt_post VARCHAR(100) DEFAULT '', pt_myung VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS setup (
  su_kwamok VARCHAR(100) DEFAULT '', su_no VARCHAR(100) DEFAULT '', su_image LONGTEXT, PRIMARY KEY (su_kwamok, su_no)
);
CREATE TABLE IF NOT EXISTS kc (
  kc_chart VARCHAR(100) DEFAULT '', kc_ymd VARCHAR(100) DEFAULT '', kc_height VARCHAR(100) DEFAULT '', kc_weight VARCHAR(100) DEFAULT '', kc_head VARCHAR(100) DEFAULT '', PRIMARY KEY (kc_chart, kc_ymd)
);
CREATE TABLE IF NOT EXISTS growthtable (
  grow_gubun VARCHAR(100) DEFAULT '', grow_sex VARCHAR(100) DEFAULT '', grow_value1 DECIMAL(15,4) DEFAULT 0, grow_value2 DECIMAL(15,4) DEFAULT 0, grow_1st DECIMAL(15,4) DEFAULT 0, grow_3rd DECIMAL(15,4) DEFAULT 0,
  grow_5th DECIMAL(15,4) DEFAULT 0, grow_10th DECIMAL(15,4) DEFAULT 0, grow_15th DECIMAL(15,4) DEFAULT 0, grow_25th DECIMAL(15,4) DEFAULT 0, grow_50th DECIMAL(15,4) DEFAULT 0, grow_75th DECIMAL(15,4) DEFAULT 0,
  grow_85th DECIMAL(15,4) DEFAULT 0, grow_90th DECIMAL(15,4) DEFAULT 0, grow_95th DECIMAL(15,4) DEFAULT 0, grow_97th DECIMAL(15,4) DEFAULT 0, grow_99th DECIMAL(15,4) DEFAULT 0
);
CREATE TABLE IF NOT EXISTS inroll (
  ir_ymd VARCHAR(100) DEFAULT '', ir_ilyun DECIMAL(15,4) DEFAULT 0, ir_dup DECIMAL(15,4) DEFAULT 0, ir_saup VARCHAR(100) DEFAULT '', ir_weibgu VARCHAR(100) DEFAULT '', ir_chart VARCHAR(100) DEFAULT '',
  ir_yuhyung VARCHAR(100) DEFAULT '', ir_jinchal VARCHAR(100) DEFAULT '', PRIMARY KEY (ir_ymd, ir_ilyun)
);
CREATE TABLE IF NOT EXISTS odr (
  or_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, or_saup VARCHAR(100) DEFAULT '', or_chart VARCHAR(100) DEFAULT '', or_ibymd VARCHAR(100) DEFAULT '', or_ymd VARCHAR(100) DEFAULT '', or_eymd VARCHAR(100) DEFAULT '',
  or_gubun VARCHAR(100) DEFAULT '', or_dup DECIMAL(15,4) DEFAULT 0, or_code VARCHAR(100) DEFAULT '', or_myung VARCHAR(100) DEFAULT '', or_ilto DECIMAL(15,4) DEFAULT 0, or_haesu DECIMAL(15,4) DEFAULT 0,
  or_chongto DECIMAL(15,4) DEFAULT 0, or_yongbup VARCHAR(100) DEFAULT '', or_chamgo TEXT, or_hcode VARCHAR(100) DEFAULT '', or_mcode VARCHAR(100) DEFAULT '', or_username VARCHAR(100) DEFAULT '',
  or_dc VARCHAR(100) DEFAULT '', or_indate VARCHAR(100) DEFAULT '', or_update VARCHAR(100) DEFAULT '', or_dcdate VARCHAR(100) DEFAULT '', or_upuser VARCHAR(100) DEFAULT '', or_dcuser VARCHAR(100) DEFAULT '',
  or_insign VARCHAR(100) DEFAULT '', or_upsign VARCHAR(100) DEFAULT '', or_dcsign VARCHAR(100) DEFAULT '', or_incert VARCHAR(100) DEFAULT '', or_upcert VARCHAR(100) DEFAULT '', or_dccert VARCHAR(100) DEFAULT '',
  or_etc1 VARCHAR(100) DEFAULT '', or_etc2 VARCHAR(100) DEFAULT '', or_etc3 VARCHAR(100) DEFAULT '', or_etc4 VARCHAR(100) DEFAULT '', or_etc5 VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS addorder (
  ad_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, ad_index VARCHAR(100) DEFAULT '', ad_chart VARCHAR(100) DEFAULT '', ad_ymd VARCHAR(100) DEFAULT '', ad_bscode VARCHAR(100) DEFAULT '', ad_jinchal VARCHAR(100) DEFAULT '',
  ad_chk VARCHAR(100) DEFAULT '', ad_time VARCHAR(100) DEFAULT '', ad_suname VARCHAR(100) DEFAULT '', ad_username VARCHAR(100) DEFAULT '', ad_message TEXT, ad_dc VARCHAR(100) DEFAULT '',
  ad_indate VARCHAR(100) DEFAULT '', ad_dcdate VARCHAR(100) DEFAULT '', ad_dcuser VARCHAR(100) DEFAULT '', ad_etc1 VARCHAR(100) DEFAULT '', ad_etc2 VARCHAR(100) DEFAULT '', ad_etc3 VARCHAR(100) DEFAULT '',
  ad_etc4 VARCHAR(100) DEFAULT '', ad_etc5 VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS vs (
  vs_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, vs_saup VARCHAR(100) DEFAULT '', vs_chart VARCHAR(100) DEFAULT '', vs_yuhyung VARCHAR(100) DEFAULT '', vs_jinchal VARCHAR(100) DEFAULT '', vs_ymd VARCHAR(100) DEFAULT '',
  vs_time VARCHAR(100) DEFAULT '', vs_ibymd VARCHAR(100) DEFAULT '', vs_teymd VARCHAR(100) DEFAULT '', vs_weymd VARCHAR(100) DEFAULT '', vs_bscode VARCHAR(100) DEFAULT '', vs_suname VARCHAR(100) DEFAULT '',
  vs_shift VARCHAR(100) DEFAULT '', vs_nurse VARCHAR(100) DEFAULT '', vs_dc VARCHAR(100) DEFAULT '', vs_dccert VARCHAR(100) DEFAULT '', vs_dcdate VARCHAR(100) DEFAULT '', vs_dcuser VARCHAR(100) DEFAULT '',
  vs_incert VARCHAR(100) DEFAULT '', vs_indate VARCHAR(100) DEFAULT '', vs_upcert VARCHAR(100) DEFAULT '', vs_update VARCHAR(100) DEFAULT '', vs_upuser VARCHAR(100) DEFAULT '', vs_username VARCHAR(100) DEFAULT '',
  vs_hulap1 VARCHAR(100) DEFAULT '', vs_hulap2 VARCHAR(100) DEFAULT '', vs_maekbak VARCHAR(100) DEFAULT '', vs_hohup VARCHAR(100) DEFAULT '', vs_cheon VARCHAR(100) DEFAULT '', vs_spo2 VARCHAR(100) DEFAULT '',
  vs_glucose VARCHAR(100) DEFAULT '', vs_height VARCHAR(100) DEFAULT '', vs_weight VARCHAR(100) DEFAULT '', vs_bmi VARCHAR(100) DEFAULT '', vs_blood VARCHAR(100) DEFAULT '', vs_intake VARCHAR(100) DEFAULT '',
  vs_fluids VARCHAR(100) DEFAULT '', vs_urine VARCHAR(100) DEFAULT '', vs_stools VARCHAR(100) DEFAULT '', vs_vomitus VARCHAR(100) DEFAULT '', vs_drainage VARCHAR(100) DEFAULT '', vs_aspiration VARCHAR(100) DEFAULT '',
  vs_etc1 VARCHAR(100) DEFAULT '', vs_etc2 VARCHAR(100) DEFAULT '', vs_etc3 VARCHAR(100) DEFAULT '', vs_etc4 VARCHAR(100) DEFAULT '', vs_etc5 VARCHAR(100) DEFAULT '', vs_etc6 VARCHAR(100) DEFAULT '',
  vs_etc7 VARCHAR(100) DEFAULT '', vs_etc8 VARCHAR(100) DEFAULT '', vs_etc9 VARCHAR(100) DEFAULT '', vs_etc10 VARCHAR(100) DEFAULT ''
);
-- Fixed tables the screens create from their templates on first use; made here too so that a query before that finds them.
CREATE TABLE IF NOT EXISTS ssaad LIKE cstemplate.ssaad;
CREATE TABLE IF NOT EXISTS dntp LIKE cstemplate.dntp;
CREATE TABLE IF NOT EXISTS hotkey LIKE cstemplate.hotkey;
CREATE TABLE IF NOT EXISTS hotkeylist LIKE cstemplate.hotkeylist;
CREATE TABLE IF NOT EXISTS infectlist LIKE cstemplate.infectlist;

USE cs2002;
-- The certificate forms the 제증명 list offers (pelnodexControls.UserCertificateList).
CREATE TABLE IF NOT EXISTS certform (cf_code VARCHAR(10) NOT NULL PRIMARY KEY, cf_name VARCHAR(100));

USE cs2002;
-- The change history the saves of the records leave, one row per entry, change or cancel (<p>_action 입력/수정/삭제, by
-- <p>_user at <p>_uptime yyyyMMddHHmmss, of the record of date <p>_ymd); read by the tabs of 진료수정이력조회.
CREATE TABLE IF NOT EXISTS jinryohis (
  jh_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, jh_chart VARCHAR(100) DEFAULT '', jh_ymd VARCHAR(100) DEFAULT '', jh_weibgu VARCHAR(100) DEFAULT '', jh_gubun VARCHAR(100) DEFAULT '',
  jh_code VARCHAR(100) DEFAULT '', jh_myung VARCHAR(100) DEFAULT '', jh_memo TEXT, jh_action VARCHAR(100) DEFAULT '', jh_user VARCHAR(100) DEFAULT '', jh_uptime VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS tuyakhis (
  ty_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, ty_chart VARCHAR(100) DEFAULT '', ty_ymd VARCHAR(100) DEFAULT '', ty_time VARCHAR(100) DEFAULT '', ty_code VARCHAR(100) DEFAULT '',
  ty_myung VARCHAR(100) DEFAULT '', ty_memo TEXT, ty_action VARCHAR(100) DEFAULT '', ty_user VARCHAR(100) DEFAULT '', ty_uptime VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS proghis (
  ph_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, ph_chart VARCHAR(100) DEFAULT '', ph_gubun VARCHAR(100) DEFAULT '', ph_ymd VARCHAR(100) DEFAULT '', ph_memo TEXT,
  ph_action VARCHAR(100) DEFAULT '', ph_user VARCHAR(100) DEFAULT '', ph_uptime VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS ganhohis (
  gh_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, gh_chart VARCHAR(100) DEFAULT '', gh_ymd VARCHAR(100) DEFAULT '', gh_time VARCHAR(100) DEFAULT '', gh_memo TEXT,
  gh_action VARCHAR(100) DEFAULT '', gh_user VARCHAR(100) DEFAULT '', gh_uptime VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS fchis (
  fc_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, fc_chart VARCHAR(100) DEFAULT '', fc_ymd VARCHAR(100) DEFAULT '', fc_item VARCHAR(100) DEFAULT '', fc_memo TEXT,
  fc_action VARCHAR(100) DEFAULT '', fc_user VARCHAR(100) DEFAULT '', fc_uptime VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS formhis (
  fh_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, fh_chart VARCHAR(100) DEFAULT '', fh_ymd VARCHAR(100) DEFAULT '', fh_code VARCHAR(100) DEFAULT '', fh_myung VARCHAR(100) DEFAULT '',
  fh_memo TEXT, fh_action VARCHAR(100) DEFAULT '', fh_user VARCHAR(100) DEFAULT '', fh_uptime VARCHAR(100) DEFAULT ''
);
USE cs2002;
-- The saved column order of a spread (pelnodexControls.cls스프레드칼럼수정), by user and spread.
CREATE TABLE IF NOT EXISTS spreadcol (sc_id VARCHAR(100) NOT NULL DEFAULT '', sc_key VARCHAR(200) NOT NULL DEFAULT '', sc_seq INT NOT NULL DEFAULT 0,
  sc_column VARCHAR(100) DEFAULT '', PRIMARY KEY (sc_id, sc_key, sc_seq));
-- The diagnosis code of a visit's diagnosis row (the admission record's diagnosis pick reads it).
ALTER TABLE cstemplate.js ADD COLUMN IF NOT EXISTS js_skcode VARCHAR(100) DEFAULT '';
-- The patients the review calculation (cspCalculate.dll) was given: rvinlist inpatients, rvlist outpatients.
ALTER TABLE cstemplate.rvinlist ADD COLUMN IF NOT EXISTS rv_weibgu VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_yuhyung VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS rv_jinchal VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_suname VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_ibymd VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS rv_teymd VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_symd VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_eymd VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS rv_hanbang VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_time VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.rvlist ADD COLUMN IF NOT EXISTS rv_weibgu VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_yuhyung VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS rv_jinchal VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_suname VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_ibymd VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS rv_teymd VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_symd VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_eymd VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS rv_hanbang VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS rv_time VARCHAR(100) DEFAULT '';
USE cs2002;
CREATE TABLE IF NOT EXISTS inputtab (
  it_seq INT NOT NULL DEFAULT 0, it_name VARCHAR(100) NOT NULL DEFAULT '', PRIMARY KEY (it_name)
);
CREATE TABLE IF NOT EXISTS inputhistory (
  ih_chart VARCHAR(100) NOT NULL DEFAULT '', ih_ymd VARCHAR(100) NOT NULL DEFAULT '', ih_tab VARCHAR(100) NOT NULL DEFAULT '', ih_text TEXT,
  ih_user VARCHAR(100) DEFAULT '', PRIMARY KEY (ih_chart, ih_ymd, ih_tab)
);
USE cs2002;
-- The order codes the hotkey editor reads (ys western, hys Korean medicine) and the users' herbal (첩약) sets.
CREATE TABLE IF NOT EXISTS ys (
  ys_code VARCHAR(100) DEFAULT '', ys_kormyung VARCHAR(100) DEFAULT '', ys_gu VARCHAR(100) DEFAULT '', ys_yewe VARCHAR(100) DEFAULT '', ys_ilto DECIMAL(15,4) DEFAULT 1,
  ys_haesu DECIMAL(15,4) DEFAULT 1, ys_chongto DECIMAL(15,4) DEFAULT 1, ys_yongbup VARCHAR(100) DEFAULT '', ys_jobang VARCHAR(100) DEFAULT '', ys_jungji VARCHAR(100) DEFAULT '', PRIMARY KEY (ys_code)
);
CREATE TABLE IF NOT EXISTS hys LIKE ys;
CREATE TABLE IF NOT EXISTS hchoep (
  hc_id VARCHAR(100) DEFAULT '', hc_code VARCHAR(100) DEFAULT '', hc_myung VARCHAR(100) DEFAULT '', PRIMARY KEY (hc_id, hc_code)
);
-- A button's diagnoses and orders are numbered apart (hotl_seq 1..n each), so the kind belongs to the key; the number sorts as a number.
ALTER TABLE cstemplate.hotkeylist MODIFY hotl_seq INT DEFAULT 0, DROP PRIMARY KEY, ADD PRIMARY KEY (hotl_id, hotl_tab, hotl_button, hotl_hanbang, hotl_gubun, hotl_seq);
ALTER TABLE cs2002.hotkeylist MODIFY hotl_seq INT DEFAULT 0, DROP PRIMARY KEY, ADD PRIMARY KEY (hotl_id, hotl_tab, hotl_button, hotl_hanbang, hotl_gubun, hotl_seq);
-- sC
USE cs2002;
-- The nursing and record panels the consultation screens embed (ComPublic.frmDoctorRecords, frmNurseRecords2, frmTreatment,
-- frmPTresult, frmFoods, frmSymptom, frmPsyList, frmInsulinData, frmTsProg); frmVital, frmIOSheet and frmTPR use vs.
ALTER TABLE progressnote ADD COLUMN IF NOT EXISTS prog_gubun VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS prog_memo TEXT, ADD COLUMN IF NOT EXISTS prog_user VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS prog_indate VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS prog_update VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS prog_dc VARCHAR(100) DEFAULT '';
CREATE TABLE IF NOT EXISTS nurserecord (
  nr_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, nr_chart VARCHAR(100) DEFAULT '', nr_ymd VARCHAR(100) DEFAULT '', nr_time VARCHAR(100) DEFAULT '', nr_weibgu VARCHAR(100) DEFAULT '',
  nr_memo TEXT, nr_user VARCHAR(100) DEFAULT '', nr_indate VARCHAR(100) DEFAULT '', nr_dc VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS ptresult (
  pr_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, pr_saup VARCHAR(100) DEFAULT '', pr_chart VARCHAR(100) DEFAULT '', pr_ymd VARCHAR(100) DEFAULT '', pr_memo TEXT,
  pr_user VARCHAR(100) DEFAULT '', pr_indate VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS foods (
  fd_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, fd_saup VARCHAR(100) DEFAULT '', fd_chart VARCHAR(100) DEFAULT '', fd_ymd VARCHAR(100) DEFAULT '', fd_kind VARCHAR(100) DEFAULT '',
  fd_memo TEXT, fd_user VARCHAR(100) DEFAULT '', fd_indate VARCHAR(100) DEFAULT '', fd_dc VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS symptom (
  sy_code VARCHAR(100) NOT NULL DEFAULT '', sy_myung VARCHAR(200) DEFAULT '', sy_seq INT DEFAULT 0, PRIMARY KEY (sy_code)
);
CREATE TABLE IF NOT EXISTS psylist (
  ps_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, ps_saup VARCHAR(100) DEFAULT '', ps_chart VARCHAR(100) DEFAULT '', ps_ymd VARCHAR(100) DEFAULT '', ps_kind VARCHAR(100) DEFAULT '',
  ps_memo TEXT, ps_user VARCHAR(100) DEFAULT '', ps_indate VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS insulin (
  ins_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, ins_saup VARCHAR(100) DEFAULT '', ins_chart VARCHAR(100) DEFAULT '', ins_ibymd VARCHAR(100) DEFAULT '', ins_ymd VARCHAR(100) DEFAULT '',
  ins_eymd VARCHAR(100) DEFAULT '', ins_gubun VARCHAR(100) DEFAULT '', ins_dup DECIMAL(15,4) DEFAULT 0, ins_code VARCHAR(100) DEFAULT '', ins_myung VARCHAR(100) DEFAULT '',
  ins_ilto DECIMAL(15,4) DEFAULT 0, ins_haesu DECIMAL(15,4) DEFAULT 0, ins_chongto DECIMAL(15,4) DEFAULT 0, ins_yongbup VARCHAR(100) DEFAULT '', ins_username VARCHAR(100) DEFAULT '',
  ins_dc VARCHAR(100) DEFAULT '', ins_indate VARCHAR(100) DEFAULT '', ins_dcdate VARCHAR(100) DEFAULT '', ins_dcuser VARCHAR(100) DEFAULT ''
);
CREATE TABLE IF NOT EXISTS tsprogress (
  tp_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, tp_saup VARCHAR(100) DEFAULT '', tp_gubun VARCHAR(100) DEFAULT '', tp_chart VARCHAR(100) DEFAULT '', tp_ymd VARCHAR(100) DEFAULT '',
  tp_memo TEXT, tp_user VARCHAR(100) DEFAULT '', tp_indate VARCHAR(100) DEFAULT '', tp_update VARCHAR(100) DEFAULT ''
);
-- Who carried out an order and when (the 간호및처치 panel's 실시).
ALTER TABLE cstemplate.jy ADD COLUMN IF NOT EXISTS jy_actuser VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jy_actdate VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.cjy ADD COLUMN IF NOT EXISTS jy_actuser VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jy_actdate VARCHAR(100) DEFAULT '';
-- sD
-- The visit fields Methods.JRStructRead reads back, the patient's own doctor (Methods.WjRead), and the consultation
-- screens' settings panel (JinchalSetting: one value per user, screen and key).
ALTER TABLE cstemplate.jr ADD COLUMN IF NOT EXISTS jr_chojae VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_time VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jr_yewe VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_bohungubun VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_examindex VARCHAR(100) DEFAULT '';
ALTER TABLE cs2002.wj ADD COLUMN IF NOT EXISTS wj_jinchal VARCHAR(100) DEFAULT '';
USE cs2002;
CREATE TABLE IF NOT EXISTS jinchalsetting (jst_id VARCHAR(100) NOT NULL DEFAULT '', jst_pgname VARCHAR(100) NOT NULL DEFAULT '', jst_key VARCHAR(100) NOT NULL DEFAULT '',
  jst_value VARCHAR(100) DEFAULT '', PRIMARY KEY (jst_id, jst_pgname, jst_key));
-- sA
-- The order sub-form (ComPublic.frmPrescriptions) saves and reloads these: the visit's header, its order lines (with
-- the grid sheet a line sits on and its price and amount), the diagnoses and the reference notes; the codes' prices.
ALTER TABLE cs2002.ys ADD COLUMN IF NOT EXISTS ys_danga DECIMAL(15,4) DEFAULT 0;
ALTER TABLE cs2002.hys ADD COLUMN IF NOT EXISTS ys_danga DECIMAL(15,4) DEFAULT 0;
ALTER TABLE cs2002.mc ADD COLUMN IF NOT EXISTS mc_danga DECIMAL(15,4) DEFAULT 0;
ALTER TABLE cs2002.hmc ADD COLUMN IF NOT EXISTS mc_danga DECIMAL(15,4) DEFAULT 0;
ALTER TABLE cstemplate.jr ADD COLUMN IF NOT EXISTS jr_chojae VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_time VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jr_chong DECIMAL(15,4) DEFAULT 0, ADD COLUMN IF NOT EXISTS jr_bon DECIMAL(15,4) DEFAULT 0, ADD COLUMN IF NOT EXISTS jr_gyobu DECIMAL(15,4) DEFAULT 0;
ALTER TABLE cstemplate.cjr ADD COLUMN IF NOT EXISTS jr_chojae VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_time VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jr_chong DECIMAL(15,4) DEFAULT 0, ADD COLUMN IF NOT EXISTS jr_bon DECIMAL(15,4) DEFAULT 0, ADD COLUMN IF NOT EXISTS jr_gyobu DECIMAL(15,4) DEFAULT 0;
-- The header's flags on the visit (미입원, 임부, 제한, 차등, 조제료미산정, 외래/입원 구분), saved by JrSave and read back by Methods.JRStructRead.
ALTER TABLE cstemplate.jr ADD COLUMN IF NOT EXISTS jr_toyak DECIMAL(15,4) DEFAULT 0, ADD COLUMN IF NOT EXISTS jr_gongje VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_etc13 VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jr_disnumber VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_jojenotcalculate VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_jr1 VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.cjr ADD COLUMN IF NOT EXISTS jr_toyak DECIMAL(15,4) DEFAULT 0, ADD COLUMN IF NOT EXISTS jr_gongje VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_etc13 VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jr_disnumber VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_jojenotcalculate VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_jr1 VARCHAR(100) DEFAULT '';
-- The rest of the header (예외, 응급, 공동, 산재, 보훈, 의뢰, 진찰상담, 산제, 검사지표), saved by JrSave and read back by Methods.JRStructRead.
ALTER TABLE cstemplate.jr ADD COLUMN IF NOT EXISTS jr_stat VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_gongdong VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_sjhuhyu VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_sjgubun VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jr_etc8 VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_etc15 VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_jr2 VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_pulv VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.cjr ADD COLUMN IF NOT EXISTS jr_yewe VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_bohungubun VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_examindex VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_stat VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jr_gongdong VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_sjhuhyu VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_sjgubun VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_etc8 VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jr_etc15 VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_jr2 VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jr_pulv VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.jy ADD COLUMN IF NOT EXISTS jy_chamgo TEXT, ADD COLUMN IF NOT EXISTS jy_dpcode VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jy_send VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jy_gubun VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jy_danga DECIMAL(15,4) DEFAULT 0, ADD COLUMN IF NOT EXISTS jy_kumak DECIMAL(15,4) DEFAULT 0,
  ADD COLUMN IF NOT EXISTS jy_sheet VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.cjy ADD COLUMN IF NOT EXISTS jy_chamgo TEXT, ADD COLUMN IF NOT EXISTS jy_dpcode VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jy_send VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jy_gubun VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jy_danga DECIMAL(15,4) DEFAULT 0, ADD COLUMN IF NOT EXISTS jy_kumak DECIMAL(15,4) DEFAULT 0,
  ADD COLUMN IF NOT EXISTS jy_sheet VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.js ADD COLUMN IF NOT EXISTS js_kwamok VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS js_spcode VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.cjs ADD COLUMN IF NOT EXISTS js_skcode VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS js_kwamok VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS js_spcode VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.jc ADD COLUMN IF NOT EXISTS jc_yscode VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.cjc ADD COLUMN IF NOT EXISTS jc_yscode VARCHAR(100) DEFAULT '';
-- sG
-- The ingredient code of an order line (medDuplicateCheck compares characters 1-4 and 7).
ALTER TABLE cstemplate.jy ADD COLUMN IF NOT EXISTS jy_sungbun VARCHAR(100) DEFAULT '';
ALTER TABLE cstemplate.cjy ADD COLUMN IF NOT EXISTS jy_sungbun VARCHAR(100) DEFAULT '';
USE cs2002;
-- What the claim pre-check stand-in (modCommon.BeforeCheck) was asked.
CREATE TABLE IF NOT EXISTS precheck (
  pc_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, pc_time VARCHAR(100) DEFAULT '', pc_user VARCHAR(100) DEFAULT '', pc_saup VARCHAR(100) DEFAULT '',
  pc_weibgu VARCHAR(100) DEFAULT '', pc_chart VARCHAR(100) DEFAULT '', pc_yuhyung VARCHAR(100) DEFAULT '', pc_jinchal VARCHAR(100) DEFAULT '',
  pc_ymd VARCHAR(100) DEFAULT '', pc_ibymd VARCHAR(100) DEFAULT '', pc_aftersign VARCHAR(100) DEFAULT '', pc_msg TEXT
);
-- sF
USE cs2002;
-- The tablet PCs' calls (CsTablet): 'P' a chart this PC (tc_pc) sent to the tablets, 'T' a chart a tablet asks it to open.
CREATE TABLE IF NOT EXISTS tabletcall (
  tc_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, tc_pc VARCHAR(100) DEFAULT '', tc_gubun VARCHAR(10) DEFAULT '', tc_chart VARCHAR(100) DEFAULT '',
  tc_ymd VARCHAR(100) DEFAULT '', tc_yuhyung VARCHAR(100) DEFAULT '', tc_jinchal VARCHAR(100) DEFAULT '', tc_time VARCHAR(100) DEFAULT '', tc_read VARCHAR(10) DEFAULT '0'
);
-- The charts the patient-call link hands a PC (ZalriLixNetworks, KindOfWrite.Database).
CREATE TABLE IF NOT EXISTS smnet (
  sm_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, sm_pc VARCHAR(100) DEFAULT '', sm_chart VARCHAR(100) DEFAULT '', sm_time VARCHAR(100) DEFAULT '', sm_read VARCHAR(10) DEFAULT '0'
);
-- The users' e-signature certificates (clsCert): serial, valid to uc_expire (yyyyMMdd).
CREATE TABLE IF NOT EXISTS usercert (uc_id VARCHAR(100) NOT NULL PRIMARY KEY, uc_serial VARCHAR(100) DEFAULT '', uc_expire VARCHAR(100) DEFAULT '');
-- A visit's e-signature ('' while unsigned).
ALTER TABLE cstemplate.jr ADD COLUMN IF NOT EXISTS jr_incert VARCHAR(100) DEFAULT '';
-- sE
USE cs2002;
-- The eye examination of a visit, one row per item (pelnodexControls.안과검사.User안과검사).
CREATE TABLE IF NOT EXISTS eyeexam (
  ee_chart VARCHAR(100) NOT NULL DEFAULT '', ee_ymd VARCHAR(100) NOT NULL DEFAULT '', ee_item VARCHAR(100) NOT NULL DEFAULT '', ee_od VARCHAR(100) DEFAULT '', ee_os VARCHAR(100) DEFAULT '',
  ee_jinchal VARCHAR(100) DEFAULT '', ee_user VARCHAR(100) DEFAULT '', ee_uptime VARCHAR(100) DEFAULT '', PRIMARY KEY (ee_chart, ee_ymd, ee_item)
);
-- The EMR forms the 서식 menu lists (pelnodexControls.EMRFormContextMenuStrip).
CREATE TABLE IF NOT EXISTS emrform (ef_code VARCHAR(10) NOT NULL PRIMARY KEY, ef_myung VARCHAR(100) DEFAULT '', ef_seq INT DEFAULT 0);
-- The consent forms the 동의서 menu sends to the tablet PC, and the sends the tablet reads (pelnodexControls.ContextMenuTabletPcCall).
CREATE TABLE IF NOT EXISTS tabletconsent (tc_code VARCHAR(10) NOT NULL PRIMARY KEY, tc_name VARCHAR(100) DEFAULT '');
CREATE TABLE IF NOT EXISTS tabletconsentcall (
  tcc_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, tcc_id VARCHAR(100) DEFAULT '', tcc_chart VARCHAR(100) DEFAULT '', tcc_code VARCHAR(10) DEFAULT '',
  tcc_name VARCHAR(100) DEFAULT '', tcc_time VARCHAR(100) DEFAULT ''
);
-- sB
-- The reception row's fields the patient list (ComPublic.frmJdIb) hands to the screens: insurance kind, tax, exam
-- index, ER, non-face-to-face kind and the reception's extra fields.
ALTER TABLE cs2002.jd ADD COLUMN IF NOT EXISTS jd_gongsang VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jd_kwase VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jd_gumjin VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jd_er VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jd_nonftf VARCHAR(100) DEFAULT '',
  ADD COLUMN IF NOT EXISTS jd_etc15 VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jd_etc16 VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS jd_etc23 VARCHAR(100) DEFAULT '';
-- A visit diagnosis's department and special code (ComPublic.frmSkCodes; jsRecord.Kwamok/SpecialCode).
ALTER TABLE cstemplate.js ADD COLUMN IF NOT EXISTS js_kwamok VARCHAR(100) DEFAULT '', ADD COLUMN IF NOT EXISTS js_spcode VARCHAR(100) DEFAULT '';
