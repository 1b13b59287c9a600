-- Schema of the LD1001 database on PostgreSQL, standing in for the suite's Oracle schema.
-- Oracle's DUAL and NVL, so the program's given SQL runs unchanged.
CREATE VIEW DUAL AS SELECT 'X'::varchar AS DUMMY;
CREATE FUNCTION NVL(anyelement, anyelement) RETURNS anyelement LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2)';

-- メッセージマスタ (clsCommDB.FncGET_MSG)
CREATE TABLE MSGMF (
  MSGNO1 integer NOT NULL,
  MSGNO2 integer NOT NULL,
  MSG1   varchar(200) NOT NULL DEFAULT '',
  MSG2   varchar(200) NOT NULL DEFAULT '',
  PRIMARY KEY (MSGNO1, MSGNO2)
);

-- 採番カウンタ (clsCommDB.pfcGetUriitzSEQ_999 / pfcGetUritzSEQ_888)
CREATE TABLE SEQMF (
  NO  integer PRIMARY KEY,
  SEQ integer NOT NULL DEFAULT 0
);

-- 顧客詳細メモ (mFrmLD1001.ポイント履歴_詳細.vb): TEXT1-6 as long as the detail dialog's fields
CREATE TABLE KMFLID (
  KAISYA  integer NOT NULL,
  CD      numeric(13) NOT NULL,
  TEXT1   varchar(74),
  TEXT2   varchar(74),
  TEXT3   varchar(148),
  TEXT4   varchar(666),
  TEXT5   varchar(270),
  TEXT6   varchar(1110),
  SETDATE integer,
  HENDATE integer,
  KOSDATE integer,
  KOSTIME integer,
  TNMTNO  integer,
  PGMID   varchar(20),
  PRIMARY KEY (KAISYA, CD)
);

-- 顧客マスタ (clsKmfLD): one column a field of clsKmfLD.mclsKmfLD.Data, named without its type prefix
CREATE TABLE KMF (
  KAISYA integer NOT NULL,
  CCD bigint NOT NULL DEFAULT 0,
  CD bigint NOT NULL DEFAULT 0,
  NM varchar(200) NOT NULL DEFAULT '',
  KANA varchar(200) NOT NULL DEFAULT '',
  TEL varchar(200) NOT NULL DEFAULT '',
  FAX varchar(200) NOT NULL DEFAULT '',
  KEITAI varchar(200) NOT NULL DEFAULT '',
  MAIL varchar(200) NOT NULL DEFAULT '',
  MAIL1 varchar(200) NOT NULL DEFAULT '',
  ZIPCD varchar(200) NOT NULL DEFAULT '',
  ADDR1 varchar(200) NOT NULL DEFAULT '',
  ADDR2 varchar(200) NOT NULL DEFAULT '',
  ADDR3 varchar(200) NOT NULL DEFAULT '',
  OYACD bigint NOT NULL DEFAULT 0,
  TENPO integer NOT NULL DEFAULT 0,
  TANTO integer NOT NULL DEFAULT 0,
  SYOKAISYA bigint NOT NULL DEFAULT 0,
  NYUKAI integer NOT NULL DEFAULT 0,
  KAKFLG integer NOT NULL DEFAULT 0,
  DMFLG integer NOT NULL DEFAULT 0,
  MAILFLG integer NOT NULL DEFAULT 0,
  MEIFLG integer NOT NULL DEFAULT 0,
  TYMD integer NOT NULL DEFAULT 0,
  SEX integer NOT NULL DEFAULT 0,
  MARR integer NOT NULL DEFAULT 0,
  SYKGYO integer NOT NULL DEFAULT 0,
  CHIKU integer NOT NULL DEFAULT 0,
  RANK integer NOT NULL DEFAULT 0,
  SKUBN1 integer NOT NULL DEFAULT 0,
  SKUBN2 integer NOT NULL DEFAULT 0,
  SKUBN3 integer NOT NULL DEFAULT 0,
  SKUBN4 integer NOT NULL DEFAULT 0,
  SKUBN5 integer NOT NULL DEFAULT 0,
  SKUBN6 integer NOT NULL DEFAULT 0,
  BKKUBN integer NOT NULL DEFAULT 0,
  KYAKUKUBN integer NOT NULL DEFAULT 0,
  UOYACD bigint NOT NULL DEFAULT 0,
  GENDO numeric(15,2) NOT NULL DEFAULT 0,
  SIME1 integer NOT NULL DEFAULT 0,
  SITE1 integer NOT NULL DEFAULT 0,
  SIME2 integer NOT NULL DEFAULT 0,
  SITE2 integer NOT NULL DEFAULT 0,
  SIME3 integer NOT NULL DEFAULT 0,
  SITE3 integer NOT NULL DEFAULT 0,
  SIME4 integer NOT NULL DEFAULT 0,
  SITE4 integer NOT NULL DEFAULT 0,
  POINTNOR integer NOT NULL DEFAULT 0,
  PDATE integer NOT NULL DEFAULT 0,
  POINT integer NOT NULL DEFAULT 0,
  MEMO varchar(200) NOT NULL DEFAULT '',
  PRANK integer NOT NULL DEFAULT 0,
  PTIME integer NOT NULL DEFAULT 0,
  YUKODATE integer NOT NULL DEFAULT 0,
  MYCARD integer NOT NULL DEFAULT 0,
  RTEL varchar(200) NOT NULL DEFAULT '',
  RKANA varchar(200) NOT NULL DEFAULT '',
  RNAME varchar(200) NOT NULL DEFAULT '',
  RZIPCD varchar(200) NOT NULL DEFAULT '',
  RADDR1 varchar(200) NOT NULL DEFAULT '',
  RADDR2 varchar(200) NOT NULL DEFAULT '',
  DMSW integer NOT NULL DEFAULT 0,
  MEMO2 varchar(200) NOT NULL DEFAULT '',
  SIZE1 varchar(200) NOT NULL DEFAULT '',
  SIZE2 varchar(200) NOT NULL DEFAULT '',
  SIZE3 varchar(200) NOT NULL DEFAULT '',
  SIZE4 varchar(200) NOT NULL DEFAULT '',
  SIZE5 varchar(200) NOT NULL DEFAULT '',
  PARKING integer NOT NULL DEFAULT 0,
  RYOSYU integer NOT NULL DEFAULT 0,
  UTANTO integer NOT NULL DEFAULT 0,
  UDATE integer NOT NULL DEFAULT 0,
  DELDATE integer NOT NULL DEFAULT 0,
  SETDATE integer NOT NULL DEFAULT 0,
  HENDATE integer NOT NULL DEFAULT 0,
  KOSDATE integer NOT NULL DEFAULT 0,
  KOSTIME integer NOT NULL DEFAULT 0,
  TNMTNO integer NOT NULL DEFAULT 0,
  PGMID varchar(200) NOT NULL DEFAULT '',
  PRIMARY KEY (KAISYA, CCD)
);

-- 店舗マスタ (clsTENPO)
CREATE TABLE TENPO (
  KAISYA integer NOT NULL,
  CD     integer NOT NULL,
  NM     varchar(100) NOT NULL DEFAULT '',
  PRIMARY KEY (KAISYA, CD)
);

-- 担当者マスタ (clsTANTO): PASSWORD 0 = none
CREATE TABLE TANTO (
  KAISYA   integer NOT NULL,
  CD       bigint NOT NULL,
  NM       varchar(100) NOT NULL DEFAULT '',
  PASSWORD integer NOT NULL DEFAULT 0,
  LEVEL    integer NOT NULL DEFAULT 0,
  PRIMARY KEY (KAISYA, CD)
);

-- 名称・設定マスタ (clsSNAME): MAIN 999 holds the program's settings
CREATE TABLE SNAME (
  KAISYA integer NOT NULL,
  MAIN   integer NOT NULL,
  SUB    bigint NOT NULL,
  NM     varchar(100) NOT NULL DEFAULT '',
  VALUE1 numeric(15,2) NOT NULL DEFAULT 0,
  VALUE2 numeric(15,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (KAISYA, MAIN, SUB)
);

-- 郵便番号マスタ (clsZIPMF): CD is the 7-digit code
CREATE TABLE ZIPMF (
  CD  integer PRIMARY KEY,
  NM1 varchar(100) NOT NULL DEFAULT '',
  NM2 varchar(100) NOT NULL DEFAULT ''
);

-- 送信顧客ファイル (clsSKMF): customers queued for the other systems; KIND 1 add, 2 update, 3 delete; SNO numbers a company's queue
CREATE TABLE SKMF (
  KAISYA  integer NOT NULL,
  SNO     integer NOT NULL,
  CCD     bigint NOT NULL,
  KIND    integer NOT NULL,
  SETDATE integer NOT NULL DEFAULT 0,
  SETTIME integer NOT NULL DEFAULT 0,
  TNMTNO  integer NOT NULL DEFAULT 0,
  PGMID   varchar(20) NOT NULL DEFAULT '',
  PRIMARY KEY (KAISYA, SNO)
);

-- 売上履歴トレーラー (clsURTZ): one row per trailer; kind 28 = points change (DATA1 old, DATA5 new, DATA7 difference)
CREATE TABLE URTZ (
  KAISYA  integer NOT NULL,
  S_DATE  integer NOT NULL,
  TENPO   integer NOT NULL,
  REGNO   integer NOT NULL,
  KUBN    integer NOT NULL,
  DENP    integer NOT NULL,
  GYO     integer NOT NULL,
  MSEQ    integer NOT NULL DEFAULT 0,
  KYAKU   bigint NOT NULL DEFAULT 0,
  CCD     bigint NOT NULL DEFAULT 0,
  DDATE   integer NOT NULL DEFAULT 0,
  KYKSO   integer NOT NULL DEFAULT 0,
  UTIME   integer NOT NULL DEFAULT 0,
  DKUBN   integer NOT NULL DEFAULT 0,
  DATA1   numeric(15,2) NOT NULL DEFAULT 0,
  DATA5   numeric(15,2) NOT NULL DEFAULT 0,
  DATA7   numeric(15,2) NOT NULL DEFAULT 0,
  TANTO   bigint NOT NULL DEFAULT 0,
  SETDATE integer NOT NULL DEFAULT 0,
  SETTIME integer NOT NULL DEFAULT 0,
  TNMTNO  integer NOT NULL DEFAULT 0,
  PGMID   varchar(20) NOT NULL DEFAULT '',
  PRIMARY KEY (KAISYA, S_DATE, TENPO, REGNO, KUBN, DENP, GYO)
);

-- 売上合計履歴 (clsURTZ): a customer's running totals per trailer kind: count, summed DATA7, last date
CREATE TABLE URTZG (
  KAISYA integer NOT NULL,
  CCD    bigint NOT NULL,
  DKUBN  integer NOT NULL,
  KENSU  integer NOT NULL DEFAULT 0,
  DATA7  numeric(15,2) NOT NULL DEFAULT 0,
  UDATE  integer NOT NULL DEFAULT 0,
  PRIMARY KEY (KAISYA, CCD, DKUBN)
);

-- 店舗ＤＭ (MT1010): whether store TENPO sends customer KYAKU DM (DMFLG 1 = send), change stamp and staff
CREATE TABLE TDMF (
  KAISYA  integer NOT NULL,
  TENPO   integer NOT NULL,
  KYAKU   bigint NOT NULL,
  DMFLG   integer NOT NULL DEFAULT 0,
  KOSDATE integer NOT NULL DEFAULT 0,
  KOSTIME integer NOT NULL DEFAULT 0,
  UTANTO  bigint NOT NULL DEFAULT 0,
  PRIMARY KEY (KAISYA, TENPO, KYAKU)
);
