-- TAXSUPPORT\MASTERS.mdb: the parent suite's help list, which the start copies into Data\MASTERS.mdb (HlpTy 5002,
-- CopyETaxMastData); same columns as there. Ships empty.
CREATE TABLE HELPLIST (TABID DOUBLE, HLPTY DOUBLE DEFAULT 0);
