-- Data.Mdb: made from this script with  sqlite3 Mdb/Data.Mdb < Mdb/schema.sql
-- Declared types give the program's values back as it reads them: DATETIME as Date, YESNO as
-- Boolean, INT as Integer, TINYINT as Byte, DOUBLE as Double. kanja_id compares without case.

CREATE TABLE tm_KanjaInfo (
    kanja_id VARCHAR(6) COLLATE NOCASE PRIMARY KEY,
    kanja_nm VARCHAR(50), kanja_kana VARCHAR(30), birth_ymd DATETIME,
    seibetsu VARCHAR(1), seibetsu_nm VARCHAR(4),
    end_kbn YESNO, end_ymd DATETIME, end_age INT,
    byomei VARCHAR(255), shogaimei VARCHAR(255),
    toroku_ymd DATETIME, koshin_ymd DATETIME
);

-- Standard values per kind (BI, FAI, SDL), sex and age band; shipped empty.
CREATE TABLE tm_Standard (
    kbn VARCHAR(10), seibetsu VARCHAR(1), age_min INT, age_max INT,
    st1 DOUBLE, st2 DOUBLE, st3 DOUBLE, st4 DOUBLE, st5 DOUBLE, st6 DOUBLE,
    sth1 DOUBLE, sth2 DOUBLE, sth3 DOUBLE, sth4 DOUBLE, sth5 DOUBLE, sth6 DOUBLE,
    PRIMARY KEY (kbn, seibetsu, age_min)
);

CREATE TABLE td_Bi (
    chosa_nen INT, kanja_id VARCHAR(6) COLLATE NOCASE, eda_no INT, chosa_ymd DATETIME,
    q010 INT, q020 INT, q030 INT, q040 INT, q050 INT, q051 INT, q060 INT, q070 INT,
    q080 INT, q090 INT, q100 INT, q110 INT, q120 INT, q121 INT, q130 INT,
    q010kbn TINYINT, q020kbn TINYINT, q030kbn TINYINT, q040kbn TINYINT, q050kbn TINYINT,
    q051kbn TINYINT, q060kbn TINYINT, q070kbn TINYINT, q080kbn TINYINT, q090kbn TINYINT,
    q100kbn TINYINT, q110kbn TINYINT, q120kbn TINYINT, q121kbn TINYINT, q130kbn TINYINT,
    toroku_ymd DATETIME, koshin_ymd DATETIME,
    PRIMARY KEY (chosa_nen, kanja_id, eda_no)
);

CREATE TABLE td_Fai (
    chosa_nen INT, kanja_id VARCHAR(6) COLLATE NOCASE, eda_no INT, chosa_ymd DATETIME,
    q010 INT, q020 INT, q030 INT, q040 INT, q050 INT, q060 INT, q070 INT, q080 INT,
    q090 INT, q100 INT, q110 INT, q120 INT, q130 INT, q140 INT, q150 INT,
    q010kbn TINYINT, q020kbn TINYINT, q030kbn TINYINT, q040kbn TINYINT, q050kbn TINYINT,
    q060kbn TINYINT, q070kbn TINYINT, q080kbn TINYINT, q090kbn TINYINT, q100kbn TINYINT,
    q110kbn TINYINT, q120kbn TINYINT, q130kbn TINYINT, q140kbn TINYINT, q150kbn TINYINT,
    toroku_ymd DATETIME, koshin_ymd DATETIME,
    PRIMARY KEY (chosa_nen, kanja_id, eda_no)
);

CREATE TABLE td_Sdl (
    chosa_nen INT, kanja_id VARCHAR(6) COLLATE NOCASE, eda_no INT, chosa_ymd DATETIME,
    q010 INT, q020 INT, q030 INT, q040 INT, q050 INT, q060 INT, q070 INT, q080 INT,
    q090 INT, q100 INT, q110 INT,
    q010kbn TINYINT, q020kbn TINYINT, q030kbn TINYINT, q040kbn TINYINT, q050kbn TINYINT,
    q060kbn TINYINT, q070kbn TINYINT, q080kbn TINYINT, q090kbn TINYINT, q100kbn TINYINT,
    q110kbn TINYINT,
    toroku_ymd DATETIME, koshin_ymd DATETIME,
    PRIMARY KEY (chosa_nen, kanja_id, eda_no)
);
