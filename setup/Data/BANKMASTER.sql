-- Data\BANKMASTER.mdb: the bank branch list the bank picker of the collectorate/bank master reads; ships empty.
CREATE TABLE BSRCODE (BANKCODE TEXT COLLATE NOCASE, BANKNAME TEXT COLLATE NOCASE, BRANCH TEXT COLLATE NOCASE,
  ADDRESS TEXT COLLATE NOCASE);
