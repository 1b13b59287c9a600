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

-- 顧客詳細メモ (mFrmLD1001.13.vb)
CREATE TABLE KMFLID (
  KAISYA  integer NOT NULL,
  CD      numeric(13) NOT NULL,
  TEXT1   varchar(200),
  TEXT2   varchar(200),
  TEXT3   varchar(200),
  TEXT4   varchar(200),
  TEXT5   varchar(200),
  TEXT6   varchar(200),
  SETDATE integer,
  HENDATE integer,
  KOSDATE integer,
  KOSTIME integer,
  TNMTNO  integer,
  PGMID   varchar(20),
  PRIMARY KEY (KAISYA, CD)
);
