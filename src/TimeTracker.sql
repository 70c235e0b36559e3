-- TimeTracker database: the schema and the seed rows the program expects.
-- Identity keys are INTEGER PRIMARY KEY AUTOINCREMENT; flags BIT; hours and amounts REAL;
-- dates DATETIME holding 'yyyy-MM-dd'; times DATETIME holding 'HH:mm'; text COLLATE NOCASE.
-- Key and status columns default to 0, as the code tests them against 0 and leaves them out of INSERTs.

-- ------------------------------------------------------------------ system lists
CREATE TABLE SysParent (
  syspID   INTEGER PRIMARY KEY,
  syspName TEXT COLLATE NOCASE
);
CREATE TABLE SysChild (
  syscID   INTEGER PRIMARY KEY,
  syspID   INTEGER DEFAULT 0,
  syscName TEXT COLLATE NOCASE
);
CREATE TABLE UsrParent (
  usrpID   INTEGER PRIMARY KEY,
  usrpName TEXT COLLATE NOCASE
);
CREATE TABLE UsrChild (
  usrcID       INTEGER PRIMARY KEY AUTOINCREMENT,
  usrpID       INTEGER DEFAULT 0,
  usrcName     TEXT COLLATE NOCASE,
  usrcIsActive BIT NOT NULL DEFAULT 0
);
CREATE TABLE SystemSettingsParent (
  sspID   INTEGER PRIMARY KEY,
  sspName TEXT COLLATE NOCASE
);
CREATE TABLE SystemSettingsChild (
  sscID      INTEGER PRIMARY KEY AUTOINCREMENT,
  sspID      INTEGER DEFAULT 0,
  sscText1   TEXT COLLATE NOCASE,
  sscText2   TEXT COLLATE NOCASE,
  sscText3   TEXT COLLATE NOCASE,
  sscText4   TEXT COLLATE NOCASE,
  sscNumber1 INTEGER,
  sscNumber2 INTEGER,
  sscYesNo1  BIT NOT NULL DEFAULT 0,
  sscYesNo2  BIT NOT NULL DEFAULT 0,
  sscYesNo3  BIT NOT NULL DEFAULT 0
);
CREATE TABLE DataVersion (
  davID          INTEGER PRIMARY KEY,
  davDate        DATETIME,
  davDescription TEXT COLLATE NOCASE
);
CREATE TABLE LicensedTo (
  licEdition INTEGER
);
-- Registration and UserSettings: only the Access to SQL Server migration names them (it copies every
-- column); nothing else in the program reads or writes them.
CREATE TABLE Registration (
  regID INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE UserSettings (
  usID INTEGER PRIMARY KEY AUTOINCREMENT
);

-- ------------------------------------------------------------------ security
CREATE TABLE Profile (
  profID   INTEGER PRIMARY KEY AUTOINCREMENT,
  profName TEXT COLLATE NOCASE
);
CREATE TABLE ProfileRights (
  prID        INTEGER PRIMARY KEY AUTOINCREMENT,
  modID       INTEGER DEFAULT 0,
  profID      INTEGER DEFAULT 0,
  prCanAdd    BIT NOT NULL DEFAULT 0,
  prCanEdit   BIT NOT NULL DEFAULT 0,
  prCanDelete BIT NOT NULL DEFAULT 0,
  prCanView   BIT NOT NULL DEFAULT 0,
  prCanPrint  BIT NOT NULL DEFAULT 0,
  prCanCancel BIT NOT NULL DEFAULT 0,
  prCanExport BIT NOT NULL DEFAULT 0
);

-- ------------------------------------------------------------------ people and masters
CREATE TABLE Holiday (
  hlID          INTEGER PRIMARY KEY AUTOINCREMENT,
  hlName        TEXT COLLATE NOCASE,
  hlDescription TEXT COLLATE NOCASE,
  hlIsActive    BIT NOT NULL DEFAULT 0
);
CREATE TABLE HolidayList (
  hllID    INTEGER PRIMARY KEY AUTOINCREMENT,
  hlID     INTEGER DEFAULT 0,
  hllDate  DATETIME,
  hllName  TEXT COLLATE NOCASE,
  hllNotes TEXT COLLATE NOCASE
);
CREATE TABLE Employee (
  empID                  INTEGER PRIMARY KEY AUTOINCREMENT,
  empName                TEXT COLLATE NOCASE,
  empAddress             TEXT COLLATE NOCASE,
  empTelNo               TEXT COLLATE NOCASE,
  empMobileNo            TEXT COLLATE NOCASE,
  empEmail               TEXT COLLATE NOCASE,
  empDesig_usrcID        INTEGER DEFAULT 0,
  empJoinDate            DATETIME,
  empLeaveDate           DATETIME,
  empLeaveReason_usrcID  INTEGER DEFAULT 0,
  empLeaveEffectiveDate  DATETIME,
  empNotes               TEXT COLLATE NOCASE,
  empLoginID             TEXT COLLATE NOCASE,
  empPassword            TEXT COLLATE NOCASE,
  profID                 INTEGER DEFAULT 0,
  empCostPerHr           REAL DEFAULT 0,
  empOTCostPerHr         REAL DEFAULT 0,
  empLOB                 TEXT COLLATE NOCASE,
  empLOC                 TEXT COLLATE NOCASE,
  empCC                  TEXT COLLATE NOCASE,
  empBaseHrs             REAL DEFAULT 0,
  empBackdtEntryDays     INTEGER DEFAULT 0,
  empReportingMngr_empID INTEGER DEFAULT 0,
  hlID                   INTEGER DEFAULT 0,
  empIsActive            BIT NOT NULL DEFAULT 0,
  usrSessionID           TEXT COLLATE NOCASE DEFAULT ''
);
CREATE TABLE Project (
  PMID             INTEGER PRIMARY KEY AUTOINCREMENT,
  PMName           TEXT COLLATE NOCASE,
  PMDescription    TEXT COLLATE NOCASE,
  empID            INTEGER DEFAULT 0,
  PMStartDate      DATETIME,
  PMEndDate        DATETIME,
  PMNotes          TEXT COLLATE NOCASE,
  PMEstimatedHours REAL DEFAULT 0,
  PMEstimatedCost  REAL DEFAULT 0,
  PMIsActive       BIT NOT NULL DEFAULT 0
);
CREATE TABLE Work (
  WMID          INTEGER PRIMARY KEY AUTOINCREMENT,
  PMID          INTEGER DEFAULT 0,
  WMName        TEXT COLLATE NOCASE,
  WMDescription TEXT COLLATE NOCASE,
  WMType_usrcID INTEGER DEFAULT 0,
  WMIsActive    BIT NOT NULL DEFAULT 0
);
CREATE TABLE Task (
  tsID              INTEGER PRIMARY KEY AUTOINCREMENT,
  tsName            TEXT COLLATE NOCASE,
  tsDescription     TEXT COLLATE NOCASE,
  tsNotes           TEXT COLLATE NOCASE,
  tsIsActive        BIT NOT NULL DEFAULT 0,
  tsFwdCapture      BIT NOT NULL DEFAULT 0,
  tsIncludeInWrkHrs BIT NOT NULL DEFAULT 0
);
CREATE TABLE SubTask (
  stsID          INTEGER PRIMARY KEY AUTOINCREMENT,
  tsID           INTEGER DEFAULT 0,
  stsName        TEXT COLLATE NOCASE,
  stsDescription TEXT COLLATE NOCASE,
  stsNotes       TEXT COLLATE NOCASE,
  stsIsActive    BIT NOT NULL DEFAULT 0
);
CREATE TABLE Leave (
  lvID             INTEGER PRIMARY KEY AUTOINCREMENT,
  lvName           TEXT COLLATE NOCASE,
  lvNotes          TEXT COLLATE NOCASE,
  lvNeedsApproval  BIT NOT NULL DEFAULT 0,
  lvNoOfDays       REAL DEFAULT 0,
  lvIncludeHoliday BIT NOT NULL DEFAULT 0,
  lvIsActive       BIT NOT NULL DEFAULT 0
);
CREATE TABLE EmployeeLeave (
  elvID   INTEGER PRIMARY KEY AUTOINCREMENT,
  empID   INTEGER DEFAULT 0,
  lvID    INTEGER DEFAULT 0,
  elvDays REAL DEFAULT 0,
  pmID    INTEGER DEFAULT 0
);
CREATE TABLE EmployeeProject (
  epID  INTEGER PRIMARY KEY AUTOINCREMENT,
  empID INTEGER DEFAULT 0,
  pmID  INTEGER DEFAULT 0
);
CREATE TABLE EmployeeTask (
  etID  INTEGER PRIMARY KEY AUTOINCREMENT,
  empID INTEGER DEFAULT 0,
  tsID  INTEGER DEFAULT 0
);
CREATE TABLE AdhocProjectEmployee (
  apeID INTEGER PRIMARY KEY AUTOINCREMENT,
  empID INTEGER DEFAULT 0,
  pmID  INTEGER DEFAULT 0
);
CREATE TABLE AdhocEmployee (
  ateID                  INTEGER PRIMARY KEY AUTOINCREMENT,
  ateReportingMngr_EmpID INTEGER DEFAULT 0,
  empID                  INTEGER DEFAULT 0
);

-- ------------------------------------------------------------------ timesheets and leave
CREATE TABLE SubmitTimesheet (
  stmID                  INTEGER PRIMARY KEY AUTOINCREMENT,
  empID                  INTEGER DEFAULT 0,
  stmDate                DATETIME,
  stmFromDate            DATETIME,
  stmToDate              DATETIME,
  stmNotes               TEXT COLLATE NOCASE,
  stmExpense             BIT NOT NULL DEFAULT 0,
  stmStatus_syscID       INTEGER DEFAULT 0,
  stmStatusDate          DATETIME,
  stmStatusReason        TEXT COLLATE NOCASE,
  stmLastRejectReason    TEXT COLLATE NOCASE,
  stmReportingMngr_empID INTEGER DEFAULT 0
);
CREATE TABLE RequestLeave (
  rlID                  INTEGER PRIMARY KEY AUTOINCREMENT,
  empID                 INTEGER DEFAULT 0,
  lvID                  INTEGER DEFAULT 0,
  rlAppliedDate         DATETIME,
  rlFromDate            DATETIME,
  rlToDate              DATETIME,
  rlType_syscID         INTEGER DEFAULT 0,   -- 7 (Half Day) for a half-day request
  rlNotes               TEXT COLLATE NOCASE,
  rlStatus_syscID       INTEGER DEFAULT 0,
  rlStatusDate          DATETIME,
  rlStatusReason        TEXT COLLATE NOCASE,
  rlLastRejectReason    TEXT COLLATE NOCASE,
  rlReportingMngr_empID INTEGER DEFAULT 0
);
CREATE TABLE Timesheet (
  tmID            INTEGER PRIMARY KEY AUTOINCREMENT,
  tmDate          DATETIME,
  empID           INTEGER DEFAULT 0,
  tmNoOfHours     REAL DEFAULT 0,
  tmOTHours       REAL DEFAULT 0,
  tmNotes         TEXT COLLATE NOCASE,
  tmlvNotes       TEXT COLLATE NOCASE,
  tmStatus_syscID INTEGER DEFAULT 0,
  stmID           INTEGER DEFAULT 0,
  lvID            INTEGER DEFAULT 0,
  lvType_syscID   INTEGER DEFAULT 0,
  rlID            INTEGER DEFAULT 0,
  hllID           INTEGER DEFAULT 0,
  expID           INTEGER DEFAULT 0
);
CREATE TABLE TimesheetDetail (
  tmdID        INTEGER PRIMARY KEY AUTOINCREMENT,
  tmID         INTEGER DEFAULT 0,
  PMID         INTEGER DEFAULT 0,
  WMID         INTEGER DEFAULT 0,
  tsID         INTEGER DEFAULT 0,
  stsID        INTEGER DEFAULT 0,
  tmdFromTime  DATETIME,
  tmdToTime    DATETIME,
  tmdNoOfHours REAL DEFAULT 0,
  tmdtNotes    TEXT COLLATE NOCASE
);
CREATE TABLE OTReasonTimesheet (
  ortID            INTEGER PRIMARY KEY AUTOINCREMENT,
  tmID             INTEGER DEFAULT 0,
  ortReason_usrcID INTEGER DEFAULT 0,
  ortDescription   TEXT COLLATE NOCASE,
  ortHours         REAL DEFAULT 0
);
CREATE TABLE ForgotTimesheetRequest (
  ftrID            INTEGER PRIMARY KEY AUTOINCREMENT,
  empID            INTEGER DEFAULT 0,
  ftrDate          DATETIME,
  ftrTimesheetDate DATETIME,
  ftrReason        TEXT COLLATE NOCASE,
  ftrStatus_syscID INTEGER DEFAULT 0,
  ftrStatusDate    DATETIME,
  ftrModifiedDate  DATETIME
);
CREATE TABLE LinkTimesheet (
  ltmID       INTEGER PRIMARY KEY AUTOINCREMENT,
  tmID        INTEGER DEFAULT 0,
  ltmFilePath TEXT COLLATE NOCASE,
  ltmFileName TEXT COLLATE NOCASE,
  ltmNotes    TEXT COLLATE NOCASE
);
CREATE TABLE AttachmentTimesheet (
  atmID       INTEGER PRIMARY KEY AUTOINCREMENT,
  tmID        INTEGER DEFAULT 0,
  atmFileName TEXT COLLATE NOCASE,
  atmNotes    TEXT COLLATE NOCASE
);
CREATE TABLE FtpTimesheet (
  ftmID       INTEGER PRIMARY KEY AUTOINCREMENT,
  tmID        INTEGER DEFAULT 0,
  ftmFileName TEXT COLLATE NOCASE,
  ftmNotes    TEXT COLLATE NOCASE
);
CREATE TABLE LinkTimesheetDetail (
  ltmdID       INTEGER PRIMARY KEY AUTOINCREMENT,
  tmdID        INTEGER DEFAULT 0,
  ltmdFilePath TEXT COLLATE NOCASE,
  ltmdFileName TEXT COLLATE NOCASE,
  ltmdNotes    TEXT COLLATE NOCASE
);
CREATE TABLE AttachmentTimesheetDetail (
  atmdID       INTEGER PRIMARY KEY AUTOINCREMENT,
  tmdID        INTEGER DEFAULT 0,
  atmdFileName TEXT COLLATE NOCASE,
  atmdNotes    TEXT COLLATE NOCASE
);
CREATE TABLE FtpTimesheetDetail (
  ftmdID       INTEGER PRIMARY KEY AUTOINCREMENT,
  tmdID        INTEGER DEFAULT 0,
  ftmdFileName TEXT COLLATE NOCASE,
  ftmdNotes    TEXT COLLATE NOCASE,
  ftmdFilesize INTEGER DEFAULT 0
);

-- ------------------------------------------------------------------ expenses
CREATE TABLE SubmitExpense (
  seID               INTEGER PRIMARY KEY AUTOINCREMENT,
  empID              INTEGER DEFAULT 0,
  seDate             DATETIME,
  seFromDate         DATETIME,
  seToDate           DATETIME,
  seStatus_syscID    INTEGER DEFAULT 0,
  seStatusDate       DATETIME,
  seStatusReason     TEXT COLLATE NOCASE,
  seLastRejectReason TEXT COLLATE NOCASE
);
CREATE TABLE Expense (
  expID            INTEGER PRIMARY KEY AUTOINCREMENT,
  expDate          DATETIME,
  expDescription   TEXT COLLATE NOCASE,
  expTotalAmount   REAL DEFAULT 0,
  empID            INTEGER DEFAULT 0,
  PMID             INTEGER DEFAULT 0,
  WMID             INTEGER DEFAULT 0,
  tsID             INTEGER DEFAULT 0,
  stsID            INTEGER DEFAULT 0,
  seID             INTEGER DEFAULT 0,
  expStatus_syscID INTEGER DEFAULT 0
);
CREATE TABLE ExpenseDetail (
  exdID          INTEGER PRIMARY KEY AUTOINCREMENT,
  expID          INTEGER DEFAULT 0,
  exdType_usrcID INTEGER DEFAULT 0,
  exdDescription TEXT COLLATE NOCASE,
  exdAmount      REAL DEFAULT 0
);
CREATE TABLE LinkExpense (
  lexID       INTEGER PRIMARY KEY AUTOINCREMENT,
  expID       INTEGER DEFAULT 0,
  lexFilePath TEXT COLLATE NOCASE,
  lexFileName TEXT COLLATE NOCASE,
  lexNotes    TEXT COLLATE NOCASE
);
CREATE TABLE AttachmentExpense (
  aexID       INTEGER PRIMARY KEY AUTOINCREMENT,
  expID       INTEGER DEFAULT 0,
  aexFileName TEXT COLLATE NOCASE,
  aexNotes    TEXT COLLATE NOCASE
);
CREATE TABLE FtpExpense (
  fexID       INTEGER PRIMARY KEY AUTOINCREMENT,
  expID       INTEGER DEFAULT 0,
  fexFileName TEXT COLLATE NOCASE,
  fexNotes    TEXT COLLATE NOCASE,
  fexFilesize INTEGER DEFAULT 0
);

-- ------------------------------------------------------------------ seed rows
-- Data version 2 is current (clg_DataVersion); with it present the version-1 upgrade never runs.
INSERT INTO DataVersion(davID, davDate, davDescription) VALUES
  (1, '2012-01-01', 'Initial database'),
  (2, '2012-10-29', 'Leave.lvNoOfDays and EmployeeLeave.elvDays hold fractions');

-- eSysParent and eSysChild (modLogin.vb).
INSERT INTO SysParent(syspID, syspName) VALUES (1, 'Time Slot'), (2, 'Status'), (3, 'Leave');
INSERT INTO SysChild(syscID, syspID, syscName) VALUES
  (4, 2, 'Submitted'), (5, 2, 'Rejected'), (6, 2, 'Approved'), (7, 3, 'Half Day');

-- eUserParent: the kinds of user-defined lists (UsrChild.usrpID).
INSERT INTO UsrParent(usrpID, usrpName) VALUES
  (1, 'Work Type'), (2, 'Leaving Reason'), (3, 'Designation'), (4, 'Expense Type'), (5, 'OT Reason');

-- eSystemSettingsParent, one settings row each (sscID = sspID); the forms update them by sspID.
INSERT INTO SystemSettingsParent(sspID, sspName) VALUES
  (1, 'DMS'), (2, 'Attachment'), (3, 'AttachmentS'), (4, 'Link'), (5, 'Backup'), (6, 'Mail'), (7, 'SMS'),
  (8, 'Financial Year');
INSERT INTO SystemSettingsChild(sscID, sspID) VALUES (1, 1), (2, 2), (3, 3), (4, 4), (5, 5), (6, 6), (7, 7), (8, 8);

-- Profiles: 1 the organization's administrator; 8, 9 and 10 are the ones the setup wizard gives to
-- employees, project managers and reporting managers.
INSERT INTO Profile(profID, profName) VALUES
  (1, 'Administrator'), (8, 'Employee'), (9, 'Project Manager'), (10, 'Reporting Manager');

-- ProfileRights: a row for every profile and every eModules member (modLogin.vb), so that each menu
-- item is set. The administrator has every right; the others have the rights of their role's modules.
WITH Module(modID) AS (VALUES (1), (2), (3), (4), (5), (6), (7), (8), (9), (10), (11), (12), (13), (14),
       (15), (16), (17), (18), (19), (20), (21), (22), (23), (24), (25), (26), (27), (28), (29), (30),
       (31), (32), (33), (34), (35), (36), (37), (38), (39), (40), (41), (42), (46), (47), (48), (49),
       (50), (51), (52), (53), (54), (55), (56), (57), (58), (59)),
     Role(profID, modules) AS (VALUES
       (1, NULL),
       (8, ',1,2,3,4,5,29,30,31,32,33,34,52,'),
       (9, ',1,2,3,4,5,29,30,31,32,33,34,52,9,10,11,24,25,35,36,37,38,39,40,'),
       (10, ',1,2,3,4,5,29,30,31,32,33,34,52,6,7,8,24,25,41,42,46,47,48,49,50,51,')),
     Grant(profID, modID, g) AS (SELECT profID, modID, modules IS NULL OR instr(modules, ',' || modID || ',') > 0
                                 FROM Role, Module)
INSERT INTO ProfileRights(profID, modID, prCanAdd, prCanEdit, prCanDelete, prCanView, prCanPrint, prCanCancel, prCanExport)
SELECT profID, modID, g, g, g, g, g, g, g FROM Grant ORDER BY profID, modID;

-- Employee 1: the organization's administrator. The setup wizard gives it its login and password;
-- until then it has none, so nobody can sign in as it.
INSERT INTO Employee(empID, empName, profID, empIsActive) VALUES (1, 'Administrator', 1, 1);
