-- The case database, created on the first run.
CREATE TABLE Users (Id INTEGER PRIMARY KEY, Username TEXT NOT NULL UNIQUE, Password TEXT NOT NULL);
-- Password is AppHelpers.ComputeSHA256 of "admin".
INSERT INTO Users (Username, Password) VALUES ('admin', '8c6976e5b5410415bde908bd4dee15dfb167a9c873fc4bb8a81f6f2ab448a918');
CREATE TABLE Settings (Name TEXT PRIMARY KEY, Value TEXT);
CREATE TABLE Firdetails (Id INTEGER PRIMARY KEY, FIRNO TEXT, PS TEXT, FIRDATE TEXT, IDATE TEXT, Offence TEXT, MUDAI TEXT,
    FIRMobile TEXT, DISTRICT TEXT, Property TEXT, iofficer TEXT, iomobile TEXT, NEW3 TEXT, NEW6 TEXT);
