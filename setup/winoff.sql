-- winoff.sys, the licence table, in its unpaid demo state: UsrType 1 is actform.DEMO; no registration or activation key.
CREATE TABLE REG (USRTYPE DOUBLE, T3 TEXT COLLATE NOCASE, REGKEY TEXT COLLATE NOCASE);
INSERT INTO REG VALUES (1, '', '');
