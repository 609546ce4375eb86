-- Schema of the report database PritaNia.mdb (an SQLite file here, made from this file where it
-- is missing). Columns are those frmReport writes and frmHistory reads. EngineIDReport keeps ID,
-- OwnerName, SerialNo, ReportDate, Comments, ReportPath first: frmHistory reads ReportPath as the
-- sixth column of "select *". Every other table refers to its report by ReportID = EngineIDReport.ID.

CREATE TABLE EngineIDReport (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    OwnerName TEXT,
    SerialNo TEXT,
    ReportDate DATETIME,
    Comments TEXT,
    ReportPath TEXT,
    ModelNo TEXT,
    BoatType TEXT,
    BoatLength TEXT,
    BoatMaterial TEXT,
    EngineHours TEXT,
    MaxRPM TEXT,
    MaxTempPort TEXT,
    MaxTempSTBD TEXT,
    ShiftCycles TEXT,
    RaveCycles TEXT,
    StartCycles TEXT,
    Steering TEXT,
    EMMDate TEXT,
    EMMSerNo TEXT,
    EMMHrs TEXT,
    EMMTempMax TEXT,
    MapRev TEXT,
    CalFile TEXT,
    OilRatio TEXT,
    BootVer TEXT,
    CoProcSoftRev TEXT,
    SoftRev TEXT,
    SoftVer TEXT,
    Interface TEXT,
    Family TEXT,
    MFG_Data TEXT,
    IgnOffset TEXT,
    OilTime TEXT,
    EMMPartNo TEXT
);

CREATE TABLE HistoryTwoMin (
    ReportID INTEGER,
    Seconds TEXT,
    RPM TEXT,
    TPS TEXT,
    Temp TEXT,
    Volts TEXT,
    Oil TEXT
);

CREATE TABLE ShiftControllerFaults (
    ReportID INTEGER,
    FaultNO TEXT,
    EngineHour TEXT,
    LeverPos TEXT,
    GearState TEXT,
    CmdLoad TEXT,
    RPM TEXT,
    EngLoad TEXT,
    ETCSOH TEXT,
    ETCMode TEXT,
    ETCState TEXT,
    ETCPending TEXT,
    ETCReserved TEXT,
    ThrotEnabled TEXT,
    TPSA TEXT,
    TPSB TEXT,
    TPSARef TEXT,
    TPSBRef TEXT,
    ThrotPos TEXT,
    ReqThrotPos TEXT,
    DutyCycle TEXT,
    ETCI TEXT,
    BatV TEXT,
    PlusFiveA TEXT
);

CREATE TABLE Injectors (
    ReportID INTEGER,
    SerialNo TEXT,
    CylNo TEXT,
    FF1 TEXT, FF2 TEXT, FF3 TEXT, FF4 TEXT, FF5 TEXT, FF6 TEXT, FF7 TEXT, FF8 TEXT,
    A0 TEXT, A1 TEXT, A2 TEXT,
    B0 TEXT, B1 TEXT, B2 TEXT,
    PW1 TEXT, PW2 TEXT, PW3 TEXT, PW4 TEXT, PW5 TEXT, PW6 TEXT, PW7 TEXT, PW8 TEXT,
    DLY1 TEXT, DLY2 TEXT, DLY3 TEXT, DLY4 TEXT,
    PWD1 TEXT, PWD2 TEXT, PWD3 TEXT, PWD4 TEXT,
    Pressure TEXT,
    Delay TEXT,
    Cycles TEXT
);

CREATE TABLE EngTempProfile (
    ReportID INTEGER,
    LineNumber INTEGER,
    ChartYPort TEXT,
    ChartYStbd TEXT,
    Message TEXT
);

CREATE TABLE RPMProfile (
    ReportID INTEGER,
    LineNumber INTEGER,
    ChartY TEXT,
    Message TEXT
);

CREATE TABLE EMMProfile (
    ReportID INTEGER,
    LineNumber INTEGER,
    ChartY TEXT,
    Message TEXT
);

CREATE TABLE KnockProfile (
    ReportID INTEGER,
    LineNumber INTEGER,
    ChartY TEXT,
    Message TEXT
);

CREATE TABLE Devices (
    ReportID INTEGER,
    LineNumber INTEGER,
    Message TEXT
);

CREATE TABLE OccurredFaults (
    ReportID INTEGER,
    LineNumber INTEGER,
    Message TEXT
);

CREATE TABLE HistoricFaults (
    ReportID INTEGER,
    LineNumber INTEGER,
    Message TEXT
);

CREATE TABLE Hardfaults (
    ReportID INTEGER,
    CodeValue TEXT,
    CodeDescription TEXT
);
