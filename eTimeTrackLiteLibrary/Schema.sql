-- The shared database of the five programs (SQLite). Made by DatabaseConnection when the file
-- is missing, with the rows a fresh install needs: one company, the administrator (login admin,
-- password admin) and one master-settings row with no licence key.
-- Each area keeps its tables in its own section below.

-- == Foundation: settings, users, permissions, audit trail
CREATE TABLE MasterSettings (
  Id INTEGER PRIMARY KEY AUTOINCREMENT, Name TEXT DEFAULT '', Version TEXT DEFAULT 'eTimeTrackLite 10.0', DatabaseType TEXT DEFAULT 'SQLite',
  License TEXT DEFAULT '', LicenseStatus TEXT DEFAULT 'Not Blocked', ActivationCode TEXT DEFAULT '', ExpiryDate DATETIME,
  LEmployees INTEGER DEFAULT 200, LDevices INTEGER DEFAULT 2, WebURL TEXT DEFAULT 'http://127.0.0.1:8731/WebService.asmx', WebCheckDays INTEGER DEFAULT 7, LastWebCheckDate DATETIME,
  IsAlphaNumericEmployeeCode INTEGER DEFAULT 1, IsEmpCodeAndEmpCodeInDeviceIsSame INTEGER DEFAULT 1, IsFixedShift INTEGER DEFAULT 0, IsAutoShift INTEGER DEFAULT 0,
  shiftBeginTime TEXT DEFAULT '09:00', shiftEndTime TEXT DEFAULT '18:00', AttendanceYearStartDate TEXT DEFAULT '1', AttendanceYearStartMonth TEXT DEFAULT '1',
  ExtraHourShiftExpires TEXT DEFAULT '0', PunchBeginDuration TEXT DEFAULT '240', MinDiffBetweenTwoPunch INTEGER DEFAULT 1,
  IsAutoBackUp INTEGER DEFAULT 0, BackUpdays INTEGER DEFAULT 7, AutoBackuppath TEXT DEFAULT '', LastBackUpDate DATETIME, IsAutoClearLogs INTEGER DEFAULT 0,
  EmployeePhotoPath TEXT DEFAULT '', VisitorPhotoPath TEXT DEFAULT '', VisitorFingerPrintPath TEXT DEFAULT '', VehiclePhotoPath TEXT DEFAULT '',
  MemoSignature TEXT DEFAULT '', MemoAbsentSubject TEXT DEFAULT '', MemoAbsentText TEXT DEFAULT '', MemoLateEarlySubject TEXT DEFAULT '', MemoLateEarlyText TEXT DEFAULT '',
  MemoMissedPunchSubject TEXT DEFAULT '', MemoMissedPunchText TEXT DEFAULT '', MemoHalfDayForLateEarlySubject TEXT DEFAULT '', MemoHalfDayForLateEarlyText TEXT DEFAULT '');
INSERT INTO MasterSettings (Name) VALUES ('');

CREATE TABLE SupportDetails (SupportingCompanyName TEXT, Address1 TEXT, Address2 TEXT, CompanyContactNo TEXT, Website TEXT);
CREATE TABLE DownloaderSettings (DownloadInterval INTEGER, DownloadText INTEGER, DownLoadPath TEXT, AutoLogin INTEGER, UserName TEXT, Password TEXT);
CREATE TABLE SchedularLoginSettings (AutoLogin INTEGER, RememberLogin INTEGER, Login TEXT, Password TEXT);

CREATE TABLE Users (
  UserId INTEGER PRIMARY KEY AUTOINCREMENT, Login TEXT NOT NULL UNIQUE, Password TEXT NOT NULL, RoleName TEXT DEFAULT '',
  IsAdmin INTEGER DEFAULT 0, AccessInvisible INTEGER DEFAULT 0, ISWebAPI INTEGER DEFAULT 0, MigrateToOtherCryptography INTEGER DEFAULT 1);
-- The administrator of a fresh install: login admin, password admin (MD5, as EncryptPassword stores it).
INSERT INTO Users (Login, Password, RoleName, IsAdmin, AccessInvisible) VALUES ('admin', '21232f297a57a5a743894a0e4a801fc3', 'Administrator', 1, 1);
CREATE TABLE UserCompanies (UserId INTEGER NOT NULL, CompanyId INTEGER NOT NULL);
CREATE TABLE UserPermissions (UserId INTEGER NOT NULL, PermissionId INTEGER NOT NULL);
-- The permissions of the user details tree (its node names and ids).
CREATE TABLE Permissions (PermissionId INTEGER PRIMARY KEY, PermissionName TEXT NOT NULL);
INSERT INTO Permissions (PermissionId, PermissionName) VALUES
(1,'Users'),
(2,'ViewUsers'),
(3,'AddUsers'),
(4,'EditUsers'),
(5,'DeleteUsers'),
(6,'MasterSettings'),
(7,'MailSettings'),
(8,'Companies'),
(9,'ViewCompanies'),
(10,'AddCompanies'),
(11,'EditCompanies'),
(12,'DeleteCompanies'),
(13,'Departments'),
(14,'ViewDepartments'),
(15,'AddDepartment'),
(16,'EditDepartment'),
(17,'DeleteDepartment'),
(18,'Emp. Categories'),
(19,'ViewEmpCategories'),
(20,'AddEmpCategories'),
(21,'EditEmpCategories'),
(22,'DeleteEmpCategories'),
(23,'Shifts'),
(24,'ViewShifts'),
(25,'AddShifts'),
(26,'EditShifts'),
(27,'DeleteShifts'),
(28,'ShiftCalendars'),
(29,'ViewShiftCalendars'),
(30,'AddShiftCalendars'),
(31,'EditShiftCalendars'),
(32,'DeleteShiftCalendars'),
(33,'Holidays'),
(34,'ViewHolidays'),
(35,'AddHolidays'),
(36,'EditHolidays'),
(37,'DeleteHolidays'),
(38,'Employees'),
(39,'ViewEmployee'),
(40,'AddEmployees'),
(41,'EditEmployees'),
(42,'DeleteEmployees'),
(43,'Leave Types'),
(44,'ViewLeaveTypes'),
(45,'AddLeaveTypes'),
(46,'EditLeaveTypes'),
(47,'DeleteLeaveTypes'),
(48,'DepartmentShifts'),
(49,'ViewDepartmentShifts'),
(50,'AddDepartmentShifts'),
(51,'EditDepartmentShifts'),
(52,'DeleteDepartmentShifts'),
(53,'EmployeeShifts'),
(54,'ViewEmployeeShifts'),
(55,'AddEmployeeShifts'),
(56,'Node47'),
(57,'DeleteEmployeeShifts'),
(58,'LeaveEntries'),
(59,'ViewLeaveEntries'),
(60,'AddLeaveEntries'),
(61,'EditLeaveEntries'),
(62,'DeleteLeaveEntries'),
(63,'OutDoorEntries'),
(64,'ViewOutDoorEntries'),
(65,'AddOutDoorEntries'),
(66,'EditOutDoorEntries'),
(67,'DeleteOutDoorEntries'),
(68,'LogRecords'),
(69,'ViewLogRecords'),
(70,'AddLogRecords'),
(71,'EditLogRecords'),
(72,'DeleteLogRecords'),
(73,'EditOTRegister'),
(74,'EditLeaveSummary'),
(75,'EditAttendanceRemarks'),
(76,'DeviceManagement'),
(77,'ImportEmployees'),
(78,'ExportEmployees'),
(79,'BackUpDatabase'),
(80,'BackupRestoreOldLogs'),
(81,'AttendanceRegister'),
(82,'GenerateReports'),
(83,'OnlineDownloader'),
(84,'VisitorManagement'),
(85,'ManageWorkCode'),
(86,'ManageCanteen'),
(87,'PayrollManagement'),
(89,'AddVisitors'),
(90,'EditVisitors'),
(91,'DeleteVisitors'),
(92,'ViewVisitors'),
(94,'AuditLogs');

CREATE TABLE AuditLogs (AuditLogId INTEGER PRIMARY KEY AUTOINCREMENT, AuditLogType TEXT, UserName TEXT, OperationType TEXT, Description TEXT, IPAddress TEXT, LogDateTime DATETIME, URLDetail TEXT);

-- == Organisation, people and administration (issue 4)
CREATE TABLE Companies (CompanyId INTEGER PRIMARY KEY AUTOINCREMENT, CompanyFName TEXT NOT NULL, CompanySName TEXT NOT NULL, Address TEXT DEFAULT '', CompanyeMail TEXT DEFAULT '', CompanyWebsite TEXT DEFAULT '', IsVisible INTEGER DEFAULT 1);
INSERT INTO Companies (CompanyFName, CompanySName) VALUES ('Default Company', 'DC');
CREATE TABLE Employees (EmployeeId INTEGER PRIMARY KEY AUTOINCREMENT);

-- == Shifts, holidays, leaves, manual entries, attendance (issue 5)
-- Shifts and shift calendars share one id range (ShiftType 'Shift' or 'ShiftCalendar'), as the
-- schedules refer to either. Shift 1 is the weekly off, shift 2 the general (fixed) shift.
CREATE TABLE Shifts (ShiftId INTEGER PRIMARY KEY AUTOINCREMENT, ShiftFullName TEXT NOT NULL, ShiftShortName TEXT NOT NULL, ShiftType TEXT DEFAULT 'Shift',
  ShiftBeginTime TEXT DEFAULT '00:00', ShiftEndTime TEXT DEFAULT '00:00', Break1 INTEGER DEFAULT 0, Break1BeginTime TEXT DEFAULT '', Break1EndTime TEXT DEFAULT '',
  Break2 INTEGER DEFAULT 0, Break2BeginTime TEXT DEFAULT '', Break2EndTime TEXT DEFAULT '', FlexibleShift INTEGER DEFAULT 0, PunchBeginDuration INTEGER DEFAULT 0,
  punchEndDuration INTEGER DEFAULT 0, IsGraceTimeApplicable INTEGER DEFAULT 0, GraceTime TEXT DEFAULT '', IsPartialDayApplicable INTEGER DEFAULT 0,
  PartialDay TEXT DEFAULT '', PartialDayBeginTime TEXT DEFAULT '', PartialDayEndTime TEXT DEFAULT '');
INSERT INTO Shifts (ShiftId, ShiftFullName, ShiftShortName, ShiftBeginTime, ShiftEndTime) VALUES (1, 'Weekly Off', 'WO', '00:00', '00:00'), (2, 'General Shift', 'GS', '09:00', '18:00');
CREATE TABLE ShiftCalendarShifts (ShiftCalendarId INTEGER NOT NULL, ShiftDate DATETIME NOT NULL, ShiftId INTEGER NOT NULL);
CREATE TABLE ShiftGroups (ShiftGroupId INTEGER PRIMARY KEY AUTOINCREMENT, ShiftGroupFName TEXT NOT NULL, ShiftGroupSName TEXT DEFAULT '');
CREATE TABLE ShiftGroupShifts (ShiftGroupId INTEGER NOT NULL, ShiftId INTEGER NOT NULL);
CREATE TABLE ShiftRotationMasters (ShiftRotationMasterId INTEGER PRIMARY KEY AUTOINCREMENT, ShiftRotationMasterName TEXT NOT NULL, ShiftRotationMasterType TEXT DEFAULT 'Daily',
  BeginDay DATETIME, EndDay DATETIME, SundayWeeklyOff INTEGER DEFAULT 0, WeeklyOff1 INTEGER DEFAULT 0, WhichDayWeeklyOff1 TEXT DEFAULT '', SaturdayWeeklyOff INTEGER DEFAULT 0,
  WeeklyOff2 INTEGER DEFAULT 6, WhichDayWeeklyOff2 TEXT DEFAULT '', WhichSaturDay TEXT DEFAULT '', Shiftidlist TEXT DEFAULT '',
  Day1 TEXT DEFAULT '', Day2 TEXT DEFAULT '', Day3 TEXT DEFAULT '', Day4 TEXT DEFAULT '', Day5 TEXT DEFAULT '', Day6 TEXT DEFAULT '', Day7 TEXT DEFAULT '', Day8 TEXT DEFAULT '', Day9 TEXT DEFAULT '', Day10 TEXT DEFAULT '', Day11 TEXT DEFAULT '', Day12 TEXT DEFAULT '', Day13 TEXT DEFAULT '', Day14 TEXT DEFAULT '', Day15 TEXT DEFAULT '', Day16 TEXT DEFAULT '', Day17 TEXT DEFAULT '', Day18 TEXT DEFAULT '', Day19 TEXT DEFAULT '', Day20 TEXT DEFAULT '', Day21 TEXT DEFAULT '', Day22 TEXT DEFAULT '', Day23 TEXT DEFAULT '', Day24 TEXT DEFAULT '', Day25 TEXT DEFAULT '', Day26 TEXT DEFAULT '', Day27 TEXT DEFAULT '', Day28 TEXT DEFAULT '', Day29 TEXT DEFAULT '', Day30 TEXT DEFAULT '', Day31 TEXT DEFAULT '',
  ShiftId1 INTEGER DEFAULT 0, ShiftId2 INTEGER DEFAULT 0, ShiftId3 INTEGER DEFAULT 0, ShiftId4 INTEGER DEFAULT 0, ShiftId5 INTEGER DEFAULT 0, ShiftId6 INTEGER DEFAULT 0, ShiftId7 INTEGER DEFAULT 0, ShiftId8 INTEGER DEFAULT 0, ShiftId9 INTEGER DEFAULT 0, ShiftId10 INTEGER DEFAULT 0, ShiftId11 INTEGER DEFAULT 0, ShiftId12 INTEGER DEFAULT 0, ShiftId13 INTEGER DEFAULT 0, ShiftId14 INTEGER DEFAULT 0, ShiftId15 INTEGER DEFAULT 0, ShiftId16 INTEGER DEFAULT 0, ShiftId17 INTEGER DEFAULT 0, ShiftId18 INTEGER DEFAULT 0, ShiftId19 INTEGER DEFAULT 0, ShiftId20 INTEGER DEFAULT 0, ShiftId21 INTEGER DEFAULT 0, ShiftId22 INTEGER DEFAULT 0, ShiftId23 INTEGER DEFAULT 0, ShiftId24 INTEGER DEFAULT 0, ShiftId25 INTEGER DEFAULT 0, ShiftId26 INTEGER DEFAULT 0, ShiftId27 INTEGER DEFAULT 0, ShiftId28 INTEGER DEFAULT 0, ShiftId29 INTEGER DEFAULT 0, ShiftId30 INTEGER DEFAULT 0, ShiftId31 INTEGER DEFAULT 0);
CREATE TABLE CompanyDepartmentShifts (CompanyDepartmentShiftId INTEGER PRIMARY KEY AUTOINCREMENT, CompanyId INTEGER NOT NULL, DepartmentId INTEGER NOT NULL,
  ShiftId INTEGER NOT NULL, ShiftType TEXT DEFAULT 'Shift', FromDate DATETIME, ToDate DATETIME, LastModifiedDate DATETIME);
CREATE TABLE EmployeeShifts (EmployeeShiftId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER NOT NULL, ShiftId INTEGER NOT NULL, ShiftType TEXT DEFAULT 'Shift',
  FromDate DATETIME, ToDate DATETIME, LastModifiedBy TEXT DEFAULT '', LastModifiedDate DATETIME);
-- One shift for one employee on one day (the shift schedule screen); it overrides the ranges above.
CREATE TABLE EmployeeShiftSchedule (EmployeeId INTEGER NOT NULL, ShiftDate DATETIME NOT NULL, ShiftId INTEGER NOT NULL);
CREATE TABLE ExtraHourShifts (ExtraHourshiftId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER NOT NULL, OnBehalfEmployeeId INTEGER DEFAULT 0,
  MultiShiftdate DATETIME, IsCompensated INTEGER DEFAULT 0, CompensatedDate DATETIME, Remarks TEXT DEFAULT '');
CREATE TABLE Holidays (HolidayId INTEGER PRIMARY KEY AUTOINCREMENT, HolidayName TEXT NOT NULL, HolidayDate DATETIME NOT NULL, Description TEXT DEFAULT '',
  CompanyId INTEGER DEFAULT 0, HolidayGroups TEXT DEFAULT '');
CREATE TABLE LeaveTypes (LeaveTypeId INTEGER PRIMARY KEY AUTOINCREMENT, LeaveTypeFName TEXT NOT NULL, LeaveTypeSName TEXT NOT NULL, Description TEXT DEFAULT '',
  YearlyLimit REAL DEFAULT 0, CarryforwardLimit REAL DEFAULT 0, ConsiderHoliday INTEGER DEFAULT 0, ConsiderWeeklyOff INTEGER DEFAULT 0,
  IsAllowNegativeBalance INTEGER DEFAULT 0, Gender TEXT DEFAULT 'All', MarkedAs TEXT DEFAULT 'Leave');
CREATE TABLE LeaveEntries (LeaveEntryId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER NOT NULL, LeaveTypeId INTEGER NOT NULL, FromDate DATETIME, ToDate DATETIME,
  LeaveStatus TEXT DEFAULT 'FullDay', LeaveDuration TEXT DEFAULT '', Remarks TEXT DEFAULT '', ApprovedBy TEXT DEFAULT '', IsApproved INTEGER DEFAULT 0,
  CreatedDate DATETIME, LastModifiedBy TEXT DEFAULT '', LastModifiedDate DATETIME);
-- The leaves an employee is allowed in a year, where they differ from the leave type's yearly limit.
CREATE TABLE EmployeeLeaves (EmployeeId INTEGER NOT NULL, LeaveTypeId INTEGER NOT NULL, LeaveYear TEXT NOT NULL, AllowedLeaves REAL DEFAULT 0);
CREATE TABLE SpecialEntries (SpecialEntryId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER NOT NULL, SpecialType TEXT DEFAULT 'OD', FromDate DATETIME, ToDate DATETIME,
  BeginTime TEXT DEFAULT '', EndTime TEXT DEFAULT '', BeginTime2 TEXT DEFAULT '', EndTime2 TEXT DEFAULT '', Duration TEXT DEFAULT '', Remarks TEXT DEFAULT '',
  ApprovedBy TEXT DEFAULT '', IsApproved INTEGER DEFAULT 0, CreatedDate DATETIME, LastModifiedBy TEXT DEFAULT '', LastModifiedDate DATETIME);
-- Punches entered by hand; UserId is the employee's code in the devices, as in DeviceLogs.
CREATE TABLE ManualEntries (ManualEntryId INTEGER PRIMARY KEY AUTOINCREMENT, UserId TEXT NOT NULL, DeviceId INTEGER DEFAULT 0, Direction TEXT DEFAULT '',
  ManualEntryDate DATETIME NOT NULL, WorkCode TEXT DEFAULT '', IsApproved INTEGER DEFAULT 0, EntryBy TEXT DEFAULT '', EntryStatus TEXT DEFAULT '',
  CreatedDate DATETIME, LastModifiedDate DATETIME);
-- One row per employee and day, written by the attendance calculation. Times of a missing punch
-- are 1900-01-01; durations are minutes; flags are -1 (true) or 0; OverTimeE is -1 unless the
-- overtime was edited by hand (IsOTPreserved keeps it through a recalculation).
CREATE TABLE AttendanceLogs (AttendanceLogId INTEGER PRIMARY KEY AUTOINCREMENT, AttendanceDate DATETIME NOT NULL, EmployeeId INTEGER NOT NULL,
  ShiftId INTEGER DEFAULT 0, ShiftSName TEXT DEFAULT '', ShiftBeginTime TEXT DEFAULT '', ShiftEndTime TEXT DEFAULT '', ShiftDuration INTEGER DEFAULT 0,
  InTime DATETIME, InDeviceId INTEGER DEFAULT 0, OutTime DATETIME, OutDeviceId INTEGER DEFAULT 0, PunchRecords TEXT DEFAULT '',
  Duration INTEGER DEFAULT 0, LateBy INTEGER DEFAULT 0, EarlyBy INTEGER DEFAULT 0, OverTime INTEGER DEFAULT 0, OverTimeE INTEGER DEFAULT -1, IsOTPreserved INTEGER DEFAULT 0,
  Present REAL DEFAULT 0, Absent REAL DEFAULT 0, WeeklyOff INTEGER DEFAULT 0, Holiday INTEGER DEFAULT 0,
  IsOnLeave INTEGER DEFAULT 0, LeaveTypeId INTEGER DEFAULT 0, LeaveTypeSName TEXT DEFAULT '', LeaveStatus TEXT DEFAULT '', LeaveDuration REAL DEFAULT 0, LeaveRemarks TEXT DEFAULT '',
  IsonSpecialOff INTEGER DEFAULT 0, SpecialOffType TEXT DEFAULT '', SpecialOffRemark TEXT DEFAULT '', SpecialOffDuration INTEGER DEFAULT 0,
  MissedOutPunch INTEGER DEFAULT 0, MissedInPunch INTEGER DEFAULT 0, Status TEXT DEFAULT '', StatusCode TEXT DEFAULT '', Remarks TEXT DEFAULT '');

-- == Devices, device logs, access control (issue 6)
CREATE TABLE Devices (DeviceId INTEGER PRIMARY KEY AUTOINCREMENT);

-- == Reports, canteen, memos (issues 7 and 8)

-- == Payroll (issue 9)

-- == Visitors, vehicles, access cards (issue 11)
