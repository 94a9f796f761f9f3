-- Stand-in for the EMR host program's database: the host's own tables that the module reads
-- (columns as the module uses them) with a few rows to try every job. The module creates its own
-- tables (fixedform, fixedformauth, makefixform, ...) through TableCreate; they are dropped here
-- so that each load is a fresh start.
-- Load: mariadb --default-character-set=utf8mb4 cs2002 < stubs/EmrHost/emr.sql
-- Server: lower_case_table_names=1, sql_mode without ONLY_FULL_GROUP_BY, utf8mb4_general_ci.
SET NAMES utf8mb4;
SET SESSION sql_mode = 'NO_ENGINE_SUBSTITUTION';
CREATE DATABASE IF NOT EXISTS cs2002    DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE IF NOT EXISTS cs2002log DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE IF NOT EXISTS test      DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
USE cs2002;

DROP TABLE IF EXISTS fixedform, fixedformsign, fixedformauth, naksangyewelist, makefixform,
  makefixedform, mffcombo, cs2002log.fixedformlog, cs2002log.fixedformsignlog, test.nsyclist;

-- users; user_jungji = stop date ('99991231' = active), user_bu '99' manager, '11' ward, '06'
-- medical records; user_jinchal = station (bu '11') or consulting room (bu '06')
DROP TABLE IF EXISTS member;
CREATE TABLE member (
  user_id      VARCHAR(20) NOT NULL,
  user_name    VARCHAR(30) NOT NULL DEFAULT '',
  user_bu      VARCHAR(2)  NOT NULL DEFAULT '',
  user_jinchal VARCHAR(10) NOT NULL DEFAULT '',
  user_jungji  VARCHAR(8)  NOT NULL DEFAULT '',
  user_sign    MEDIUMBLOB NULL,
  PRIMARY KEY (user_id)
);
INSERT INTO member VALUES
 ('admin',   '관리자', '99', '99', '99991231', 0x89504E470D0A1A0A0000000D49484452000000400000001808000000006FDFA498000000724944415478DAED944B0EC0200844DFFD2F6D9336694B61064DB7B2210233281F193F854D200838C5A01E371AAF19DE6E4A7FD4C27F29345E31DC5649E02BF461C597950E9F2362407E04DD99D5846329A0BD91AF69D5962E41B435FC5DDFEBAEA6D132936708A6661FB38DF3DBB7BFB42C0779B28ABC706EFF410000000049454E44AE426082),
 ('nurse1',  '한간호', '11', '01', '99991231', NULL),
 ('record1', '정기록', '06', '10', '99991231', NULL),
 ('retired', '퇴직자', '11', '02', '20200101', NULL);

-- code names: kt_code = kind & code ('18' department, '19' sub-department)
DROP TABLE IF EXISTS kt;
CREATE TABLE kt (
  kt_code  VARCHAR(10) NOT NULL,
  kt_myung VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (kt_code)
);
INSERT INTO kt VALUES ('1899', '전산실'), ('1811', '간호부'), ('1806', '의무기록실'), ('1901', '원무팀');

-- program rights (auth_gubun 'F': common forms)
DROP TABLE IF EXISTS authnew;
CREATE TABLE authnew (
  auth_index    VARCHAR(2)   NOT NULL DEFAULT '1',
  auth_user     VARCHAR(20)  NOT NULL,
  auth_procode  VARCHAR(30)  NOT NULL,
  auth_gubun    VARCHAR(2)   NOT NULL DEFAULT '',
  auth_promyung VARCHAR(100) NOT NULL DEFAULT '',
  auth_proseq   VARCHAR(10)  NOT NULL DEFAULT '',
  auth_auth     VARCHAR(3)   NOT NULL DEFAULT '',
  auth_select   VARCHAR(3)   NOT NULL DEFAULT '',
  auth_insert   VARCHAR(3)   NOT NULL DEFAULT '',
  auth_update   VARCHAR(3)   NOT NULL DEFAULT '',
  auth_delete   VARCHAR(3)   NOT NULL DEFAULT '',
  auth_print    VARCHAR(3)   NOT NULL DEFAULT '',
  auth_inuser   VARCHAR(20)  NOT NULL DEFAULT '',
  auth_etc1     VARCHAR(50)  NOT NULL DEFAULT '',
  auth_etc2     VARCHAR(50)  NOT NULL DEFAULT '',
  auth_etc3     VARCHAR(50)  NOT NULL DEFAULT '',
  PRIMARY KEY (auth_user, auth_procode, auth_gubun, auth_index)
);
INSERT INTO authnew (auth_index, auth_user, auth_procode, auth_gubun, auth_promyung, auth_proseq,
  auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, auth_inuser) VALUES
 ('1','admin','A1','F','낙상위험도평가도구','1','1','1','1','1','1','1','admin'),
 ('1','admin','A2','F','낙상사고발생보고서','2','1','1','1','1','1','1','admin'),
 ('1','admin','B1','F','욕창위험도평가기록지','3','1','1','1','1','1','1','admin'),
 ('1','admin','C1','F','통증평가기록지','4','1','1','1','1','1','1','admin'),
 ('1','admin','D1','F','MMSE','5','1','1','1','1','1','1','admin'),
 ('1','admin','E1','F','GDS','6','1','1','1','1','1','1','admin'),
 ('1','admin','F1','F','CDR','7','1','1','1','1','1','1','admin'),
 ('1','admin','G1','F','중증도판정도구','8','1','1','1','1','1','1','admin');

DROP TABLE IF EXISTS authlog;
CREATE TABLE authlog (
  auth_date     VARCHAR(14)  NOT NULL DEFAULT '',
  auth_user     VARCHAR(20)  NOT NULL DEFAULT '',
  auth_pro      VARCHAR(30)  NOT NULL DEFAULT '',
  auth_promyung VARCHAR(100) NOT NULL DEFAULT '',
  auth_type     VARCHAR(2)   NOT NULL DEFAULT '',
  auth_proseq   VARCHAR(10)  NOT NULL DEFAULT '',
  auth_gubun    VARCHAR(2)   NOT NULL DEFAULT '',
  auth_auth     VARCHAR(3)   NOT NULL DEFAULT '',
  auth_select   VARCHAR(3)   NOT NULL DEFAULT '',
  auth_insert   VARCHAR(3)   NOT NULL DEFAULT '',
  auth_update   VARCHAR(3)   NOT NULL DEFAULT '',
  auth_delete   VARCHAR(3)   NOT NULL DEFAULT '',
  auth_print    VARCHAR(3)   NOT NULL DEFAULT '',
  auth_inuser   VARCHAR(20)  NOT NULL DEFAULT '',
  auth_etc1     VARCHAR(50)  NOT NULL DEFAULT '',
  auth_etc2     VARCHAR(50)  NOT NULL DEFAULT '',
  auth_etc3     VARCHAR(50)  NOT NULL DEFAULT '',
  KEY ix_authlog (auth_user, auth_date)
);

-- label texts and switches; bl_gubun '14' 'Y': painlist already converted (delete the row and
-- CommonFormOpen runs frmPainConversion once)
DROP TABLE IF EXISTS baselist;
CREATE TABLE baselist (
  bl_gubun VARCHAR(20)   NOT NULL,
  bl_code  VARCHAR(30)   NOT NULL,
  bl_myung VARCHAR(100)  NOT NULL DEFAULT '',
  bl_user  VARCHAR(20)   NOT NULL DEFAULT '',
  bl_etc1  VARCHAR(1000) NOT NULL DEFAULT '',
  bl_etc2  VARCHAR(255)  NOT NULL DEFAULT '',
  PRIMARY KEY (bl_gubun, bl_code),
  KEY ix_bl_myung (bl_gubun, bl_myung)
);
INSERT INTO baselist VALUES
 ('CF', 'A1', 'A1Choice', 'admin', '1번', ''),
 ('CF', 'B1', 'B1Choice', 'admin', '1번', '욕창위험도 평가기록지'),
 ('14', 'Y', '통증서식변환완료', '', '', '');

-- patients
DROP TABLE IF EXISTS wj;
CREATE TABLE wj (
  wj_chart    VARCHAR(20) NOT NULL,
  wj_suname   VARCHAR(30) NOT NULL DEFAULT '',
  wj_sex      VARCHAR(1)  NOT NULL DEFAULT '',
  wj_birthday VARCHAR(8)  NOT NULL DEFAULT '',
  wj_etc17    VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (wj_chart)
);
INSERT INTO wj VALUES
 ('10000001', '김영희', 'F', '19450312', ''),
 ('10000002', '이철수', 'M', '19580720', ''),
 ('10000003', '박지민', 'F', '20160504', ''),
 ('10000004', '최민준', 'M', '19900101', '');

-- consulting rooms / doctors by effective date; doctor_saup '' = reception tables in cs2002
DROP TABLE IF EXISTS doctor;
CREATE TABLE doctor (
  doctor_code   VARCHAR(10) NOT NULL,
  doctor_ymd    VARCHAR(8)  NOT NULL,
  doctor_myung  VARCHAR(50) NOT NULL DEFAULT '',
  doctor_name   VARCHAR(30) NOT NULL DEFAULT '',
  doctor_jungji VARCHAR(8)  NOT NULL DEFAULT '',
  doctor_etc3   VARCHAR(10) NOT NULL DEFAULT '',
  doctor_etc7   VARCHAR(50) NOT NULL DEFAULT '',
  doctor_saup   VARCHAR(10) NOT NULL DEFAULT '',
  doctor_kwamok VARCHAR(2)  NOT NULL DEFAULT '',
  PRIMARY KEY (doctor_code, doctor_ymd)
);
INSERT INTO doctor VALUES
 ('10', '20200101', '내과', '김내과', '', '', '', '', '01'),
 ('20', '20200101', '소아청소년과', '이소아', '', '', '', '', '11');

-- wards: bsb_index '1' station code -> name, '2' station -> ward codes (first 3 of a bed code)
DROP TABLE IF EXISTS bsbase;
CREATE TABLE bsbase (
  bsb_index   VARCHAR(2)  NOT NULL,
  bsb_station VARCHAR(10) NOT NULL,
  bsb_ward    VARCHAR(10) NOT NULL,
  PRIMARY KEY (bsb_index, bsb_station, bsb_ward)
);
INSERT INTO bsbase VALUES ('1','01','1병동'), ('1','02','2병동'), ('2','01','201'), ('2','02','301');

-- admissions (it_teymd '' = still admitted), their insurance rows and bed history
DROP TABLE IF EXISTS it;
CREATE TABLE it (
  it_auto     INT NOT NULL AUTO_INCREMENT,
  it_chart    VARCHAR(20) NOT NULL DEFAULT '',
  it_suname   VARCHAR(30) NOT NULL DEFAULT '',
  it_sex      VARCHAR(1)  NOT NULL DEFAULT '',
  it_birthday VARCHAR(8)  NOT NULL DEFAULT '',
  it_jinchal  VARCHAR(10) NOT NULL DEFAULT '',
  it_ibymd    VARCHAR(8)  NOT NULL DEFAULT '',
  it_ibtime   VARCHAR(6)  NOT NULL DEFAULT '',
  it_teymd    VARCHAR(8)  NOT NULL DEFAULT '',
  it_bscode   VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (it_auto),
  KEY ix_it_chart (it_chart, it_ibymd)
);
INSERT INTO it VALUES
 (1, '10000001', '김영희', 'F', '19450312', '10', '20250105', '0930', '', '2010201'),
 (2, '10000002', '이철수', 'M', '19580720', '10', '20250110', '1400', '', '3010305'),
 (3, '10000003', '박지민', 'F', '20160504', '20', '20250201', '1100', '', '2010202');

DROP TABLE IF EXISTS ich;
CREATE TABLE ich (
  ch_itauto  INT NOT NULL,
  ch_chart   VARCHAR(20) NOT NULL DEFAULT '',
  ch_jabo    VARCHAR(1)  NOT NULL DEFAULT '',
  ch_saup    VARCHAR(10) NOT NULL DEFAULT '',
  ch_yuhyung VARCHAR(10) NOT NULL DEFAULT '',
  KEY ix_ch_itauto (ch_itauto),
  KEY ix_ch_chart (ch_chart)
);
INSERT INTO ich VALUES (1, '10000001', '0', '', '11'), (2, '10000002', '0', '', '11'), (3, '10000003', '0', '', '11');

DROP TABLE IF EXISTS bsh;
CREATE TABLE bsh (
  bsh_chart   VARCHAR(20) NOT NULL,
  bsh_ibymd   VARCHAR(8)  NOT NULL,
  bsh_ymd     VARCHAR(8)  NOT NULL,
  bsh_bscode  VARCHAR(10) NOT NULL DEFAULT '',
  bsh_jinchal VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (bsh_chart, bsh_ibymd, bsh_ymd)
);
INSERT INTO bsh VALUES
 ('10000001', '20250105', '20250105', '2010201', '10'),
 ('10000002', '20250110', '20250110', '3010305', '10'),
 ('10000003', '20250201', '20250201', '2010202', '20');

-- node codes of the template tree
DROP TABLE IF EXISTS utvnode;
CREATE TABLE utvnode (
  utv_auto  INT NOT NULL AUTO_INCREMENT,
  utv_gubun VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (utv_auto)
);

-- old pain records, converted into fixedform C1 rows by frmPainConversion
DROP TABLE IF EXISTS painlist;
CREATE TABLE painlist (
  pl_saup     VARCHAR(10) NOT NULL DEFAULT '',
  pl_chart    VARCHAR(20) NOT NULL DEFAULT '',
  pl_suname   VARCHAR(30) NOT NULL DEFAULT '',
  pl_ymd      VARCHAR(8)  NOT NULL DEFAULT '',
  pl_ibymd    VARCHAR(8)  NOT NULL DEFAULT '',
  pl_bscode   VARCHAR(10) NOT NULL DEFAULT '',
  pl_pain     VARCHAR(10) NOT NULL DEFAULT '',
  pl_username VARCHAR(30) NOT NULL DEFAULT '',
  pl_memo     TEXT NOT NULL DEFAULT '',
  pl_etc1     VARCHAR(50) NOT NULL DEFAULT '',
  pl_etc2     VARCHAR(50) NOT NULL DEFAULT '',
  pl_etc3     VARCHAR(50) NOT NULL DEFAULT ''
);
INSERT INTO painlist VALUES ('', '10000001', '김영희', '20250106', '20250105', '2010201', '3', 'admin', '허리 통증', '', '', '');

-- signatures of the EMR sign service, one table per year (emrsign<yyyy>, used when Setup240 = 'Y');
-- reception rows, one table per month (jr<yyyyMM>), outpatients of today
SET @y = DATE_FORMAT(NOW(), '%Y'), @ym = DATE_FORMAT(NOW(), '%Y%m'), @ymd = DATE_FORMAT(NOW(), '%Y%m%d');
SET @s = CONCAT('DROP TABLE IF EXISTS emrsign', @y);
PREPARE st FROM @s; EXECUTE st;
SET @s = CONCAT('CREATE TABLE emrsign', @y, ' (es_auto INT NOT NULL AUTO_INCREMENT, es_sign MEDIUMBLOB NULL, PRIMARY KEY (es_auto))');
PREPARE st FROM @s; EXECUTE st;
SET @s = CONCAT('INSERT INTO emrsign', @y, ' (es_auto, es_sign) SELECT 1, user_sign FROM member WHERE user_id = ''admin''');
PREPARE st FROM @s; EXECUTE st;
SET @s = CONCAT('DROP TABLE IF EXISTS jr', @ym);
PREPARE st FROM @s; EXECUTE st;
SET @s = CONCAT('CREATE TABLE jr', @ym, ' (jr_auto INT NOT NULL AUTO_INCREMENT, jr_saup VARCHAR(10) NOT NULL DEFAULT '''',',
  ' jr_chart VARCHAR(20) NOT NULL DEFAULT '''', jr_jinchal VARCHAR(10) NOT NULL DEFAULT '''', jr_suname VARCHAR(30) NOT NULL DEFAULT '''',',
  ' jr_age VARCHAR(5) NOT NULL DEFAULT '''', jr_sex VARCHAR(1) NOT NULL DEFAULT '''', jr_yuhyung VARCHAR(10) NOT NULL DEFAULT '''',',
  ' jr_ymd VARCHAR(8) NOT NULL DEFAULT '''', jr_time VARCHAR(6) NOT NULL DEFAULT '''', jr_jy VARCHAR(10) NOT NULL DEFAULT '''',',
  ' jr_etc21 VARCHAR(50) NOT NULL DEFAULT '''', jr_weibgu VARCHAR(1) NOT NULL DEFAULT '''', jr_dc VARCHAR(1) NOT NULL DEFAULT ''0'',',
  ' PRIMARY KEY (jr_auto), KEY ix_jr_ymd (jr_ymd, jr_chart))');
PREPARE st FROM @s; EXECUTE st;
SET @s = CONCAT('INSERT INTO jr', @ym, ' (jr_saup, jr_chart, jr_jinchal, jr_suname, jr_age, jr_sex, jr_yuhyung, jr_ymd, jr_time, jr_jy, jr_weibgu, jr_dc)',
  ' VALUES ('''', ''10000004'', ''10'', ''최민준'', ?, ''M'', ''11'', ?, ''0900'', '''', ''2'', ''0'')');
PREPARE st FROM @s;
SET @age = TIMESTAMPDIFF(YEAR, '1990-01-01', CURDATE());
EXECUTE st USING @age, @ymd;
DEALLOCATE PREPARE st;
