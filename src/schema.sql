-- The case database, created on the first run.
CREATE TABLE Users (Id INTEGER PRIMARY KEY, Username TEXT NOT NULL UNIQUE, Password TEXT NOT NULL);
-- Password is AppHelpers.ComputeSHA256 of "admin".
INSERT INTO Users (Username, Password) VALUES ('admin', '8c6976e5b5410415bde908bd4dee15dfb167a9c873fc4bb8a81f6f2ab448a918');
CREATE TABLE Settings (Name TEXT PRIMARY KEY, Value TEXT);
CREATE TABLE Firdetails (Id INTEGER PRIMARY KEY, FIRNO TEXT, PS TEXT, FIRDATE TEXT, IDATE TEXT, Offence TEXT, MUDAI TEXT,
    FIRMobile TEXT, DISTRICT TEXT, Property TEXT, iofficer TEXT, iomobile TEXT, NEW3 TEXT, NEW6 TEXT);
-- The case's rows that the hub FrmAddInfo shows, one table per grid, filtered by FirId (Firdetails.Id).
-- The columns are the ones the editors read from those rows, named by the stand-in tokens of stubs/StringTable.vb.
CREATE TABLE FrmWitness (FirId INTEGER, GetString913, GetCachedText398, GetCachedText395, GetString900, GetString902, GetString905, GetString906, GetString907, GetString909, GetString911);
CREATE TABLE Arrested (FirId INTEGER, GetCachedText385, GetString89, GetString90, GetString91, GetString92, GetString93);
CREATE TABLE RecordEditForm (FirId INTEGER, GetString253, GetString254, GetCachedText390, GetString261, GetString262, GetString263, GetString264, GetString265, GetString266, GetString267 BLOB);
CREATE TABLE FrmHamrahi (FirId INTEGER, GetString1038, GetCachedText366, GetCachedText363, GetString1036);
CREATE TABLE FrmMobileIMEI (FirId INTEGER, GetString62, GetString344, GetString349, GetString1044, GetString1045);
CREATE TABLE FrmInkishaf (FirId INTEGER, GetString935, GetCachedText409, GetCachedText406, GetString936);
CREATE TABLE FirEditForm2 (FirId INTEGER, GetString805, GetCachedText442);
CREATE TABLE FrmApplication (FirId INTEGER, GetString1006, GetCachedText434);
CREATE TABLE SpecimenEditorForm (FirId INTEGER, GetString1006, GetCachedText434);
CREATE TABLE FirEditForm (FirId INTEGER, GetString1006, GetCachedText434);
CREATE TABLE FirDetailsForm (FirId INTEGER, GetString813, GetCachedText458);
CREATE TABLE FirEditorForm (FirId INTEGER, GetString813, GetCachedText458);
CREATE TABLE FrmPro (FirId INTEGER, GetString763, GetCachedText482);
CREATE TABLE FrmRobkarTalbi (FirId INTEGER, GetString775, GetCachedText490);
CREATE TABLE FrmWarrant (FirId INTEGER, GetString873, GetCachedText474);
CREATE TABLE FirDetailForm (FirId INTEGER, Transno, IO_Id);
CREATE TABLE ReportEditorForm (FirId INTEGER, CpId, Oid);
