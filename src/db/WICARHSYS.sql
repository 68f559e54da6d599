-- System settings template (WICARHSYS.M03); BRANOVO_Setup copies it to WICARHSYS.MDB.
CREATE TABLE Sys_Info (
    LAN TEXT,
    FHA INTEGER,
    LIHTC TEXT,
    LIHTC_Cnt INTEGER,
    Num1 INTEGER,
    Num2 INTEGER,
    Num3 INTEGER
);
