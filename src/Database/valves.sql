-- valves.mdb: schema and seed rows of the valve/actuator catalogue database (SQLite).
-- The Jet stand-in (stubs/OleDb.vb) runs this whole script when Database/valves.mdb is missing.

-- Conventions: every text column is TEXT COLLATE NOCASE (Jet compares text case-insensitively).
-- Numbers: INTEGER, or DOUBLE (Mono.Data.Sqlite reads a REAL column as Single). Blank = NULL, never '' (read fails).
-- Seed rows: INSERT with an explicit column list.

-- ===================================================================== units / login

-- One row; FrmUnits.vb:71 reads it with select * by name, FrmUnits.vb:136 updates it without WHERE.
CREATE TABLE sizingunits (
    pselection   TEXT COLLATE NOCASE,
    pressureunit TEXT COLLATE NOCASE,
    volumeunit   TEXT COLLATE NOCASE,
    torqueunit   TEXT COLLATE NOCASE,
    tempunit     TEXT COLLATE NOCASE,
    distanceunit TEXT COLLATE NOCASE,
    weightunit   TEXT COLLATE NOCASE,
    sizeunit     TEXT COLLATE NOCASE
);

-- frmMDIAutoSize.vb:68, frmLogin.vb:166,178. Dates are written and compared as short-date text, so TEXT.
CREATE TABLE UserPassword (
    TransID   INTEGER PRIMARY KEY AUTOINCREMENT,
    MonthName TEXT COLLATE NOCASE,
    Years     TEXT COLLATE NOCASE,
    StartDate TEXT COLLATE NOCASE,
    EndDate   TEXT COLLATE NOCASE,
    Passwords TEXT COLLATE NOCASE
);

-- ===================================================================== valve catalogue (sizing screen)

CREATE TABLE ProductBrands (
    pbid         INTEGER PRIMARY KEY,
    ProductBrand TEXT COLLATE NOCASE,
    ProductType  TEXT COLLATE NOCASE,
    displayFlag  TEXT COLLATE NOCASE
);

-- VType must not be NULL (frmValveActuatorSizing.ValveSizeSelection.vb:207,218,232 assign it to a String).
CREATE TABLE ValveTableNames (
    tid          INTEGER PRIMARY KEY,
    brand        TEXT COLLATE NOCASE,
    model        TEXT COLLATE NOCASE,
    Filter1Desc  TEXT COLLATE NOCASE,
    Filter1      TEXT COLLATE NOCASE DEFAULT '',
    Filter2Desc  TEXT COLLATE NOCASE,
    Filter2      TEXT COLLATE NOCASE DEFAULT '',
    visibleflage TEXT COLLATE NOCASE,
    SortOrder    INTEGER,
    VType        TEXT COLLATE NOCASE NOT NULL DEFAULT ''
);

-- tid -> ValveTableNames.tid. Sizes are text ('4', '100'). [Pressure Columns] is a psi list ('150,285,740'),
-- or 'wo'/'MAX'; each listed N needs a numeric column [N psig].
CREATE TABLE ValveTorques (
    tid                INTEGER,
    size_inch          TEXT COLLATE NOCASE,
    size_mm            TEXT COLLATE NOCASE,
    isVisible          TEXT COLLATE NOCASE,
    SortOrder          INTEGER,
    vtype              TEXT COLLATE NOCASE,
    [Pressure Columns] TEXT COLLATE NOCASE,
    Torque_Type        TEXT COLLATE NOCASE,
    Unit               TEXT COLLATE NOCASE,
    [0 psig] DOUBLE,
    [25 psig] DOUBLE,
    [50 psig] DOUBLE,
    [75 psig] DOUBLE,
    [100 psig] DOUBLE,
    [125 psig] DOUBLE,
    [150 psig] DOUBLE,
    [175 psig] DOUBLE,
    [200 psig] DOUBLE,
    [230 psig] DOUBLE,
    [250 psig] DOUBLE,
    [275 psig] DOUBLE,
    [285 psig] DOUBLE,
    [300 psig] DOUBLE,
    [350 psig] DOUBLE,
    [400 psig] DOUBLE,
    [450 psig] DOUBLE,
    [500 psig] DOUBLE,
    [600 psig] DOUBLE,
    [700 psig] DOUBLE,
    [720 psig] DOUBLE,
    [740 psig] DOUBLE,
    [800 psig] DOUBLE,
    [900 psig] DOUBLE,
    [1000 psig] DOUBLE,
    [1200 psig] DOUBLE,
    [1440 psig] DOUBLE,
    [1480 psig] DOUBLE,
    [1500 psig] DOUBLE,
    [2000 psig] DOUBLE,
    [2160 psig] DOUBLE,
    [2220 psig] DOUBLE,
    [2500 psig] DOUBLE,
    [3000 psig] DOUBLE,
    [3600 psig] DOUBLE,
    [3705 psig] DOUBLE,
    [4000 psig] DOUBLE,
    [5000 psig] DOUBLE,
    [6000 psig] DOUBLE,
    [6170 psig] DOUBLE
);

-- Column order mirrors the SELECT of frmValveActuatorSizing.ElsaToFactorsAndStemDia.vb:249 / frmValveActuatorSizing.ValveTorqueLookup.vb:342, which reads
-- by position (StemDia = 19, Stem_AF_KEY..ValveMtgFlg = 20..23); size_mm and SortOrder come last.
CREATE TABLE ValveMASTdata (
    Model       TEXT COLLATE NOCASE,
    size_inch   TEXT COLLATE NOCASE,
    MAST1       TEXT COLLATE NOCASE,
    StemMat1    TEXT COLLATE NOCASE,
    MAST2       TEXT COLLATE NOCASE,
    StemMat2    TEXT COLLATE NOCASE,
    MAST3       TEXT COLLATE NOCASE,
    StemMat3    TEXT COLLATE NOCASE,
    MAST4       TEXT COLLATE NOCASE,
    StemMat4    TEXT COLLATE NOCASE,
    MAST5       TEXT COLLATE NOCASE,
    StemMat5    TEXT COLLATE NOCASE,
    MAST6       TEXT COLLATE NOCASE,
    StemMat6    TEXT COLLATE NOCASE,
    MAST7       TEXT COLLATE NOCASE,
    StemMat7    TEXT COLLATE NOCASE,
    MAST8       TEXT COLLATE NOCASE,
    StemMat8    TEXT COLLATE NOCASE,
    TrqUnit     TEXT COLLATE NOCASE,
    StemDia     TEXT COLLATE NOCASE,
    Stem_AF_KEY TEXT COLLATE NOCASE,
    Stem_Proj   TEXT COLLATE NOCASE,
    StemType    TEXT COLLATE NOCASE,
    ValveMtgFlg TEXT COLLATE NOCASE,
    StemDia_MM  TEXT COLLATE NOCASE,
    size_mm     TEXT COLLATE NOCASE,
    SortOrder   INTEGER
);

-- Factors are read as Rows(0)(0..4) of BREAK_CLOSE,RUN,END_OPEN,BREAK_OPEN,SEATING and tested
-- with ToString <> "0" (frmValveActuatorSizing.LoadAndSelectionHandlers.vb:68-211): store a zero factor as 0.
CREATE TABLE TorqueFactors (
    APPTYPE     TEXT COLLATE NOCASE,
    VTYPE       TEXT COLLATE NOCASE,
    BREAK_CLOSE DOUBLE,
    RUN         DOUBLE,
    END_OPEN    DOUBLE,
    BREAK_OPEN  DOUBLE,
    SEATING     DOUBLE,
    DisplayFlag TEXT COLLATE NOCASE
);

-- Result is discarded (frmValveActuatorSizing.S98LabelsAndSupplyList.vb:78,80); the table only has to exist.
CREATE TABLE ActuatorModels (
    amid          INTEGER PRIMARY KEY,
    ActuatorModel TEXT COLLATE NOCASE
);

CREATE TABLE tb_customers (
    cid          INTEGER PRIMARY KEY,
    CustomerName TEXT COLLATE NOCASE
);

CREATE TABLE tb_projects (
    cid         INTEGER,
    projectname TEXT COLLATE NOCASE
);

-- User-defined valve torques: frmValveActuatorSizing.DropListsAndS92Model.vb:379, frmValveActuatorSizing.LoadAndSelectionHandlers.vb:501,506, frmValveActuatorSizing.ValveSizeSelection.vb:66,492; frmUserDefined.vb:67.
CREATE TABLE tb_valvetorque (
    vtid            INTEGER PRIMARY KEY AUTOINCREMENT,
    manufacturer    TEXT COLLATE NOCASE,
    valvemodel      TEXT COLLATE NOCASE,
    seatmaterial    TEXT COLLATE NOCASE,
    PackingMaterial TEXT COLLATE NOCASE,
    BodyMaterial    TEXT COLLATE NOCASE,
    TrimMaterial    TEXT COLLATE NOCASE,
    BPDMaterial     TEXT COLLATE NOCASE,
    StemMaterial    TEXT COLLATE NOCASE,
    valvesize       TEXT COLLATE NOCASE,
    linepressure    DOUBLE,
    breaktoopen     DOUBLE,
    mast            DOUBLE,
    valvetype       TEXT COLLATE NOCASE,
    Isfactor        TEXT COLLATE NOCASE,
    Modulating      TEXT COLLATE NOCASE,
    displayFlag     TEXT COLLATE NOCASE,
    isVisible       TEXT COLLATE NOCASE
);

CREATE TABLE tb_ValveSize (
    size_inch TEXT COLLATE NOCASE,
    size_mm   TEXT COLLATE NOCASE,
    isVisible TEXT COLLATE NOCASE
);

CREATE TABLE VMCAssignData (
    VMC             TEXT COLLATE NOCASE,
    Val_Size_inch   TEXT COLLATE NOCASE,
    Val_Size_mm     TEXT COLLATE NOCASE,
    Val_Series      TEXT COLLATE NOCASE,
    Top_Plate_ISO   TEXT COLLATE NOCASE,
    Stem_Across     TEXT COLLATE NOCASE,
    Stem_Diameter   TEXT COLLATE NOCASE,
    Height_Above_PL TEXT COLLATE NOCASE,
    Key_Size        TEXT COLLATE NOCASE,
    Description1    TEXT COLLATE NOCASE
);

-- ElsaTo brand factors (frmElsaToFactors.vb:34-97,177).
CREATE TABLE elsatofactors (
    media          TEXT COLLATE NOCASE,
    factor         DOUBLE,
    factor_type    TEXT COLLATE NOCASE,
    SortOrder      INTEGER,
    ValveSize_inch TEXT COLLATE NOCASE,
    ValveSize_mm   TEXT COLLATE NOCASE,
    valvemodel     TEXT COLLATE NOCASE
);

-- ===================================================================== actuators

-- S92/S93 rack and pinion torques (lb-in). No ORDER BY in frmValveActuatorSizing.S92ActuatorSearch.vb:152-223:
-- insertion order is selection order. SPR_* are compared unquoted (>= n).
CREATE TABLE S92_93ActTorque (
    ActSeries            TEXT COLLATE NOCASE,
    ActType              TEXT COLLATE NOCASE,
    ActSize_mm           TEXT COLLATE NOCASE,
    Num_Springs          TEXT COLLATE NOCASE,
    Pressure_Columns     TEXT COLLATE NOCASE,
    Pressure_Columns_bar TEXT COLLATE NOCASE,
    [40_Start_Psig]      DOUBLE,
    [40_End_Psig]        DOUBLE,
    [60_Start_Psig]      DOUBLE,
    [60_End_Psig]        DOUBLE,
    [80_Start_Psig]      DOUBLE,
    [80_End_Psig]        DOUBLE,
    [100_Start_Psig]     DOUBLE,
    [100_End_Psig]       DOUBLE,
    [120_Start_Psig]     DOUBLE,
    [120_End_Psig]       DOUBLE,
    SPR_Start_Psig       DOUBLE,
    SPR_End_Psig         DOUBLE
);

-- S98 pressure modules. PM is text ('07'; sized with Val(PM), configurator orders by PM as text).
-- ActModel = 'S981'..'S989' (sizing); T_Nm = first 6 chars of the Torque Module option (configurator).
-- Piston1Dia is read back as a number and matched as text to the 'Cylinder Size' OptText1 (frmConfigurator.OptionSelectionAndModelCode.vb:256): OptText1 '6', not '6.0'.
CREATE TABLE ActPrModData (
    ActModel     TEXT COLLATE NOCASE,
    T_Nm         TEXT COLLATE NOCASE,
    PM           TEXT COLLATE NOCASE,
    ActSize      TEXT COLLATE NOCASE,
    CylinderSize TEXT COLLATE NOCASE,
    Piston1Dia   DOUBLE,
    RodDia       DOUBLE,
    MomentArm    DOUBLE,
    PortSize     TEXT COLLATE NOCASE
);

-- S98 spring modules. LoadFi is compared unquoted (LoadFi > 0).
CREATE TABLE ActSpringdata (
    ActModel   TEXT COLLATE NOCASE,
    ActSize    TEXT COLLATE NOCASE,
    T_Nm       TEXT COLLATE NOCASE,
    SpringCan  TEXT COLLATE NOCASE,
    SpringSize TEXT COLLATE NOCASE,
    LoadFi     DOUBLE,
    LoadFc     DOUBLE
);

-- ===================================================================== S98 configurator and part-number decoder

-- Option is the display text, OptText1 the code. id is a surrogate key (the code never names it).
CREATE TABLE DropdownOptions (
    id           INTEGER PRIMARY KEY,
    ProductCat   TEXT COLLATE NOCASE,
    OptionFilter TEXT COLLATE NOCASE,
    Option       TEXT COLLATE NOCASE,
    OptText1     TEXT COLLATE NOCASE,
    OptText2     TEXT COLLATE NOCASE,
    OptText3     TEXT COLLATE NOCASE,
    OptText4     TEXT COLLATE NOCASE,
    OptValue1    TEXT COLLATE NOCASE,
    SortOrder    INTEGER
);

-- One '1'/'0' column per ActSpringdata.SpringSize value: frmConfigurator.OptionSelectionAndModelCode.vb:56 uses the
-- selected spring size as a column name ([S3] = '1'). A seed with other spring sizes must add
-- those columns (ALTER TABLE ActOverRides ADD COLUMN [..] TEXT COLLATE NOCASE).
CREATE TABLE ActOverRides (
    ActModel       TEXT COLLATE NOCASE,
    StandardOption TEXT COLLATE NOCASE,
    Spring_Type    TEXT COLLATE NOCASE,
    SpringNone     TEXT COLLATE NOCASE,
    [S1]           TEXT COLLATE NOCASE,
    [S2]           TEXT COLLATE NOCASE,
    [S3]           TEXT COLLATE NOCASE,
    [S4]           TEXT COLLATE NOCASE,
    [S5]           TEXT COLLATE NOCASE,
    [S6]           TEXT COLLATE NOCASE,
    [S7]           TEXT COLLATE NOCASE,
    [S8]           TEXT COLLATE NOCASE,
    [S9]           TEXT COLLATE NOCASE
);

-- Bore sizes (inch, as text; '' when none) per actuator size code.
CREATE TABLE ActBoreNew (
    Act_Size TEXT COLLATE NOCASE PRIMARY KEY,
    OptText1 TEXT COLLATE NOCASE,
    OptText2 TEXT COLLATE NOCASE,
    OptText3 TEXT COLLATE NOCASE,
    OptText4 TEXT COLLATE NOCASE
);

-- ActModel is a list of size codes matched with InStr; StemDia is a number as text (val(StemDia)).
CREATE TABLE YokeBoreDia (
    ActModel  TEXT COLLATE NOCASE,
    StemDia   TEXT COLLATE NOCASE,
    BoreCode  TEXT COLLATE NOCASE,
    UseInsert TEXT COLLATE NOCASE
);

CREATE TABLE Stem_Yokebore_Dia (
    YokeboreDia TEXT COLLATE NOCASE,
    StemDia     TEXT COLLATE NOCASE,
    StemDia_MM  TEXT COLLATE NOCASE
);

CREATE TABLE ActMountingKitNew (
    Act_MK_Name TEXT COLLATE NOCASE,
    Act_Size    TEXT COLLATE NOCASE,
    Act_Bore    TEXT COLLATE NOCASE,
    Valve_Stem  TEXT COLLATE NOCASE,
    VMC         TEXT COLLATE NOCASE,
    Kit_Part    TEXT COLLATE NOCASE
);

-- Only read by the uncalled GetMountingKit (frmConfigurator.YokeBoreAndMountingKit.vb:463,496,507).
CREATE TABLE ActMountingBase (
    ActModel TEXT COLLATE NOCASE,
    ISObase1 TEXT COLLATE NOCASE,
    ISObase2 TEXT COLLATE NOCASE
);

CREATE TABLE DirectMountingKit (
    [DMK P\N]      TEXT COLLATE NOCASE,
    [Valve Flange] TEXT COLLATE NOCASE,
    [Valve stem]   TEXT COLLATE NOCASE,
    [Actuator]     TEXT COLLATE NOCASE
);

-- Read with select * by column name (frmConfigurator.KitSheetRows.vb:23). Atcuator [sic].
CREATE TABLE Seal_Kit_Details (
    Model                          TEXT COLLATE NOCASE,
    Atcuator                       TEXT COLLATE NOCASE,
    [Size]                         TEXT COLLATE NOCASE,
    Torque_Module_SEAL_KIT         TEXT COLLATE NOCASE,
    PRESSURE_MODULE_SEAL_KIT       TEXT COLLATE NOCASE,
    SPRING_MODULE_SEAL_KIT         TEXT COLLATE NOCASE,
    Torque_Module_REPAIR_KIT       TEXT COLLATE NOCASE,
    PRESSURE_MODULE_REPAIR_KIT     TEXT COLLATE NOCASE,
    SPRING_MODULE_REPAIR_KIT       TEXT COLLATE NOCASE,
    Jack_Screw_Direct_Drive_DA     TEXT COLLATE NOCASE,
    Jack_Screw_Bevel_Gear_Drive_DA TEXT COLLATE NOCASE,
    Hydraulic_Override_DA          TEXT COLLATE NOCASE
);

-- Read with select * by column name (frmConfigurator.KitSheetRows.vb:76,177).
CREATE TABLE SR_Override_Kit (
    Model                          TEXT COLLATE NOCASE,
    Actuator                       TEXT COLLATE NOCASE,
    Spring                         TEXT COLLATE NOCASE,
    Jack_Screw_Direct_Drive_SR     TEXT COLLATE NOCASE,
    Jack_Screw_Bevel_Gear_Drive_SR TEXT COLLATE NOCASE,
    Hydraulic_Override_SR          TEXT COLLATE NOCASE
);

-- Part-number decoder lookups (frmDecodepartno.vb:31-170): code -> name.
CREATE TABLE DActSize         (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);
CREATE TABLE DCylinderSize    (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);
CREATE TABLE DSpringSize      (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);
CREATE TABLE DAction          (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);
CREATE TABLE DMountingYoke    (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);
CREATE TABLE DPorts           (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);
CREATE TABLE DStandardOptions (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);
CREATE TABLE DDesignCode      (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);
CREATE TABLE DMOC             (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);
CREATE TABLE DTempTrim        (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);
CREATE TABLE DCoating         (code TEXT COLLATE NOCASE PRIMARY KEY, name TEXT COLLATE NOCASE);

-- ===================================================================== other screens

-- Volume tank (frmVolumeTank.vb:140, select * read by name). Model = size code ('12E2'), Cylinder = 2-digit PM ('08').
CREATE TABLE Act_Volume_Details (
    Model    TEXT COLLATE NOCASE,
    Cylinder TEXT COLLATE NOCASE,
    RodEnd   DOUBLE,
    CapEnd   DOUBLE
);

-- S54 position sensors. Joined with S54MountingKit on (CalrivanPartNo, Type); the join's WHERE leaves
-- Electricaloutput, SolenoidConnector, Electricalconnection unqualified, so they exist only here.
CREATE TABLE S54SensorPartNo (
    CalrivanPartNo           TEXT COLLATE NOCASE,
    Type                     TEXT COLLATE NOCASE,
    Electricaloutput         TEXT COLLATE NOCASE,
    Electricalconnection     TEXT COLLATE NOCASE,
    SolenoidConnector        TEXT COLLATE NOCASE,
    OperatingVoltage         TEXT COLLATE NOCASE,
    SwitchingFunction        TEXT COLLATE NOCASE,
    GeneralPurposeCerts      TEXT COLLATE NOCASE,
    HazardousCerts           TEXT COLLATE NOCASE,
    SILRating                TEXT COLLATE NOCASE,
    MainCord                 TEXT COLLATE NOCASE,
    [SolenoidConnector(S60)] TEXT COLLATE NOCASE,
    [SolenoidConnector(S62)] TEXT COLLATE NOCASE,
    [SolenoidConnector(S63)] TEXT COLLATE NOCASE,
    YCon                     TEXT COLLATE NOCASE,
    [YConPN(S60)]            TEXT COLLATE NOCASE,
    [YConPN(S62)]            TEXT COLLATE NOCASE,
    [YConPN(S63)]            TEXT COLLATE NOCASE,
    PrewireKit               TEXT COLLATE NOCASE
);

-- Actuatorsize, Sizes, Unit exist only here (unqualified in the join). Sizes: 'All Sizes', 'n' or 'lo-hi'.
CREATE TABLE S54MountingKit (
    Actuatorsize   TEXT COLLATE NOCASE,
    Sizes          TEXT COLLATE NOCASE,
    Unit           TEXT COLLATE NOCASE,
    Type           TEXT COLLATE NOCASE,
    Kit            TEXT COLLATE NOCASE,
    CalrivanPartNo TEXT COLLATE NOCASE
);

-- S5X valve status monitors. Min/Max are text ('All Sizes' or a size); the stand-in casts
-- ltrim(rtrim(Min)) <= n to REAL (frmS5XSensor.vb:588-589).
CREATE TABLE S5XValveStatusMonitor (
    CalrivanPartNo TEXT COLLATE NOCASE,
    ActSeries      TEXT COLLATE NOCASE,
    Min            TEXT COLLATE NOCASE,
    Max            TEXT COLLATE NOCASE,
    Unit           TEXT COLLATE NOCASE,
    MonSeries      TEXT COLLATE NOCASE,
    Type           TEXT COLLATE NOCASE
);

-- ===================================================================== seed

-- Units (one row; FrmUnits.Designer.vb combo texts).
INSERT INTO sizingunits (pselection, pressureunit, volumeunit, torqueunit, tempunit, distanceunit, weightunit, sizeunit)
VALUES ('Imperial', 'psig', 'in ^3', 'Lb-in', 'Degrees F', 'inches', 'lbs', 'inch');



-- == seed: base ==
-- S98 actuator modules shared by the S98 sizing and the configurator: torque module S982 (12E2).
INSERT INTO ActPrModData (ActModel, T_Nm, PM, ActSize, CylinderSize, Piston1Dia, RodDia, MomentArm, PortSize) VALUES ('S982', '1200Nm', '01', '12E2', '4"', 4, 1, 4, '1/4 NPT');
INSERT INTO ActPrModData (ActModel, T_Nm, PM, ActSize, CylinderSize, Piston1Dia, RodDia, MomentArm, PortSize) VALUES ('S982', '1200Nm', '02', '12E2', '6"', 6, 1, 4, '1/4 NPT');
INSERT INTO ActSpringdata (ActModel, ActSize, T_Nm, SpringCan, SpringSize, LoadFi, LoadFc) VALUES ('S982', '12E2', '1200Nm', 'SR1', 'S1', 700, 1000);








-- == seed: sizing valves and S92/93 ==
-- Brand Acme (pbid 1: the brand Load selects first). BV100 has no filters and the one-row torque
-- form (Lb-in, spread by TorqueFactors); BV200 has two filters and the OT/RT/CT form (Nm).
INSERT INTO ProductBrands (pbid, ProductBrand, ProductType, displayFlag) VALUES (1, 'Acme', 'Standard', '1');
INSERT INTO ValveTableNames (tid, brand, model, Filter1Desc, Filter1, Filter2Desc, Filter2, visibleflage, SortOrder, VType) VALUES (1, 'Acme', 'BV100', NULL, '', NULL, '', '1', 1, 'Ball');
INSERT INTO ValveTableNames (tid, brand, model, Filter1Desc, Filter1, Filter2Desc, Filter2, visibleflage, SortOrder, VType) VALUES (2, 'Acme', 'BV200', 'Body', 'CF8M', 'Seat', 'PTFE', '1', 2, 'Butterfly');
INSERT INTO ValveTorques (tid, size_inch, size_mm, isVisible, SortOrder, vtype, [Pressure Columns], Torque_Type, Unit, [150 psig], [285 psig]) VALUES (1, '4', '100', '1', 1, 'Ball', '150,285', NULL, 'Lb-in', 600, 800);
INSERT INTO ValveTorques (tid, size_inch, size_mm, isVisible, SortOrder, vtype, [Pressure Columns], Torque_Type, Unit, [150 psig], [285 psig]) VALUES (2, '6', '150', '1', 1, 'Butterfly', '150,285', 'OT', 'Nm', 100, 120);
INSERT INTO ValveTorques (tid, size_inch, size_mm, isVisible, SortOrder, vtype, [Pressure Columns], Torque_Type, Unit, [150 psig], [285 psig]) VALUES (2, '6', '150', '1', 2, 'Butterfly', '150,285', 'RT', 'Nm', 40, 50);
INSERT INTO ValveTorques (tid, size_inch, size_mm, isVisible, SortOrder, vtype, [Pressure Columns], Torque_Type, Unit, [150 psig], [285 psig]) VALUES (2, '6', '150', '1', 3, 'Butterfly', '150,285', 'CT', 'Nm', 80, 90);
INSERT INTO TorqueFactors (APPTYPE, VTYPE, BREAK_CLOSE, RUN, END_OPEN, BREAK_OPEN, SEATING, DisplayFlag) VALUES ('ONOFF', 'Ball', 1, 0.5, 0.5, 1, 1, '1');
INSERT INTO TorqueFactors (APPTYPE, VTYPE, BREAK_CLOSE, RUN, END_OPEN, BREAK_OPEN, SEATING, DisplayFlag) VALUES ('ONOFF', 'Butterfly', 1, 0.6, 0.6, 1, 0.9, '1');
INSERT INTO ValveMASTdata (Model, size_inch, size_mm, MAST1, StemMat1, MAST2, StemMat2, TrqUnit, StemDia, Stem_AF_KEY, Stem_Proj, StemType, ValveMtgFlg, StemDia_MM, SortOrder) VALUES ('BV100', '4', '100', '3000', '17-4PH', '2000', '316 SS', 'Lb-in', '0.875', '0.25', '1.5', 'Keyed', 'F07', '22', 1);
INSERT INTO ValveMASTdata (Model, size_inch, size_mm, MAST1, StemMat1, TrqUnit, StemDia, Stem_AF_KEY, Stem_Proj, StemType, ValveMtgFlg, StemDia_MM, SortOrder) VALUES ('BV200', '6', '150', '400', '17-4PH', 'Nm', '1.125', '0.875', '1.75', 'Double D', 'F10', '28', 1);
INSERT INTO VMCAssignData (VMC, Val_Size_inch, Val_Size_mm, Val_Series, Top_Plate_ISO, Stem_Across, Stem_Diameter, Height_Above_PL, Key_Size, Description1) VALUES ('V_07', '4', '100', 'BV100', 'F07', '0.25', '0.875', '1.5', '0.25', 'BV100 4 inch');
-- S92 (double acting) and S93 (spring return) torques in lb-in, smallest first: the first row
-- that passes is taken (S92 63 and S93 83 are too small for BV100 at 80 psig).
INSERT INTO S92_93ActTorque (ActSeries, ActType, ActSize_mm, Num_Springs, Pressure_Columns, Pressure_Columns_bar, [40_Start_Psig], [40_End_Psig], [60_Start_Psig], [60_End_Psig], [80_Start_Psig], [80_End_Psig], [100_Start_Psig], [100_End_Psig], [120_Start_Psig], [120_End_Psig], SPR_Start_Psig, SPR_End_Psig) VALUES ('S92', 'DA', '63', '0', '40,60,80,100,120', '2.8,4.1,5.5,6.9,8.3', 300, 250, 450, 380, 600, 500, 750, 630, 900, 750, NULL, NULL);
INSERT INTO S92_93ActTorque (ActSeries, ActType, ActSize_mm, Num_Springs, Pressure_Columns, Pressure_Columns_bar, [40_Start_Psig], [40_End_Psig], [60_Start_Psig], [60_End_Psig], [80_Start_Psig], [80_End_Psig], [100_Start_Psig], [100_End_Psig], [120_Start_Psig], [120_End_Psig], SPR_Start_Psig, SPR_End_Psig) VALUES ('S92', 'DA', '83', '0', '40,60,80,100,120', '2.8,4.1,5.5,6.9,8.3', 600, 500, 900, 750, 1200, 1000, 1500, 1250, 1800, 1500, NULL, NULL);
INSERT INTO S92_93ActTorque (ActSeries, ActType, ActSize_mm, Num_Springs, Pressure_Columns, Pressure_Columns_bar, [40_Start_Psig], [40_End_Psig], [60_Start_Psig], [60_End_Psig], [80_Start_Psig], [80_End_Psig], [100_Start_Psig], [100_End_Psig], [120_Start_Psig], [120_End_Psig], SPR_Start_Psig, SPR_End_Psig) VALUES ('S92', 'DA', '93', '0', '40,60,80,100,120', '2.8,4.1,5.5,6.9,8.3', 1000, 850, 1500, 1270, 2000, 1700, 2500, 2120, 3000, 2550, NULL, NULL);
INSERT INTO S92_93ActTorque (ActSeries, ActType, ActSize_mm, Num_Springs, Pressure_Columns, Pressure_Columns_bar, [40_Start_Psig], [40_End_Psig], [60_Start_Psig], [60_End_Psig], [80_Start_Psig], [80_End_Psig], [100_Start_Psig], [100_End_Psig], [120_Start_Psig], [120_End_Psig], SPR_Start_Psig, SPR_End_Psig) VALUES ('S93', 'SR', '83', '5', '40,60,80,100,120', '2.8,4.1,5.5,6.9,8.3', 250, 150, 400, 250, 550, 350, 700, 450, 850, 550, 1000, 650);
INSERT INTO S92_93ActTorque (ActSeries, ActType, ActSize_mm, Num_Springs, Pressure_Columns, Pressure_Columns_bar, [40_Start_Psig], [40_End_Psig], [60_Start_Psig], [60_End_Psig], [80_Start_Psig], [80_End_Psig], [100_Start_Psig], [100_End_Psig], [120_Start_Psig], [120_End_Psig], SPR_Start_Psig, SPR_End_Psig) VALUES ('S93', 'SR', '93', '6', '40,60,80,100,120', '2.8,4.1,5.5,6.9,8.3', 600, 400, 1000, 700, 1400, 1000, 1800, 1300, 2200, 1600, 1500, 900);








-- == seed: S98 and ElsaTo ==
-- S98 sizing valve: brand Largo, model L98, filters WCB and Metal, 4 inch / 100 mm, one DP 150 psig (10.34 bar),
-- OT/RT/CT 600/300/500 Nm (5310/2655/4425 Lb-in). MAST 5000 Nm stays above every S98 torque shown.
INSERT INTO ProductBrands (pbid, ProductBrand, ProductType, displayFlag) VALUES (100, 'Largo', 'Standard', '1');
INSERT INTO ProductBrands (pbid, ProductBrand, ProductType, displayFlag) VALUES (101, 'ElsaTo', 'Standard', '1');
INSERT INTO ValveTableNames (tid, brand, model, Filter1Desc, Filter1, Filter2Desc, Filter2, visibleflage, SortOrder, VType) VALUES (401, 'Largo', 'L98', 'Body', 'WCB', 'Seat', 'Metal', '1', 1, 'Plug');
INSERT INTO ValveTorques (tid, size_inch, size_mm, isVisible, SortOrder, vtype, [Pressure Columns], Torque_Type, Unit, [150 psig]) VALUES (401, '4', '100', '1', 1, 'Plug', '150', 'OT', 'Nm', 600);
INSERT INTO ValveTorques (tid, size_inch, size_mm, isVisible, SortOrder, vtype, [Pressure Columns], Torque_Type, Unit, [150 psig]) VALUES (401, '4', '100', '1', 2, 'Plug', '150', 'RT', 'Nm', 300);
INSERT INTO ValveTorques (tid, size_inch, size_mm, isVisible, SortOrder, vtype, [Pressure Columns], Torque_Type, Unit, [150 psig]) VALUES (401, '4', '100', '1', 3, 'Plug', '150', 'CT', 'Nm', 500);
INSERT INTO TorqueFactors (APPTYPE, VTYPE, BREAK_CLOSE, RUN, END_OPEN, BREAK_OPEN, SEATING, DisplayFlag) VALUES ('ONOFF', 'Plug', 1, 0.5, 0.5, 0.5, 0.8, '0');
INSERT INTO ValveMASTdata (Model, size_inch, size_mm, MAST1, StemMat1, TrqUnit, StemDia, Stem_AF_KEY, Stem_Proj, StemType, ValveMtgFlg, StemDia_MM, SortOrder) VALUES ('L98', '4', '100', '5000', '17-4PH', 'Nm', '1.25', '0.375', '2', 'Key', 'F12', '31.75', 1);
INSERT INTO VMCAssignData (VMC, Val_Size_inch, Val_Size_mm, Val_Series) VALUES ('V_98', '4', '100', 'L98');
-- Torque module 12E2 as an available size (CheckAvaliableSize) and the configurator's torque module.
INSERT INTO DropdownOptions (ProductCat, OptionFilter, Option, OptText1, OptText2, OptText3, SortOrder) VALUES ('S98', 'Torque Module', '1200Nm', '12E2', 'F12', '2', 1);
-- S983 (18E2), where the MOP-exceeded re-size lands.
INSERT INTO ActPrModData (ActModel, T_Nm, PM, ActSize, CylinderSize, Piston1Dia, RodDia, MomentArm, PortSize) VALUES ('S983', '1800Nm', '01', '18E2', '6"', 6, 1, 4.5, '1/4 NPT');
INSERT INTO ActSpringdata (ActModel, ActSize, T_Nm, SpringCan, SpringSize, LoadFi, LoadFc) VALUES ('S983', '18E2', '1800Nm', 'SR1', 'S1', 900, 1300);
-- ElsaTo valve E2, 4 inch, one DP 150 psig, one torque 400 Nm, with its factors.
INSERT INTO ValveTableNames (tid, brand, model, Filter1Desc, Filter1, Filter2Desc, Filter2, visibleflage, SortOrder, VType) VALUES (402, 'ElsaTo', 'E2', 'Body', 'WCB', 'Seat', 'Metal', '1', 1, 'Plug');
INSERT INTO ValveTorques (tid, size_inch, size_mm, isVisible, SortOrder, vtype, [Pressure Columns], Torque_Type, Unit, [150 psig]) VALUES (402, '4', '100', '1', 1, 'Plug', '150', 'OT', 'Nm', 400);
INSERT INTO ValveMASTdata (Model, size_inch, size_mm, MAST1, StemMat1, TrqUnit, StemDia, Stem_AF_KEY, Stem_Proj, StemType, ValveMtgFlg, StemDia_MM, SortOrder) VALUES ('E2', '4', '100', '5000', '17-4PH', 'Nm', '1.25', '0.375', '2', 'Key', 'F12', '31.75', 1);
INSERT INTO elsatofactors (media, factor, factor_type, SortOrder) VALUES ('Clean Gas', 1.25, 'Application Factor', 1);
INSERT INTO elsatofactors (media, factor, factor_type, SortOrder) VALUES ('Slurry', 1.5, 'Application Factor', 2);
INSERT INTO elsatofactors (media, factor, factor_type, SortOrder) VALUES ('Daily', 0.1, 'Frequency', 1);
INSERT INTO elsatofactors (media, factor, factor_type, SortOrder, ValveSize_inch, ValveSize_mm, valvemodel) VALUES ('MCU 4', 20, 'MCU', 1, '4', '100', 'E2');
INSERT INTO elsatofactors (media, factor, factor_type, SortOrder, ValveSize_inch, ValveSize_mm, valvemodel) VALUES ('MCU 6', 30, 'MCU', 2, '4', '100', 'E2');








-- == seed: configurator and decoder ==
-- S98 part-number options (frmConfigurator) for torque module 1200Nm = 12E2 (its Torque Module row is in
-- the S98 seed), cylinders 4" and 6", spring S1.
INSERT INTO DropdownOptions (ProductCat, OptionFilter, Option, OptText1, OptText2, OptText3, SortOrder) VALUES
 ('S98', 'Cylinder Size', '4 inch', '4', NULL, '1', 1),
 ('S98', 'Cylinder Size', '6 inch', '6', NULL, '2', 2),
 ('S98', 'Action', 'Double Acting, Single Cylinder', 'A', NULL, NULL, 1),
 ('S98', 'Action', 'Double Acting, Dual Cylinder', 'B', NULL, NULL, 2),
 ('S98', 'Action', 'Spring Return, Fail Close (FCW)', 'C', NULL, NULL, 3),
 ('S98', 'Action', 'Spring Return, Fail Open (FCCW)', 'D', NULL, NULL, 4),
 ('S98', 'Mounting Yoke', 'ISO / Symmetric', 'S', NULL, NULL, 1),
 ('S98', 'Mounting Yoke', 'ISO / Canted', 'C', NULL, NULL, 2),
 ('S98', 'Ports', 'Standard', '0', NULL, NULL, 1),
 ('S98', 'Ports', 'Single, Custom Thread', '1', NULL, NULL, 2),
 ('S98', 'Ports', 'Dual, Custom Thread', '2', NULL, NULL, 3),
 ('S98', 'Standard Options', 'None', '0', NULL, NULL, 1),
 ('S98', 'Standard Options', 'Jackscrew Direct Drive', 'J', NULL, NULL, 2),
 ('S98', 'Standard Options', 'Hydraulic Override', 'H', NULL, NULL, 3),
 ('S98', 'Design Code', 'Standard', '00', 'Non PED', 'Standard', 1),
 ('S98', 'Design Code', 'Dual Ports', '01', 'Non PED', 'Standard', 2),
 ('S98', 'Design Code', 'Hydraulic Override 2H1', '21', 'Non PED', '2H1', 1),
 ('S98', 'MOC', 'Standard', '0', NULL, NULL, 1),
 ('S98', 'MOC', 'Stainless Steel', '1', NULL, NULL, 2),
 ('S98', 'Temp Trim', 'Standard', 'S', 'Non PED', 'psig', 1),
 ('S98', 'Temp Trim', 'Low Temp', 'L', 'Non PED', 'psig', 2),
 ('S98', 'Coatings', 'Standard', '0', NULL, NULL, 1),
 ('S98', 'Coatings', 'Epoxy', '1', NULL, NULL, 2);
-- Standard options allowed for 12E2 with spring S1.
INSERT INTO ActOverRides (ActModel, StandardOption, Spring_Type, SpringNone, [S1]) VALUES
 ('12E2', 'Jackscrew Direct Drive', 'SR', '0', '1'),
 ('12E2', 'Hydraulic Override', 'SR', '0', '1');
INSERT INTO ActBoreNew (Act_Size, OptText1, OptText2, OptText3, OptText4) VALUES ('12E2', '0.750', '0.875', '1.181', NULL);
-- 12E2's largest yoke bore is 1.181, bore option 3; the Largo L98 valve (VMC V_98) takes a direct kit.
INSERT INTO YokeBoreDia (ActModel, StemDia, BoreCode) VALUES ('12E2', '1.181', 'C');
INSERT INTO ActMountingKitNew (Act_MK_Name, Act_Size, Act_Bore, Valve_Stem, VMC, Kit_Part) VALUES
 ('Direct Mounting Kit', '12E2', '1.181', '1.25', 'V_98', 'MK-12E2-V98'),
 ('Adaptor Mounting Kit', '45E1', NULL, NULL, 'V_98', 'AK-45E1'),
 ('Direct Mounting Kit', '45E1', NULL, NULL, 'V_98', 'DK-45E1'),
 ('Direct Mounting Kit', '45E2', NULL, NULL, 'V_98', 'DK-45E2'),
 ('Step Mounting Kit', '45E2', NULL, NULL, 'V_98', 'SK-45E2'),
 ('Step Mounting Kit', '73E2', NULL, NULL, 'V_98', 'SK-73E2'),
 ('Stud Mounting Kit', '73E2', NULL, NULL, 'V_98', 'TK-73E2');
INSERT INTO Seal_Kit_Details (Model, Atcuator, [Size], Torque_Module_SEAL_KIT, PRESSURE_MODULE_SEAL_KIT, SPRING_MODULE_SEAL_KIT, Torque_Module_REPAIR_KIT, PRESSURE_MODULE_REPAIR_KIT, SPRING_MODULE_REPAIR_KIT, Jack_Screw_Direct_Drive_DA, Jack_Screw_Bevel_Gear_Drive_DA, Hydraulic_Override_DA) VALUES
 ('12E2', 'Standard', '6', 'SK-12E2-TM', 'SK-12E2-PM6', 'SK-12E2-SM1', 'RK-12E2-TM', 'RK-12E2-PM6', 'RK-12E2-SM1', NULL, NULL, NULL);
INSERT INTO SR_Override_Kit (Model, Actuator, Spring, Jack_Screw_Direct_Drive_SR, Jack_Screw_Bevel_Gear_Drive_SR, Hydraulic_Override_SR) VALUES
 ('12E2', 'Standard', '1', 'OK-12E2-JSR', 'NA', 'OK-12E2-HSR');
-- Part-number decoder (frmDecodepartno): the codes the options above build.
INSERT INTO DActSize (code, name) VALUES ('2', '12E2');
INSERT INTO DCylinderSize (code, name) VALUES ('1', '4'), ('2', '6');
INSERT INTO DSpringSize (code, name) VALUES ('0', 'None'), ('1', 'S1');
INSERT INTO DAction (code, name) VALUES ('A', 'Double Acting, Single Cylinder'), ('B', 'Double Acting, Dual Cylinder'), ('C', 'Spring Return, Fail Close (FCW)'), ('D', 'Spring Return, Fail Open (FCCW)');
INSERT INTO DMountingYoke (code, name) VALUES ('S', 'ISO / Symmetric'), ('C', 'ISO / Canted');
INSERT INTO DPorts (code, name) VALUES ('0', 'Standard'), ('1', 'Single, Custom Thread'), ('2', 'Dual, Custom Thread');
INSERT INTO DStandardOptions (code, name) VALUES ('0', 'None'), ('J', 'Jackscrew Direct Drive'), ('H', 'Hydraulic Override');
INSERT INTO DDesignCode (code, name) VALUES ('00', 'Standard'), ('01', 'Dual Ports'), ('21', 'Hydraulic Override 2H1');
INSERT INTO DMOC (code, name) VALUES ('0', 'Standard'), ('1', 'Stainless Steel');
INSERT INTO DTempTrim (code, name) VALUES ('S', 'Standard'), ('L', 'Low Temp');
INSERT INTO DCoating (code, name) VALUES ('0', 'Standard'), ('1', 'Epoxy');








-- == seed: other screens ==
-- Volume tank after an S98 sizing: torque module 12E2 with pressure modules 01 and 02 (cubic inches).
INSERT INTO Act_Volume_Details (Model, Cylinder, RodEnd, CapEnd) VALUES ('12E2', '01', 150, 210);
INSERT INTO Act_Volume_Details (Model, Cylinder, RodEnd, CapEnd) VALUES ('12E2', '02', 330, 460);
-- S54 sensor: one DC 3-wire PNP non-adjustable sensor without solenoid connector; S92/93 Imperial kits
-- by size range (one row each), S98 Metric with two kits for All Sizes (several rows: the grid).
INSERT INTO S54SensorPartNo (CalrivanPartNo, Type, Electricaloutput, Electricalconnection, SolenoidConnector, OperatingVoltage, SwitchingFunction, GeneralPurposeCerts, HazardousCerts, SILRating, MainCord, [SolenoidConnector(S60)], [SolenoidConnector(S62)], [SolenoidConnector(S63)], YCon, [YConPN(S60)], [YConPN(S62)], [YConPN(S63)], PrewireKit) VALUES ('S54-PNP-01', 'Non-Adjustable', 'DC 3-wire PNP', 'M12 Connector', 'No', '10-30 VDC', 'N.O.', 'CE', 'None', 'SIL2', 'CORD-M12', 'S60-M12', 'S62-M12', 'S63-M12', 'No', 'Y60-M12', 'Y62-M12', 'Y63-M12', 'No');
INSERT INTO S54MountingKit (Actuatorsize, Sizes, Unit, Type, Kit, CalrivanPartNo) VALUES ('S92/93', '63-119', 'Imperial', 'Non-Adjustable', 'KIT-92-063', 'S54-PNP-01');
INSERT INTO S54MountingKit (Actuatorsize, Sizes, Unit, Type, Kit, CalrivanPartNo) VALUES ('S92/93', '128-210', 'Imperial', 'Non-Adjustable', 'KIT-92-128', 'S54-PNP-01');
INSERT INTO S54MountingKit (Actuatorsize, Sizes, Unit, Type, Kit, CalrivanPartNo) VALUES ('S98', 'All Sizes', 'Metric', 'Non-Adjustable', 'KIT-98-F07', 'S54-PNP-01');
INSERT INTO S54MountingKit (Actuatorsize, Sizes, Unit, Type, Kit, CalrivanPartNo) VALUES ('S98', 'All Sizes', 'Metric', 'Non-Adjustable', 'KIT-98-F12', 'S54-PNP-01');
-- S5X monitor standard mounting: S98 (All Sizes) and S92/93 by size range, 5A single piece.
INSERT INTO S5XValveStatusMonitor (CalrivanPartNo, ActSeries, Min, Max, Unit, MonSeries, Type) VALUES ('MTG-5A-S98', 'S98', 'All Sizes', 'All Sizes', 'Metric', '5A', 'Single Piece');
INSERT INTO S5XValveStatusMonitor (CalrivanPartNo, ActSeries, Min, Max, Unit, MonSeries, Type) VALUES ('MTG-5A-92-063', 'S92/93', '63', '93', 'Imperial', '5A', 'Single Piece');
INSERT INTO S5XValveStatusMonitor (CalrivanPartNo, ActSeries, Min, Max, Unit, MonSeries, Type) VALUES ('MTG-5A-92-119', 'S92/93', '119', '128', 'Imperial', '5A', 'Single Piece');
