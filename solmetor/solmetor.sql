-- The time clock database (solmetor.vdb3) as plain SQLite SQL: tables, seed rows and stored procedures.
-- Build it with: sqlite3 solmetor.vdb3 < solmetor.sql

-- Stored procedures: Params lists the parameter names in positional order; Body holds SQLite
-- statements separated by ';'; ReturnValue is an expression read right after the body.
CREATE TABLE VistaProcedures (Name TEXT PRIMARY KEY COLLATE NOCASE, Params TEXT NOT NULL DEFAULT '', Body TEXT NOT NULL, ReturnValue TEXT);

CREATE TABLE tblEmpCompanies (
    CompanyID INTEGER PRIMARY KEY,
    PrimaryEmpID INTEGER,
    CompanyName VARCHAR(100) DEFAULT '',
    ContactFirst VARCHAR(50) DEFAULT '',
    ContactLast VARCHAR(50) DEFAULT '',
    ContactTitle VARCHAR(50) DEFAULT '',
    ContactEmail VARCHAR(100) DEFAULT '',
    Slogan VARCHAR(100) DEFAULT '',
    Street VARCHAR(100) DEFAULT '',
    Street2 VARCHAR(100) DEFAULT '',
    Suite VARCHAR(50) DEFAULT '',
    City VARCHAR(50) DEFAULT '',
    State VARCHAR(50) DEFAULT '',
    PostalCode VARCHAR(20) DEFAULT '',
    Country VARCHAR(50) DEFAULT '',
    TimeZone VARCHAR(50) DEFAULT '',
    OfficePhone VARCHAR(30) DEFAULT '',
    FaxPhone VARCHAR(30) DEFAULT '',
    FedTaxID VARCHAR(30) DEFAULT '',
    AdminPassword VARCHAR(50) DEFAULT '',
    OTOption INTEGER NOT NULL DEFAULT 0,          -- 0 none, 1 over 40 hours a week, 2 over 8 / 12 hours a day
    AutoLunch INTEGER NOT NULL DEFAULT 0,         -- 1 deducts AutoDeductMin minutes from a day over AutoAfterHours hours
    PRounding INTEGER NOT NULL DEFAULT 0,         -- RoundingID in tblEmpMinuteRounding
    DisFormat INTEGER NOT NULL DEFAULT 0,
    MatchIP BIT NOT NULL DEFAULT 0,
    IsCust BIT NOT NULL DEFAULT 0,
    UserManual BIT NOT NULL DEFAULT 0,
    UserModify BIT NOT NULL DEFAULT 0,
    SupAccountCodes BIT NOT NULL DEFAULT 0,
    WkBeginDay VARCHAR(20) NOT NULL DEFAULT 'Sunday',  -- a DayOfWeek name
    WkBeginTime VARCHAR(30) NOT NULL DEFAULT '12:00 AM', -- text that CDate reads, e.g. '08:30 PM'
    ClockOutEmail BIT NOT NULL DEFAULT 0,
    DemStart DATETIME,
    DemEnd DATETIME,
    ScreenOpt INTEGER NOT NULL DEFAULT 1,         -- 1 employee list, 0 user name entry
    PinCode INTEGER NOT NULL DEFAULT 0,           -- 1 asks for the employee's password
    AutoAfterHours FLOAT NOT NULL DEFAULT 0,
    AutoDeductMin FLOAT NOT NULL DEFAULT 0
);
INSERT INTO tblEmpCompanies (CompanyID, PrimaryEmpID, AdminPassword) VALUES (402, 971, 'password');

CREATE TABLE tblEmpEmployees (
    EmpID INTEGER PRIMARY KEY,
    CompanyID INTEGER,
    EmployeeNumber VARCHAR(50),
    LocationID INTEGER,
    PayTypeID INTEGER,
    SupervisorID INTEGER,
    IsSup BIT NOT NULL DEFAULT 0,
    IsPrimaryContact INTEGER NOT NULL DEFAULT 0,
    ZoneID INTEGER,
    AllowAddDelete BIT NOT NULL DEFAULT 0,
    AllowPayroll INTEGER NOT NULL DEFAULT 0,
    SSN VARCHAR(20),
    Firstname VARCHAR(50),
    Middlename VARCHAR(50),
    Lastname VARCHAR(50),
    Addr1 VARCHAR(100),
    Addr2 VARCHAR(100),
    City VARCHAR(50),
    State VARCHAR(50),
    PostalCode VARCHAR(20),
    PhoneNumber VARCHAR(30),
    EmailAddr VARCHAR(100) COLLATE NOCASE,        -- the login (e-mail or user name)
    JobTitle VARCHAR(50),
    BirthDate DATETIME,
    HireDate DATETIME,
    RegRate DECIMAL(19,4) NOT NULL DEFAULT 0,
    OTRate DECIMAL(19,4) NOT NULL DEFAULT 0,
    Active BIT NOT NULL DEFAULT 1,
    IPExempt BIT NOT NULL DEFAULT 0,
    AtComp VARCHAR(50),
    EmpUserName VARCHAR(50),
    EmpPassword VARCHAR(50)                       -- also the clock PIN
);
-- The account admin; Create Account fills in the names, login and password.
INSERT INTO tblEmpEmployees (EmpID, CompanyID, IsSup, IsPrimaryContact, AllowAddDelete, AllowPayroll, Firstname, Lastname, EmailAddr, EmpPassword, Active)
VALUES (971, 402, 1, 1, 1, 1, 'Account', 'Admin', 'admin', 'password', 1);

-- One row per punch; ClockOut is NULL while the punch is open.
CREATE TABLE tblEmpTimeClock (
    PlaceHolder INTEGER PRIMARY KEY,
    EmpID INTEGER NOT NULL,
    ZoneID INTEGER NOT NULL DEFAULT 0,
    ClockIn DATETIME NOT NULL,
    ClockOut DATETIME,
    TransTypeID INTEGER NOT NULL DEFAULT 0,
    AcctCodeID INTEGER NOT NULL DEFAULT 0,
    InAtIPAddr VARCHAR(50) NOT NULL DEFAULT '',
    OutAtIPAddr VARCHAR(50) NOT NULL DEFAULT '',
    AtComp VARCHAR(50) NOT NULL DEFAULT ''
);

-- Minutes to add to a punch (negative: subtract) to reach the nearest step of its rounding;
-- RoundingID as csCompany.LoadRounding lists them: 0 none, 1 to 6 steps of 3, 5, 6, 10, 12, 15
-- minutes. A minute exactly half way rounds up.
CREATE TABLE tblEmpMinuteRounding (
    RoundingID INTEGER NOT NULL,
    RecordedMinute INTEGER NOT NULL,
    VarienceMinute INTEGER NOT NULL,
    PRIMARY KEY (RoundingID, RecordedMinute)
);
WITH RECURSIVE minute(m) AS (SELECT 0 UNION ALL SELECT m + 1 FROM minute WHERE m < 59),
     rounding(id, step) AS (VALUES (0, 0), (1, 3), (2, 5), (3, 6), (4, 10), (5, 12), (6, 15))
INSERT INTO tblEmpMinuteRounding (RoundingID, RecordedMinute, VarienceMinute)
SELECT id, m, CASE WHEN step = 0 THEN 0
                   WHEN 2 * (m % step) < step THEN -(m % step)
                   ELSE step - m % step END
FROM rounding, minute ORDER BY id, m;

-- Its presence tells the start-up check (an insert into it) that the reporting update is in place.
CREATE TABLE TmpHourBrakeDrown (DateIn VARCHAR(50));

-- Employees
INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpEmployees_Select', '@EmpID',
'SELECT * FROM tblEmpEmployees WHERE EmpID = @EmpID');

INSERT INTO VistaProcedures (Name, Params, Body, ReturnValue) VALUES ('sp_EmpEmployees_Insert',
'@EmpID,@CompanyID,@EmployeeNumber,@LocationID,@PayTypeID,@SupervisorID,@IsSup,@IsPrimaryContact,@ZoneID,@AllowAddDelete,@AllowPayroll,@SSN,@Firstname,@Middlename,@Lastname,@Addr1,@Addr2,@City,@State,@PostalCode,@PhoneNumber,@EmailAddr,@JobTitle,@BirthDate,@HireDate,@RegRate,@OTRate,@Active,@IPExempt,@AtComp,@EmpUserName,@EmpPassword',
'INSERT INTO tblEmpEmployees (CompanyID, EmployeeNumber, LocationID, PayTypeID, SupervisorID, IsSup, IsPrimaryContact,
    ZoneID, AllowAddDelete, AllowPayroll, SSN, Firstname, Middlename, Lastname, Addr1, Addr2, City, State, PostalCode,
    PhoneNumber, EmailAddr, JobTitle, BirthDate, HireDate, RegRate, OTRate, Active, IPExempt, AtComp, EmpUserName, EmpPassword)
VALUES (@CompanyID, @EmployeeNumber, @LocationID, @PayTypeID, @SupervisorID, @IsSup, @IsPrimaryContact,
    @ZoneID, @AllowAddDelete, @AllowPayroll, @SSN, @Firstname, @Middlename, @Lastname, @Addr1, @Addr2, @City, @State, @PostalCode,
    @PhoneNumber, @EmailAddr, @JobTitle, @BirthDate, @HireDate, @RegRate, @OTRate, @Active, @IPExempt, @AtComp, @EmpUserName, @EmpPassword)',
'last_insert_rowid()');

INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpEmployees_Update',
'@EmpID,@CompanyID,@EmployeeNumber,@LocationID,@PayTypeID,@SupervisorID,@IsSup,@IsPrimaryContact,@ZoneID,@AllowAddDelete,@AllowPayroll,@SSN,@Firstname,@Middlename,@Lastname,@Addr1,@Addr2,@City,@State,@PostalCode,@PhoneNumber,@EmailAddr,@JobTitle,@BirthDate,@HireDate,@RegRate,@OTRate,@Active,@IPExempt,@AtComp,@EmpUserName,@EmpPassword',
'UPDATE tblEmpEmployees SET CompanyID = @CompanyID, EmployeeNumber = @EmployeeNumber, LocationID = @LocationID,
    PayTypeID = @PayTypeID, SupervisorID = @SupervisorID, IsSup = @IsSup, IsPrimaryContact = @IsPrimaryContact,
    ZoneID = @ZoneID, AllowAddDelete = @AllowAddDelete, AllowPayroll = @AllowPayroll, SSN = @SSN,
    Firstname = @Firstname, Middlename = @Middlename, Lastname = @Lastname, Addr1 = @Addr1, Addr2 = @Addr2,
    City = @City, State = @State, PostalCode = @PostalCode, PhoneNumber = @PhoneNumber, EmailAddr = @EmailAddr,
    JobTitle = @JobTitle, BirthDate = @BirthDate, HireDate = @HireDate, RegRate = @RegRate, OTRate = @OTRate,
    Active = @Active, IPExempt = @IPExempt, AtComp = @AtComp, EmpUserName = @EmpUserName, EmpPassword = @EmpPassword
WHERE EmpID = @EmpID');

INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpEmployees_DeActivate', '@EmpID',
'UPDATE tblEmpEmployees SET Active = 0 WHERE EmpID = @EmpID');

INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpEmployees_ReActivate', '@EmpID',
'UPDATE tblEmpEmployees SET Active = 1 WHERE EmpID = @EmpID');

INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpEmployees_Select_All_Active', '',
'SELECT EmpID, Firstname, Lastname, EmailAddr FROM tblEmpEmployees WHERE Active = 1 ORDER BY Lastname, Firstname');

INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpEmployees_Select_All_NonActive', '',
'SELECT EmpID, Firstname, Lastname, EmailAddr FROM tblEmpEmployees WHERE Active = 0 ORDER BY Lastname, Firstname');

-- The main window's list: hidden EmpID, in/out flag (1 while a punch is open), name.
INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpEmployees_Load_List', '',
'SELECT e.EmpID,
    EXISTS (SELECT 1 FROM tblEmpTimeClock t WHERE t.EmpID = e.EmpID AND t.ClockOut IS NULL) AS ClockedIn,
    e.Firstname || '' '' || e.Lastname AS Employee
FROM tblEmpEmployees e WHERE e.Active = 1 ORDER BY e.Lastname, e.Firstname');

-- Punches
INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpTimeClock_Select', '@PlaceHolder',
'SELECT * FROM tblEmpTimeClock WHERE PlaceHolder = @PlaceHolder');

INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpTimeClock_Select_All', '',
'SELECT * FROM tblEmpTimeClock ORDER BY PlaceHolder');

INSERT INTO VistaProcedures (Name, Params, Body, ReturnValue) VALUES ('sp_EmpTimeClock_Insert',
'@EmpID,@ZoneID,@Clockin,@ClockOut,@TransTypeID,@AcctCodeID,@InAtIPAddr,@OutAtIPAddr,@AtComp',
'INSERT INTO tblEmpTimeClock (EmpID, ZoneID, ClockIn, ClockOut, TransTypeID, AcctCodeID, InAtIPAddr, OutAtIPAddr, AtComp)
VALUES (@EmpID, @ZoneID, @Clockin, @ClockOut, @TransTypeID, @AcctCodeID, @InAtIPAddr, @OutAtIPAddr, @AtComp)',
'last_insert_rowid()');

INSERT INTO VistaProcedures (Name, Params, Body, ReturnValue) VALUES ('sp_EmpTimeClock_Insert_ClockIn',
'@EmpID,@ZoneID,@Clockin,@TransTypeID,@AcctCodeID,@InAtIPAddr,@OutAtIPAddr,@AtComp',
'INSERT INTO tblEmpTimeClock (EmpID, ZoneID, ClockIn, TransTypeID, AcctCodeID, InAtIPAddr, OutAtIPAddr, AtComp)
VALUES (@EmpID, @ZoneID, @Clockin, @TransTypeID, @AcctCodeID, @InAtIPAddr, @OutAtIPAddr, @AtComp)',
'last_insert_rowid()');

INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpTimeClock_Update',
'@PlaceHolder,@EmpID,@ZoneID,@Clockin,@ClockOut,@TransTypeID,@AcctCodeID,@InAtIPAddr,@OutAtIPAddr,@AtComp',
'UPDATE tblEmpTimeClock SET EmpID = @EmpID, ZoneID = @ZoneID, ClockIn = @Clockin, ClockOut = @ClockOut,
    TransTypeID = @TransTypeID, AcctCodeID = @AcctCodeID, InAtIPAddr = @InAtIPAddr, OutAtIPAddr = @OutAtIPAddr, AtComp = @AtComp
WHERE PlaceHolder = @PlaceHolder');

INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpTimeClock_Update_ClockIn',
'@PlaceHolder,@EmpID,@ZoneID,@Clockin,@TransTypeID,@AcctCodeID,@InAtIPAddr,@OutAtIPAddr,@AtComp',
'UPDATE tblEmpTimeClock SET EmpID = @EmpID, ZoneID = @ZoneID, ClockIn = @Clockin,
    TransTypeID = @TransTypeID, AcctCodeID = @AcctCodeID, InAtIPAddr = @InAtIPAddr, OutAtIPAddr = @OutAtIPAddr, AtComp = @AtComp
WHERE PlaceHolder = @PlaceHolder');

-- Company
-- Open punches: name, clock-in date, clock-in time (both DateTime; frmCurrent formats them).
INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_Emp_Company_Load_Currently_Logged_In', '',
'SELECT e.Firstname || '' '' || e.Lastname AS Employee, t.ClockIn AS [Date In], t.ClockIn AS [Time In]
FROM tblEmpTimeClock t JOIN tblEmpEmployees e ON e.EmpID = t.EmpID
WHERE t.ClockOut IS NULL ORDER BY t.ClockIn');

-- The 30 arguments in frmOptions.UpdateCompanyData's order. @UnemploymentID, @IndustryID, the
-- second e-mail (@EmailContact, always empty), @DSTStatus and @NetSheet have no column.
INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_Emp_Company_Update',
'@CompanyID,@CompanyName,@FedTaxID,@UnemploymentID,@IndustryID,@ContactEmail,@Street,@Street2,@Suite,@City,@State,@PostalCode,@EmailContact,@DSTStatus,@OfficePhone,@FaxPhone,@AdminPassword,@OTOption,@PRounding,@UserManual,@UserModify,@SupAccountCodes,@WkBeginDay,@WkBeginTime,@NetSheet,@ScreenOpt,@PinCode,@AutoLunch,@AutoAfterHours,@AutoDeductMin',
'UPDATE tblEmpCompanies SET CompanyName = @CompanyName, FedTaxID = @FedTaxID, ContactEmail = @ContactEmail,
    Street = @Street, Street2 = @Street2, Suite = @Suite, City = @City, State = @State, PostalCode = @PostalCode,
    OfficePhone = @OfficePhone, FaxPhone = @FaxPhone, AdminPassword = @AdminPassword, OTOption = @OTOption,
    PRounding = @PRounding, UserManual = @UserManual, UserModify = @UserModify, SupAccountCodes = @SupAccountCodes,
    WkBeginDay = @WkBeginDay, WkBeginTime = @WkBeginTime, ScreenOpt = @ScreenOpt, PinCode = @PinCode,
    AutoLunch = @AutoLunch, AutoAfterHours = @AutoAfterHours, AutoDeductMin = @AutoDeductMin
WHERE CompanyID = @CompanyID');

-- Start-up checks that the reporting procedures of versions 4.12 and 4.13 are in place.
INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_Check_412', '', 'SELECT 412 AS Version');
INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_Check_413', '', 'SELECT 413 AS Version');

-- The punches that Check Hours and Edit Employee Time list.
INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpTimeClock_Select_Week', '@EmailAddr,@BeginDate,@EndDate',
'SELECT t.Clockin AS Clockin, t.ClockOut AS ClockOut FROM tblEmpTimeClock t INNER JOIN tblEmpEmployees e ON e.EmpID = t.EmpID WHERE e.EmailAddr = @EmailAddr AND t.Clockin >= @BeginDate AND t.Clockin < @EndDate ORDER BY t.Clockin');
INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_EmpTimeClock_Select_Emp', '@EmpID',
'SELECT PlaceHolder, Clockin AS Clockin, ClockOut AS ClockOut FROM tblEmpTimeClock WHERE EmpID = @EmpID ORDER BY Clockin DESC');

-- Payroll procedures
-- Used by the payroll reports (frmPrintOption, frmPrintOptionMult, frmPrintPayrollSum).
-- One row per completed punch: N* its own minutes, R* after the company's rounding (seconds to the
-- nearest minute, then tblEmpMinuteRounding for RoundingID = PRounding), as csCalcTime rounds;
-- Rounding and OTSettings carry csCalcTime.ReturnRoundingDesc / ReturnOTDesc text.
CREATE VIEW vwEmpPayrollPunch AS
SELECT EmpID, TransTypeID, LastName, FirstName, LastName || ', ' || FirstName AS Display, ClockIn,
 date(ClockIn) AS DateIn, datetime(ClockIn) AS TimeIn, datetime(SecIn + VarIn * 60, 'unixepoch') AS RTimeIn,
 date(ClockOut) AS DateOut, datetime(ClockOut) AS TimeOut, datetime(SecOut + VarOut * 60, 'unixepoch') AS RTimeOut,
 SecIn / 60 % 60 AS MinuteIn, SecOut / 60 % 60 AS MinuteOut,
 CAST(strftime('%s', ClockOut) AS INTEGER) / 60 - CAST(strftime('%s', ClockIn) AS INTEGER) / 60 AS NTotalMinutes,
 (SecOut + VarOut * 60 - SecIn - VarIn * 60) / 60 AS RTotalMinutes,
 CASE WHEN TransTypeID = 0 AND CAST(strftime('%s', ClockOut) AS INTEGER) - CAST(strftime('%s', ClockIn) AS INTEGER) > AutoAfterHours * 3600
  THEN CAST(AutoDeductMin AS INTEGER) ELSE 0 END AS LunchMinutes,
 Rounding, OTSettings, RegRate, OTRate
FROM (SELECT p.*,
  COALESCE((SELECT r.VarienceMinute FROM tblEmpMinuteRounding r WHERE r.RoundingID = p.PRounding AND r.RecordedMinute = p.SecIn / 60 % 60 ORDER BY r.rowid DESC LIMIT 1), 0) AS VarIn,
  COALESCE((SELECT r.VarienceMinute FROM tblEmpMinuteRounding r WHERE r.RoundingID = p.PRounding AND r.RecordedMinute = p.SecOut / 60 % 60 ORDER BY r.rowid DESC LIMIT 1), 0) AS VarOut
 FROM (SELECT t.EmpID, COALESCE(t.TransTypeID, 0) AS TransTypeID, e.Lastname AS LastName, e.Firstname AS FirstName, e.RegRate, e.OTRate, t.ClockIn, t.ClockOut,
   (CAST(strftime('%s', t.ClockIn) AS INTEGER) + 29) / 60 * 60 AS SecIn, (CAST(strftime('%s', t.ClockOut) AS INTEGER) + 29) / 60 * 60 AS SecOut,
   c.PRounding, c.AutoAfterHours, c.AutoDeductMin,
   CASE c.PRounding WHEN 1 THEN '3 Minute Rounding' WHEN 2 THEN '5 Minute Rounding' WHEN 3 THEN '6 Minute Rounding' WHEN 4 THEN '10 Minute Rounding'
    WHEN 5 THEN '12 Minute Rounding' WHEN 6 THEN '15 Minute Rounding' ELSE 'No Rounding' END AS Rounding,
   CASE c.OTOption WHEN 0 THEN 'Overtime Not Calculated' WHEN 1 THEN 'OT Caclulated at 1.5x for over 40 Hours a week'
    WHEN 2 THEN 'OT Caclulated at 1.5x for over 8 Hours a a day and 2.0x over 12 hours a day' ELSE 'Overtime Not Calculated''' END AS OTSettings
  FROM tblEmpTimeClock t JOIN tblEmpEmployees e ON e.EmpID = t.EmpID LEFT JOIN (SELECT * FROM tblEmpCompanies LIMIT 1) c ON 1
  WHERE t.ClockOut IS NOT NULL) p);
-- The procedures: the punches whose ClockIn day lies from @BeginDate's day to @EndDate's, grouped by
-- EmpID; RegTime (TransTypeID 0) and the PTO (2), Sick (1), Vac (3), NonVac (4) hours are each
-- employee's totals over the range. A negative punch fails the call (json() of plain text), so the
-- reports take their error path. The AutoLunch variants take AutoDeductMin off work punches longer
-- than AutoAfterHours; the _Single variants report @EmpID only. All four share one body.
INSERT INTO VistaProcedures (Name, Params, Body) VALUES ('sp_Emp_Payroll_Process_All', '@BeginDate,@EndDate', '
SELECT json(''negative time entry '' || EmpID) FROM vwEmpPayrollPunch WHERE NTotalMinutes < 0 AND date(ClockIn) BETWEEN date(@BeginDate) AND date(@EndDate) AND (@EmpID IS NULL OR EmpID = @EmpID);
SELECT EmpID, TransTypeID, LastName, FirstName, Display, DateIn, TimeIn, RTimeIn, DateOut, TimeOut, RTimeOut, MinuteIn, MinuteOut,
 NTotalMinutes / 60 AS NHours, NTotalMinutes % 60 AS NMinutes, NTotalMinutes, RTot / 60 AS RHours, RTot % 60 AS RMinutes, RTot AS RTotalMinutes,
 ROUND(SUM(CASE TransTypeID WHEN 0 THEN RTot ELSE 0 END) OVER w / 60.0, 2) AS RegTime, 0.0 AS OneFiveOTTime, 0.0 AS TWOOTime,
 ROUND(SUM(CASE TransTypeID WHEN 2 THEN RTot ELSE 0 END) OVER w / 60.0, 2) AS PTOTime,
 ROUND(SUM(CASE TransTypeID WHEN 1 THEN RTot ELSE 0 END) OVER w / 60.0, 2) AS SickTime,
 ROUND(SUM(CASE TransTypeID WHEN 3 THEN RTot ELSE 0 END) OVER w / 60.0, 2) AS VacTime,
 ROUND(SUM(CASE TransTypeID WHEN 4 THEN RTot ELSE 0 END) OVER w / 60.0, 2) AS NonVacTime,
 Rounding, OTSettings, '''' AS FromDate, '''' AS ToDate, date(''now'', ''localtime'') AS DateRun, RegRate, OTRate
FROM (SELECT *, RTotalMinutes AS RTot FROM vwEmpPayrollPunch WHERE date(ClockIn) BETWEEN date(@BeginDate) AND date(@EndDate) AND (@EmpID IS NULL OR EmpID = @EmpID))
WINDOW w AS (PARTITION BY EmpID) ORDER BY EmpID, ClockIn');
INSERT INTO VistaProcedures (Name, Params, Body)
SELECT Name || '_AutoLunch', Params, replace(Body, 'RTotalMinutes AS RTot', 'RTotalMinutes - LunchMinutes AS RTot') FROM VistaProcedures WHERE Name = 'sp_Emp_Payroll_Process_All';
INSERT INTO VistaProcedures (Name, Params, Body)
SELECT replace(Name, '_All', '_Single'), '@EmpID,' || Params, Body FROM VistaProcedures WHERE Name LIKE 'sp_Emp_Payroll_Process_All%';
