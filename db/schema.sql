-- H1210NE: tables of the maker's retail database, for PostgreSQL 15 (stands in for Oracle).
-- Column names are the maker's, unquoted.

-- ==== clsCommDB: messages ====
CREATE TABLE MSGMF (
    MSGNO   INTEGER      NOT NULL PRIMARY KEY,
    MSG     VARCHAR(200) NOT NULL
);
-- ==== end clsCommDB ====

-- ==== masters (clsTENPO … clsSYSTM) ====
-- ==== end masters ====

-- ==== products (clsSYOHN … clsSYOHNPR) ====
-- ==== end products ====
