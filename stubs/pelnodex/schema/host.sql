-- Stands in for the clinic program's tables and the herb reference tables (their plainest schema).
-- The pelnodex stand-in runs this file in each database it first connects to; jr is the pattern
-- of the monthly visit tables jrYYYYMM (database MisDir & saup).
CREATE TABLE IF NOT EXISTS wj (
  wj_chart VARCHAR(10) NOT NULL PRIMARY KEY,
  wj_suname VARCHAR(40) NOT NULL DEFAULT '',
  wj_csuname VARCHAR(40) NOT NULL DEFAULT '',
  wj_jumin VARCHAR(20) NOT NULL DEFAULT '',
  wj_sex VARCHAR(1) NOT NULL DEFAULT '',
  wj_birthday VARCHAR(8) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS jr (
  jr_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  jr_chart VARCHAR(10) NOT NULL DEFAULT '',
  jr_ymd VARCHAR(8) NOT NULL DEFAULT '',
  jr_jinchal VARCHAR(10) NOT NULL DEFAULT '',
  jr_dc VARCHAR(1) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS doctor (
  doctor_code VARCHAR(10) NOT NULL,
  doctor_ymd VARCHAR(8) NOT NULL,
  doctor_name VARCHAR(40) NOT NULL DEFAULT '',
  doctor_meonheo VARCHAR(20) NOT NULL DEFAULT '',
  doctor_kind VARCHAR(1) NOT NULL DEFAULT '',
  doctor_saup VARCHAR(2) NOT NULL DEFAULT '',
  doctor_kwamok VARCHAR(2) NOT NULL DEFAULT '',
  doctor_jungji VARCHAR(8) NOT NULL DEFAULT '',
  PRIMARY KEY (doctor_code, doctor_ymd)
);
CREATE TABLE IF NOT EXISTS doctorsign (
  ds_code VARCHAR(10) NOT NULL,
  ds_ymd VARCHAR(8) NOT NULL,
  ds_sign LONGBLOB,
  PRIMARY KEY (ds_code, ds_ymd)
);
CREATE TABLE IF NOT EXISTS kwasu (
  ks_saup INT NOT NULL PRIMARY KEY,
  ks_yoyangno VARCHAR(20) NOT NULL DEFAULT '',
  ks_sangho VARCHAR(60) NOT NULL DEFAULT '',
  ks_telno VARCHAR(20) NOT NULL DEFAULT '',
  ks_faxno VARCHAR(20) NOT NULL DEFAULT '',
  ks_address VARCHAR(200) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS hsk (
  sk_code VARCHAR(10) NOT NULL,
  sk_ymd VARCHAR(8) NOT NULL,
  sk_kormyung VARCHAR(200) NOT NULL DEFAULT '',
  sk_imperfect VARCHAR(1) NOT NULL DEFAULT '',
  sk_etc1 VARCHAR(8) NOT NULL DEFAULT '',
  PRIMARY KEY (sk_code, sk_ymd)
);
CREATE TABLE IF NOT EXISTS ys (
  ys_code VARCHAR(10) NOT NULL PRIMARY KEY,
  ys_hmcode VARCHAR(10) NOT NULL DEFAULT '',
  ys_etc17 VARCHAR(1) NOT NULL DEFAULT '',
  ys_jungji VARCHAR(8) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS jk (
  jk_code VARCHAR(10) NOT NULL,
  jk_ymd VARCHAR(8) NOT NULL,
  jk_kormyung VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (jk_code, jk_ymd)
);
CREATE TABLE IF NOT EXISTS bh (
  bh_chart VARCHAR(10) NOT NULL,
  bh_ymd VARCHAR(8) NOT NULL,
  bh_acceptno VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (bh_chart, bh_ymd)
);
CREATE TABLE IF NOT EXISTS baselist (
  bl_name VARCHAR(50) NOT NULL PRIMARY KEY,
  bl_value VARCHAR(100) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS herbsmedbasis (
  hmb_ycode VARCHAR(20) NOT NULL,
  hmb_symd VARCHAR(8) NOT NULL,
  hmb_eymd VARCHAR(8) NOT NULL DEFAULT '99991231',
  hmb_name VARCHAR(100) NOT NULL DEFAULT '',
  hmb_medname VARCHAR(100) NOT NULL DEFAULT '',
  hmb_site VARCHAR(20) NOT NULL DEFAULT '',
  hmb_sitename VARCHAR(100) NOT NULL DEFAULT '',
  hmb_sungbun VARCHAR(20) NOT NULL DEFAULT '',
  hmb_content DECIMAL(10,2) NOT NULL DEFAULT 0,
  hmb_danwi VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (hmb_ycode, hmb_symd)
);
CREATE TABLE IF NOT EXISTS herbsmed (
  hm_sungbun VARCHAR(20) NOT NULL PRIMARY KEY,
  hm_sungbunname VARCHAR(100) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS herbspress (
  hp_code VARCHAR(20) NOT NULL,
  hp_symd VARCHAR(8) NOT NULL,
  hp_eymd VARCHAR(8) NOT NULL DEFAULT '99991231',
  hp_name VARCHAR(100) NOT NULL DEFAULT '',
  hp_category VARCHAR(20) NOT NULL DEFAULT '',
  hp_disease VARCHAR(100) NOT NULL DEFAULT '',
  hp_subjectcode VARCHAR(20) NOT NULL DEFAULT '',
  hp_subjectname VARCHAR(100) NOT NULL DEFAULT '',
  hp_danga DECIMAL(12,2) NOT NULL DEFAULT 0,
  hp_kumak DECIMAL(12,0) NOT NULL DEFAULT 0,
  hp_gu VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (hp_code, hp_symd)
);
CREATE TABLE IF NOT EXISTS herbspresdetail (
  hpd_subjectcode VARCHAR(20) NOT NULL,
  hpd_sungbun VARCHAR(20) NOT NULL,
  hpd_symd VARCHAR(8) NOT NULL,
  hpd_eymd VARCHAR(8) NOT NULL DEFAULT '99991231',
  hpd_sungbunname VARCHAR(100) NOT NULL DEFAULT '',
  hpd_quantity DECIMAL(10,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (hpd_subjectcode, hpd_sungbun, hpd_symd)
);
