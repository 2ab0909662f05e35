-- The database of Mesimot, in plain SQL: the tables and columns that the forms read and write.
-- Off Windows the Jet stand-in makes MesimotDb.mdb from this file when it is missing.
-- A Yes/No column, as in Jet, takes No when it is given no value.

CREATE TABLE tblEntries (
    KnisaId INTEGER PRIMARY KEY AUTOINCREMENT,
    KnisaDate DATE,
    KnisaTime TIME,
    YetziaTime TIME
);

CREATE TABLE tblTizkoret (
    TizkoretId INTEGER PRIMARY KEY AUTOINCREMENT,
    TDate DATE,
    TTime TIME,
    Butza BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT FALSE,
    Tizkoret TEXT
);

CREATE TABLE tblUser (
    UserId INTEGER PRIMARY KEY AUTOINCREMENT,
    RegNum TEXT,
    ModoulType TEXT,
    RegStartDate DATE,
    RegEndDate DATE,
    PasValid TEXT,
    HdSn TEXT,
    Reshet TEXT
);

CREATE TABLE tblSochen (
    FullName TEXT,
    Pel TEXT,
    Email TEXT,
    WebSite TEXT
);

INSERT INTO tblSochen (FullName, Pel, Email, WebSite)
VALUES ('ישראל ישראלי', '050-0000000 / 052-0000000', 'support@software.example', 'http://software.example/');
