-- The herbs tables (database WSREC.DBDir) and their log tables (database WSREC.DBDir & "log"):
-- modCommon.TableCreate runs the statement of each table it is given. A column is named by the
-- table's prefix and the model field it holds (hc_ycode: HerbsCalcModel.YCode). A log table holds
-- the log columns and then its table's columns in the same order: a write copies the row it
-- touched into it.

CREATE TABLE IF NOT EXISTS herbscalc (
  hc_ycode VARCHAR(20) NOT NULL,
  hc_symd VARCHAR(8) NOT NULL,
  hc_eymd VARCHAR(8) NOT NULL DEFAULT '99991231',
  hc_danga DOUBLE NOT NULL DEFAULT 0,
  PRIMARY KEY (hc_ycode, hc_symd)
);
CREATE TABLE IF NOT EXISTS herbscd (
  hc_code VARCHAR(20) NOT NULL PRIMARY KEY,
  hc_ycode VARCHAR(20) NOT NULL DEFAULT '',
  hc_name VARCHAR(100) NOT NULL DEFAULT '',
  hc_category VARCHAR(20) NOT NULL DEFAULT '',
  hc_disease VARCHAR(100) NOT NULL DEFAULT '',
  hc_subjectcode VARCHAR(20) NOT NULL DEFAULT '',
  hc_subjectname VARCHAR(100) NOT NULL DEFAULT '',
  hc_pack INT NOT NULL DEFAULT 0,
  hc_packs INT NOT NULL DEFAULT 0,
  hc_packcc DECIMAL(10,2) NOT NULL DEFAULT 0,
  hc_chongto INT NOT NULL DEFAULT 0,
  hc_jungji VARCHAR(8) NOT NULL DEFAULT '',
  KEY (hc_ycode)
);
CREATE TABLE IF NOT EXISTS herbscdl (
  hcl_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  hcl_hccode VARCHAR(20) NOT NULL DEFAULT '',
  hcl_ycode VARCHAR(20) NOT NULL DEFAULT '',
  hcl_sungbun VARCHAR(20) NOT NULL DEFAULT '',
  hcl_gagam VARCHAR(1) NOT NULL DEFAULT '',
  hcl_amount DOUBLE NOT NULL DEFAULT 0,
  hcl_dup INT NOT NULL DEFAULT 0,
  KEY (hcl_hccode)
);
CREATE TABLE IF NOT EXISTS herbsin (
  hi_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  hi_ymd VARCHAR(8) NOT NULL DEFAULT '',
  hi_ycode VARCHAR(20) NOT NULL DEFAULT '',
  hi_amount DOUBLE NOT NULL DEFAULT 0,
  hi_kumak DOUBLE NOT NULL DEFAULT 0,
  hi_out VARCHAR(1) NOT NULL DEFAULT '0',
  KEY (hi_ymd),
  KEY (hi_ycode, hi_ymd)
);
CREATE TABLE IF NOT EXISTS herbsroom (
  hr_gubun VARCHAR(2) NOT NULL,
  hr_code VARCHAR(20) NOT NULL,
  hr_num VARCHAR(20) NOT NULL DEFAULT '',
  hr_pr_doctype VARCHAR(1) NOT NULL DEFAULT '',
  hr_pr_meonheo VARCHAR(20) NOT NULL DEFAULT '',
  hr_pr_name VARCHAR(40) NOT NULL DEFAULT '',
  hr_pub_yoyangkiho VARCHAR(20) NOT NULL DEFAULT '',
  hr_pub_name VARCHAR(100) NOT NULL DEFAULT '',
  hr_pub_tel VARCHAR(20) NOT NULL DEFAULT '',
  hr_pub_location VARCHAR(200) NOT NULL DEFAULT '',
  hr_def VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (hr_gubun, hr_code),
  UNIQUE KEY hr_num (hr_gubun, hr_num)
);
CREATE TABLE IF NOT EXISTS herbsrx (
  rx_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  rx_jrauto BIGINT NOT NULL DEFAULT 0,
  rx_jyauto BIGINT NOT NULL DEFAULT 0,
  rx_saup VARCHAR(10) NOT NULL DEFAULT '',
  rx_chart VARCHAR(10) NOT NULL DEFAULT '',
  rx_ymd VARCHAR(8) NOT NULL DEFAULT '',
  rx_num INT NOT NULL DEFAULT 0,
  rx_code VARCHAR(20) NOT NULL DEFAULT '',
  rx_name VARCHAR(100) NOT NULL DEFAULT '',
  rx_gubun VARCHAR(2) NOT NULL DEFAULT '',
  rx_yuhyung VARCHAR(10) NOT NULL DEFAULT '',
  rx_weibgu VARCHAR(10) NOT NULL DEFAULT '',
  rx_sim VARCHAR(1) NOT NULL DEFAULT '',
  rx_gu VARCHAR(1) NOT NULL DEFAULT '',
  rx_pack INT NOT NULL DEFAULT 0,
  rx_chongto INT NOT NULL DEFAULT 0,
  rx_packs INT NOT NULL DEFAULT 0,
  rx_packcc DECIMAL(10,2) NOT NULL DEFAULT 0,
  rx_useday INT NOT NULL DEFAULT 0,
  rx_yongbup VARCHAR(100) NOT NULL DEFAULT '',
  rx_yongbupname VARCHAR(100) NOT NULL DEFAULT '',
  rx_kumak DOUBLE NOT NULL DEFAULT 0,
  rx_yoyangkiho VARCHAR(20) NOT NULL DEFAULT '',
  rx_gongsang VARCHAR(20) NOT NULL DEFAULT '',
  rx_jongbl VARCHAR(20) NOT NULL DEFAULT '',
  rx_acceptno VARCHAR(20) NOT NULL DEFAULT '',
  rx_skgubun VARCHAR(2) NOT NULL DEFAULT '',
  rx_skcode VARCHAR(10) NOT NULL DEFAULT '',
  rx_pr_doctype VARCHAR(1) NOT NULL DEFAULT '',
  rx_pr_meonheo VARCHAR(20) NOT NULL DEFAULT '',
  rx_pr_name VARCHAR(40) NOT NULL DEFAULT '',
  rx_pub_code VARCHAR(20) NOT NULL DEFAULT '',
  rx_pub_name VARCHAR(100) NOT NULL DEFAULT '',
  rx_pub_yoyangkiho VARCHAR(20) NOT NULL DEFAULT '',
  rx_etc1 VARCHAR(20) NOT NULL DEFAULT '',
  rx_etc2 VARCHAR(20) NOT NULL DEFAULT '',
  rx_send VARCHAR(1) NOT NULL DEFAULT '',
  rx_senduser VARCHAR(20) NOT NULL DEFAULT '',
  rx_senddate VARCHAR(8) NOT NULL DEFAULT '',
  rx_print VARCHAR(1) NOT NULL DEFAULT '',
  rx_printuser VARCHAR(20) NOT NULL DEFAULT '',
  rx_printdate VARCHAR(8) NOT NULL DEFAULT '',
  rx_chk VARCHAR(1) NOT NULL DEFAULT '',
  rx_check VARCHAR(1) NOT NULL DEFAULT '',
  KEY (rx_chart),
  KEY (rx_ymd),
  KEY (rx_pr_meonheo, rx_ymd)
);
CREATE TABLE IF NOT EXISTS herbsrxl (
  rxl_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  rxl_rxauto BIGINT NOT NULL DEFAULT 0,
  rxl_code VARCHAR(20) NOT NULL DEFAULT '',
  rxl_sungbun VARCHAR(20) NOT NULL DEFAULT '',
  rxl_gagam VARCHAR(1) NOT NULL DEFAULT '',
  rxl_origin VARCHAR(40) NOT NULL DEFAULT '',
  rxl_amount DOUBLE NOT NULL DEFAULT 0,
  rxl_danga DOUBLE NOT NULL DEFAULT 0,
  rxl_kumak DOUBLE NOT NULL DEFAULT 0,
  rxl_dup INT NOT NULL DEFAULT 0,
  KEY (rxl_rxauto)
);
CREATE TABLE IF NOT EXISTS herbscalclog (
  log_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY, log_action VARCHAR(10), log_user VARCHAR(20),
  log_date DATETIME, log_text TEXT,
  hc_ycode VARCHAR(20), hc_symd VARCHAR(8), hc_eymd VARCHAR(8), hc_danga DOUBLE
);
CREATE TABLE IF NOT EXISTS herbscdlog (
  log_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY, log_action VARCHAR(10), log_user VARCHAR(20),
  log_date DATETIME, log_text TEXT,
  hc_code VARCHAR(20), hc_ycode VARCHAR(20), hc_name VARCHAR(100), hc_category VARCHAR(20),
  hc_disease VARCHAR(100), hc_subjectcode VARCHAR(20), hc_subjectname VARCHAR(100), hc_pack INT,
  hc_packs INT, hc_packcc DECIMAL(10,2), hc_chongto INT, hc_jungji VARCHAR(8)
);
CREATE TABLE IF NOT EXISTS herbscdllog (
  log_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY, log_action VARCHAR(10), log_user VARCHAR(20),
  log_date DATETIME, log_text TEXT,
  hcl_auto BIGINT, hcl_hccode VARCHAR(20), hcl_ycode VARCHAR(20), hcl_sungbun VARCHAR(20),
  hcl_gagam VARCHAR(1), hcl_amount DOUBLE, hcl_dup INT
);
CREATE TABLE IF NOT EXISTS herbsinlog (
  log_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY, log_action VARCHAR(10), log_user VARCHAR(20),
  log_date DATETIME, log_text TEXT,
  hi_auto BIGINT, hi_ymd VARCHAR(8), hi_ycode VARCHAR(20), hi_amount DOUBLE, hi_kumak DOUBLE,
  hi_out VARCHAR(1)
);
CREATE TABLE IF NOT EXISTS herbsroomlog (
  log_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY, log_action VARCHAR(10), log_user VARCHAR(20),
  log_date DATETIME, log_text TEXT,
  hr_gubun VARCHAR(2), hr_code VARCHAR(20), hr_num VARCHAR(20), hr_pr_doctype VARCHAR(1),
  hr_pr_meonheo VARCHAR(20), hr_pr_name VARCHAR(40), hr_pub_yoyangkiho VARCHAR(20),
  hr_pub_name VARCHAR(100), hr_pub_tel VARCHAR(20), hr_pub_location VARCHAR(200), hr_def VARCHAR(1)
);
CREATE TABLE IF NOT EXISTS herbsrxlog (
  log_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY, log_action VARCHAR(10), log_user VARCHAR(20),
  log_date DATETIME, log_text TEXT,
  rx_auto BIGINT, rx_jrauto BIGINT, rx_jyauto BIGINT, rx_saup VARCHAR(10), rx_chart VARCHAR(10),
  rx_ymd VARCHAR(8), rx_num INT, rx_code VARCHAR(20), rx_name VARCHAR(100), rx_gubun VARCHAR(2),
  rx_yuhyung VARCHAR(10), rx_weibgu VARCHAR(10), rx_sim VARCHAR(1), rx_gu VARCHAR(1), rx_pack INT,
  rx_chongto INT, rx_packs INT, rx_packcc DECIMAL(10,2), rx_useday INT, rx_yongbup VARCHAR(100),
  rx_yongbupname VARCHAR(100), rx_kumak DOUBLE, rx_yoyangkiho VARCHAR(20), rx_gongsang VARCHAR(20),
  rx_jongbl VARCHAR(20), rx_acceptno VARCHAR(20), rx_skgubun VARCHAR(2), rx_skcode VARCHAR(10),
  rx_pr_doctype VARCHAR(1), rx_pr_meonheo VARCHAR(20), rx_pr_name VARCHAR(40),
  rx_pub_code VARCHAR(20), rx_pub_name VARCHAR(100), rx_pub_yoyangkiho VARCHAR(20),
  rx_etc1 VARCHAR(20), rx_etc2 VARCHAR(20), rx_send VARCHAR(1), rx_senduser VARCHAR(20),
  rx_senddate VARCHAR(8), rx_print VARCHAR(1), rx_printuser VARCHAR(20), rx_printdate VARCHAR(8),
  rx_chk VARCHAR(1), rx_check VARCHAR(1)
);
CREATE TABLE IF NOT EXISTS herbsrxllog (
  log_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY, log_action VARCHAR(10), log_user VARCHAR(20),
  log_date DATETIME, log_text TEXT,
  rxl_auto BIGINT, rxl_rxauto BIGINT, rxl_code VARCHAR(20), rxl_sungbun VARCHAR(20),
  rxl_gagam VARCHAR(1), rxl_origin VARCHAR(40), rxl_amount DOUBLE, rxl_danga DOUBLE,
  rxl_kumak DOUBLE, rxl_dup INT
);
