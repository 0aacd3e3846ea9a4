-- UserData.mdb: schema and seed rows of the saved-sizings database (SQLite).
-- The Jet stand-in (stubs/OleDb.vb) runs this whole script when Database/UserData.mdb is missing.

-- One row per saved sizing (frmValveActuatorSizing.UserDataAndConfigurator.vb:212 inserts the 42 text columns as quoted
-- strings, '' included). The newest row is max(ActSizeID) (16.vb:385). createdDate is never written:
-- it defaults to now and frmUserData.vb:36 orders by it (read back as a DateTime).
CREATE TABLE UserData (
    ActSizeID            INTEGER PRIMARY KEY AUTOINCREMENT,
    createdDate          DATETIME DEFAULT CURRENT_TIMESTAMP,
    UserDefine           TEXT COLLATE NOCASE,
    ValveType            TEXT COLLATE NOCASE,
    ProductBrand         TEXT COLLATE NOCASE,
    ValveSeries          TEXT COLLATE NOCASE,
    Filter1              TEXT COLLATE NOCASE,
    Filter2              TEXT COLLATE NOCASE,
    ValveSize            TEXT COLLATE NOCASE,
    DifferentialPressure TEXT COLLATE NOCASE,
    UnitMeasurement      TEXT COLLATE NOCASE,
    VMC                  TEXT COLLATE NOCASE,
    ReqSF                TEXT COLLATE NOCASE,
    SteamMaterial        TEXT COLLATE NOCASE,
    MAST                 TEXT COLLATE NOCASE,
    SupplyPressure       TEXT COLLATE NOCASE,
    ActuatorType         TEXT COLLATE NOCASE,
    FailSafeCondition    TEXT COLLATE NOCASE,
    SymmetricYoke        TEXT COLLATE NOCASE,
    ActuatorModel        TEXT COLLATE NOCASE,
    SeriesType           TEXT COLLATE NOCASE,
    MOP                  TEXT COLLATE NOCASE,
    ActuatorSize         TEXT COLLATE NOCASE,
    NoSpring             TEXT COLLATE NOCASE,
    ActOrientation       TEXT COLLATE NOCASE,
    ManualOverride       TEXT COLLATE NOCASE,
    BreaktoOpen          TEXT COLLATE NOCASE,
    Running              TEXT COLLATE NOCASE,
    EndtoOpen            TEXT COLLATE NOCASE,
    BreaktoClose         TEXT COLLATE NOCASE,
    RuntoClose           TEXT COLLATE NOCASE,
    EndtoClose           TEXT COLLATE NOCASE,
    PneumaticStart       TEXT COLLATE NOCASE,
    ActSF1               TEXT COLLATE NOCASE,
    PneumaticMin         TEXT COLLATE NOCASE,
    ActSF2               TEXT COLLATE NOCASE,
    PneumaticEnd         TEXT COLLATE NOCASE,
    ActSF3               TEXT COLLATE NOCASE,
    SpringStart          TEXT COLLATE NOCASE,
    ActSF4               TEXT COLLATE NOCASE,
    SpringMin            TEXT COLLATE NOCASE,
    ActSF5               TEXT COLLATE NOCASE,
    SpringEnd            TEXT COLLATE NOCASE,
    ActSF6               TEXT COLLATE NOCASE
);

-- The S98 part of a saved sizing: one row per UserDataID (= UserData.ActSizeID, compared unquoted;
-- update-or-insert in frmConfigurator.OptionSelectionAndModelCode.vb:435-508 and frmValveActuatorSizing.UserDataAndConfigurator.vb:420-448).
-- frmUserData.vb:26 joins it to UserData leaving UserData's columns unqualified, so no column
-- name here may repeat one of UserData's.
CREATE TABLE UserDataPart (
    UserDataID     INTEGER PRIMARY KEY,
    ActSize        TEXT COLLATE NOCASE,
    BoreSize       TEXT COLLATE NOCASE,
    CylSize        TEXT COLLATE NOCASE,
    SpringSize     TEXT COLLATE NOCASE,
    BaseCode       TEXT COLLATE NOCASE,
    [Action]       TEXT COLLATE NOCASE,
    MountingYoke   TEXT COLLATE NOCASE,
    Ports          TEXT COLLATE NOCASE,
    StandardOption TEXT COLLATE NOCASE,
    DesignCode     TEXT COLLATE NOCASE,
    Material       TEXT COLLATE NOCASE,
    TempTrim       TEXT COLLATE NOCASE,
    Coating        TEXT COLLATE NOCASE,
    Orientation    TEXT COLLATE NOCASE,
    StemDiameter   TEXT COLLATE NOCASE,
    MountingFlange TEXT COLLATE NOCASE,
    MountingKit    TEXT COLLATE NOCASE,
    Part           TEXT COLLATE NOCASE
);



-- == seed ==
-- Two saved S92/93 sizings for the User Data list (frmUserData), the older first.
INSERT INTO UserData (ActSizeID, createdDate, UserDefine, ValveType, ProductBrand, ValveSeries, Filter1, Filter2, ValveSize, DifferentialPressure, UnitMeasurement, ReqSF, SupplyPressure, ActuatorType, FailSafeCondition, ActuatorModel, SeriesType, ActuatorSize) VALUES (1, '2024-01-10 09:00:00', 'No', 'Ball', 'Acme', 'BV100', '', '', '4', '150', 'psi', '1.00', '80', 'Spring Return', 'FCW', 'S92', 'S92/93', '63');
INSERT INTO UserDataPart (UserDataID, ActSize) VALUES (1, '63');
INSERT INTO UserData (ActSizeID, createdDate, UserDefine, ValveType, ProductBrand, ValveSeries, Filter1, Filter2, ValveSize, DifferentialPressure, UnitMeasurement, ReqSF, SupplyPressure, ActuatorType, FailSafeCondition, ActuatorModel, SeriesType, ActuatorSize) VALUES (2, '2024-02-20 09:00:00', 'No', 'Butterfly', 'Acme', 'BV200', 'CF8M', 'PTFE', '6', '285', 'psi', '1.00', '80', 'Spring Return', 'FCW', 'S92', 'S92/93', '83');
INSERT INTO UserDataPart (UserDataID, ActSize) VALUES (2, '83');
