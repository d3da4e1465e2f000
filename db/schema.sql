-- H1210NE: tables of the maker's retail database, for PostgreSQL 15 (stands in for Oracle).
-- Column names are the maker's, unquoted.

-- ==== clsCommDB: messages ====
CREATE TABLE MSGMF (
    MSGNO   INTEGER      NOT NULL PRIMARY KEY,
    MSG     VARCHAR(200) NOT NULL
);
-- ==== end clsCommDB ====

-- ==== masters (clsTENPO … clsSYSTM) ====
-- 店舗 (store 0 = 本社)
CREATE TABLE TENPO (
    KAISYA  INTEGER      NOT NULL,
    CD      INTEGER      NOT NULL,
    NM      VARCHAR(40)  NOT NULL DEFAULT '',
    PRIMARY KEY (KAISYA, CD)
);
-- 部門: HINKUBN = SNAME main of 品番区分2; TAXNO/TAXNO2/TAXNO_D = TAXMF.CD (sale 1, sale 2, purchase)
CREATE TABLE BUMON (
    KAISYA  INTEGER      NOT NULL,
    CD      INTEGER      NOT NULL,
    NM      VARCHAR(40)  NOT NULL DEFAULT '',
    HINKUBN INTEGER      NOT NULL DEFAULT 0,
    TAXNO   INTEGER      NOT NULL DEFAULT 0,
    TAXNO2  INTEGER      NOT NULL DEFAULT 0,
    TAXNO_D INTEGER      NOT NULL DEFAULT 0,
    PRIMARY KEY (KAISYA, CD)
);
CREATE TABLE CLASS (
    KAISYA  INTEGER      NOT NULL,
    CD      INTEGER      NOT NULL,
    NM      VARCHAR(40)  NOT NULL DEFAULT '',
    PRIMARY KEY (KAISYA, CD)
);
-- メーカー: OYACD = parent maker (a maker registered from the screen is its own parent)
CREATE TABLE MAKER (
    KAISYA  INTEGER      NOT NULL,
    CD      INTEGER      NOT NULL,
    NM      VARCHAR(60)  NOT NULL DEFAULT '',
    KANA    VARCHAR(60)  NOT NULL DEFAULT ' ',
    OYACD   INTEGER      NOT NULL DEFAULT 0,
    TNMTNO  INTEGER      NOT NULL DEFAULT 0,
    PGMID   VARCHAR(20)  NOT NULL DEFAULT '',
    PRIMARY KEY (KAISYA, CD)
);
-- その他名称: name lists by MAIN; MAIN 999 = program parameters in VALUE1/VALUE2
CREATE TABLE SNAME (
    KAISYA  INTEGER      NOT NULL,
    MAIN    INTEGER      NOT NULL,
    SUB     BIGINT       NOT NULL,
    NM      VARCHAR(60)  NOT NULL DEFAULT '',
    VALUE1  NUMERIC(15,2) NOT NULL DEFAULT 0,
    VALUE2  NUMERIC(15,2) NOT NULL DEFAULT 0,
    PRIMARY KEY (KAISYA, MAIN, SUB)
);
CREATE TABLE SIIRE (
    KAISYA  INTEGER      NOT NULL,
    CD      INTEGER      NOT NULL,
    NM      VARCHAR(40)  NOT NULL DEFAULT '',
    PRIMARY KEY (KAISYA, CD)
);
-- 担当者: PASSWORD 0 = none
CREATE TABLE TANTO (
    KAISYA   INTEGER     NOT NULL,
    CD       INTEGER     NOT NULL,
    NM       VARCHAR(40) NOT NULL DEFAULT '',
    TLEVEL   INTEGER     NOT NULL DEFAULT 0,
    PASSWORD INTEGER     NOT NULL DEFAULT 0,
    PRIMARY KEY (KAISYA, CD)
);
-- ミックスマッチ (per store)
CREATE TABLE MIXMT (
    KAISYA  INTEGER      NOT NULL,
    TENPO   INTEGER      NOT NULL,
    CD      INTEGER      NOT NULL,
    NM      VARCHAR(40)  NOT NULL DEFAULT '',
    PRIMARY KEY (KAISYA, TENPO, CD)
);
-- 税分類: RITU1 (%) while ZDATE = 0 or later than the day, RITU2 from ZDATE; HASU 0 truncate, 1 round half up, 2 round up
CREATE TABLE TAXMF (
    KAISYA  INTEGER      NOT NULL,
    CD      INTEGER      NOT NULL,
    NM      VARCHAR(40)  NOT NULL DEFAULT '',
    ZDATE   INTEGER      NOT NULL DEFAULT 0,
    RITU1   NUMERIC(5,2) NOT NULL DEFAULT 0,
    RITU2   NUMERIC(5,2) NOT NULL DEFAULT 0,
    HASU    INTEGER      NOT NULL DEFAULT 0,
    PRIMARY KEY (KAISYA, CD)
);
-- 商品掛率 (price ranks): MAIN = product code, SUB = 売価区分 (SNAME 40), SUB 0 = header row; DELKBN 1 = written by a product delete
CREATE TABLE SYRITU (
    KAISYA  INTEGER       NOT NULL,
    MAIN    BIGINT        NOT NULL,
    SUB     BIGINT        NOT NULL,
    NM      VARCHAR(60)   NOT NULL DEFAULT '',
    RITU    NUMERIC(7,2)  NOT NULL DEFAULT 0,
    UKIN    NUMERIC(11,2) NOT NULL DEFAULT 0,
    UKINS   NUMERIC(11,2) NOT NULL DEFAULT 0,
    DELKBN  INTEGER       NOT NULL DEFAULT 0,
    YMD     VARCHAR(8)    NOT NULL DEFAULT '',
    TNMTNO  INTEGER       NOT NULL DEFAULT 0,
    PGMID   VARCHAR(20)   NOT NULL DEFAULT '',
    PRIMARY KEY (KAISYA, MAIN, SUB)
);
-- システム: one row a company; MULTI_TAX 1 = multi-rate screen
CREATE TABLE SYSTM (
    KAISYA    INTEGER    NOT NULL PRIMARY KEY,
    MULTI_TAX INTEGER    NOT NULL DEFAULT 0
);
-- ==== end masters ====

-- ==== products (clsSYOHN … clsSYOHNPR) ====
-- ==== end products ====
