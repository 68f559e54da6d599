-- Project master file (PROJECTINFO.MDB). Shipped without rows; see the README to add a project.
-- The columns read without ToString can't be NULL, so they default to "NA", as ProjInfo saves a blank.
CREATE TABLE Proj (
    ID INTEGER PRIMARY KEY,
    P_Nm TEXT,
    P_Addr TEXT,
    P_CSZ TEXT,
    Landlord TEXT,
    Land_Address TEXT NOT NULL DEFAULT 'NA',
    Land_CSZ TEXT NOT NULL DEFAULT 'NA',
    Emerg_Cont_Fon TEXT NOT NULL DEFAULT 'NA',
    Goto_Address TEXT NOT NULL DEFAULT 'NA',
    Manager TEXT NOT NULL DEFAULT 'NA',
    Manager_Address TEXT NOT NULL DEFAULT 'NA',
    Personal_Property TEXT NOT NULL DEFAULT 'NA',
    Landlord_Services TEXT NOT NULL DEFAULT 'NA',
    Landlord_Utilities TEXT NOT NULL DEFAULT 'NA',
    Late_Payment TEXT NOT NULL DEFAULT 'NA',
    Resident_Utilities TEXT NOT NULL DEFAULT 'NA',
    Utilities_Sep TEXT NOT NULL DEFAULT 'NA',
    Utilities_All TEXT NOT NULL DEFAULT 'NA',
    Opt1 INTEGER NOT NULL DEFAULT 0,
    Opt2 INTEGER NOT NULL DEFAULT 0,
    Opt3 INTEGER NOT NULL DEFAULT 0,
    Opt4 INTEGER NOT NULL DEFAULT 0,
    FHA TEXT NOT NULL DEFAULT 'NA'
);
