-- The shared database of the five programs (SQLite). Made by DatabaseConnection when the file
-- is missing, with the rows a fresh install needs: one company, the administrator (login admin,
-- password admin), one master-settings row with no licence key and the built-in leave types.
-- Each area keeps its tables in its own section below.

-- == Settings, users, permissions, audit trail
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
-- The permissions of the user details tree (its node ids), named as the screens check them.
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
(15,'AddDepartments'),
(16,'EditDepartments'),
(17,'DeleteDepartments'),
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
(39,'ViewEmployees'),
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
(56,'EditEmployeeShifts'),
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
(73,'OTRegister'),
(74,'LeaveSummary'),
(75,'AttendanceLogs'),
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
(94,'AuditLogs'),
(95,'Edit Extra Hour Shifts'),
(96,'Edit Leave Entries');

CREATE TABLE AuditLogs (AuditLogId INTEGER PRIMARY KEY AUTOINCREMENT, AuditLogType TEXT, UserName TEXT, OperationType TEXT, Description TEXT, IPAddress TEXT, LogDateTime DATETIME, URLDetail TEXT);

-- == Companies, employees, departments, categories, mail and SMS settings
CREATE TABLE Companies (CompanyId INTEGER PRIMARY KEY AUTOINCREMENT, CompanyFName TEXT NOT NULL, CompanySName TEXT NOT NULL, Address TEXT DEFAULT '', CompanyeMail TEXT DEFAULT '', CompanyWebsite TEXT DEFAULT '', IsVisible INTEGER DEFAULT 1, Logo BLOB);
INSERT INTO Companies (CompanyFName, CompanySName) VALUES ('Default Company', 'DC');
CREATE TABLE Employees (EmployeeId INTEGER PRIMARY KEY AUTOINCREMENT,
  EmployeeCode TEXT NOT NULL DEFAULT '', EmployeeName TEXT DEFAULT '', CompanyId INTEGER DEFAULT 1, DepartmentId INTEGER DEFAULT 1, CategoryId INTEGER DEFAULT 1,
  Status TEXT DEFAULT 'Working', DOJ DATETIME, DOC DATETIME, DOR DATETIME, Designation TEXT DEFAULT '', EmployementType TEXT DEFAULT '', Location TEXT DEFAULT '',
  Grade TEXT DEFAULT '', Team TEXT DEFAULT '', ShiftGroupId INTEGER DEFAULT 0, ShiftRosterId INTEGER DEFAULT 0, HolidayGroup INTEGER DEFAULT -1, Gender TEXT DEFAULT 'Male',
  AadhaarNumber TEXT DEFAULT '', DeviceCode TEXT DEFAULT '', EmployeeRFIDNumber TEXT DEFAULT '', DeviceExpiryRule INTEGER DEFAULT 0, DeviceExpirySartDate TEXT DEFAULT '2000-01-01',
  DeviceExpiryEndDate TEXT DEFAULT '2025-01-01', LastModifiedBy TEXT DEFAULT '', RecordStatus INTEGER DEFAULT 1, EmployeePic BLOB, LoginName TEXT DEFAULT '', LoginPassword TEXT DEFAULT '',
  IsRecieveNotification INTEGER DEFAULT 0, FatherName TEXT DEFAULT '', MotherName TEXT DEFAULT '', Nomenee1 TEXT DEFAULT '', Nomenee2 TEXT DEFAULT '', PermanentAddress TEXT DEFAULT '',
  ResidentialAddress TEXT DEFAULT '', PlaceOfBirth TEXT DEFAULT '', DOB DATETIME, ContactNo TEXT DEFAULT '', Email TEXT DEFAULT '', Remarks TEXT DEFAULT '', BloodGroup TEXT DEFAULT '',
  MaritalStatus TEXT DEFAULT '', Nationality TEXT DEFAULT '', OverallExperience TEXT DEFAULT '', Qualifications TEXT DEFAULT '', ReferenceDetail TEXT DEFAULT '',
  EmergencyContact TEXT DEFAULT '', PassportNumber TEXT DEFAULT '', EmployeeExtensionNo TEXT DEFAULT '', EmployeeWorkPlace TEXT DEFAULT '',
  EmployeeDevicePassword TEXT DEFAULT '', EmployeeDeviceGroup TEXT DEFAULT '1', DevicePrivilege TEXT DEFAULT '0');
-- The departments an employee's login may see (the Login tab of the employee details).
CREATE TABLE EmployeeDepartments (EmployeeId INTEGER NOT NULL, DepartmentId INTEGER NOT NULL);
CREATE TABLE Departments (DepartmentId INTEGER PRIMARY KEY AUTOINCREMENT, DepartmentFName TEXT NOT NULL, DepartmentSName TEXT NOT NULL, Description TEXT DEFAULT '');
INSERT INTO Departments (DepartmentFName, DepartmentSName) VALUES ('Default', 'Default');
CREATE TABLE DepartmentHeads (DepartmentId INTEGER NOT NULL, EmployeeId INTEGER NOT NULL);
CREATE TABLE Categories (CategoryId INTEGER PRIMARY KEY AUTOINCREMENT, CategoryFName TEXT NOT NULL, CategorySName TEXT NOT NULL, OvertimeFormula TEXT DEFAULT '',
  MinOT INTEGER DEFAULT 0, MaxOT INTEGER DEFAULT 0, ChkMarkHalfDayLate INTEGER DEFAULT 0, ChkMarkEarlyGoing INTEGER DEFAULT 0, MarkHalfDayLateMins INTEGER DEFAULT 0,
  MarkHalfDayEarlyGoingMins INTEGER DEFAULT 0, GraceTime INTEGER DEFAULT 0, EarlyGoingGraceTime INTEGER DEFAULT 0, ConsiderFirstLastPunch INTEGER DEFAULT 0,
  ConsiderEarlyPunch INTEGER DEFAULT 0, ConsiderLatePunch INTEGER DEFAULT 0, CalculateHalfDay INTEGER DEFAULT 0, CalculateAbsentDay INTEGER DEFAULT 0, HalfDayMins INTEGER DEFAULT 0,
  AbsentDayMins INTEGER DEFAULT 0, PCalculateHalfDay INTEGER DEFAULT 0, PCalculateAbsentDay INTEGER DEFAULT 0, PHalfDayMins INTEGER DEFAULT 0, PAbsentDayMins INTEGER DEFAULT 0,
  DeductBreakHours INTEGER DEFAULT 0, SaturdayWeeklyOff INTEGER DEFAULT 0, SundayWeeklyOff INTEGER DEFAULT 0, WeeklyOff1 INTEGER DEFAULT 0, WeeklyOff2 INTEGER DEFAULT 0,
  WhichSaturday TEXT DEFAULT '', TransferHPintoCompOff INTEGER DEFAULT 0, TransferWOPintoCompOff INTEGER DEFAULT 0, ForMissedPunch INTEGER DEFAULT 0, MarkWOandHAsAbsent INTEGER DEFAULT 0,
  MarkWOandHAsPreDayAbsent INTEGER DEFAULT 0, MarkWOandHAsBothDayAbsent INTEGER DEFAULT 0, MarkAsAbsentForLate INTEGER DEFAULT 0, ContiousLateDay INTEGER DEFAULT 0, AbsentDayType TEXT DEFAULT '');
-- The default category counts overtime by the formula the category form proposes for a new category.
INSERT INTO Categories (CategoryFName, CategorySName, OvertimeFormula) VALUES ('Default', 'Default', 'Out Punch - Shift End Time');
CREATE TABLE MailDetails (SMTPHost TEXT DEFAULT '', Port INTEGER DEFAULT 25, email TEXT DEFAULT '', SMTPUserName TEXT DEFAULT '', SMTPPassword TEXT DEFAULT '', EnableSSL INTEGER DEFAULT 0);
CREATE TABLE SMSDetails (SMSURL TEXT DEFAULT '', SMSEnable INTEGER DEFAULT 0, SMSTextFormat TEXT DEFAULT '', SMSForAbsentees INTEGER DEFAULT 0, SMSForSinglePunch INTEGER DEFAULT 0,
  AbsentTextFormat TEXT DEFAULT '', AbsentBeginTime TEXT DEFAULT '00:00', AbsentEndTime TEXT DEFAULT '00:00', NewLogDiffTimeinHr INTEGER DEFAULT 0, LastRunDate TEXT DEFAULT '');

-- == Shifts, holidays, leaves, manual entries, attendance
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
-- The built-in leave types 1, 2 and 3 (the screens lock their names and refuse their delete; the reports count PL, CL and SL).
INSERT INTO LeaveTypes (LeaveTypeId, LeaveTypeFName, LeaveTypeSName) VALUES (1, 'Privilege Leave', 'PL'), (2, 'Casual Leave', 'CL'), (3, 'Sick Leave', 'SL');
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

-- == Devices, device logs, access control
CREATE TABLE Devices (DeviceId INTEGER PRIMARY KEY AUTOINCREMENT,
  DeviceFName TEXT DEFAULT '', DeviceSName TEXT DEFAULT '', DeviceDirection TEXT DEFAULT 'inout', SerialNumber TEXT DEFAULT '', ConnectionType TEXT DEFAULT 'Tcp/IP',
  IpAddress TEXT DEFAULT '', BaudRate TEXT DEFAULT '', ComPort TEXT DEFAULT '', CommKey TEXT DEFAULT '0', DownLoadType INTEGER DEFAULT 1, DeviceLocation TEXT DEFAULT '',
  DeviceType TEXT DEFAULT 'Attendance', FaceDeviceType TEXT DEFAULT '', DeviceActivationCode TEXT DEFAULT '', CompanyId INTEGER DEFAULT 1,
  LastLogDownloadDate DATETIME, C1 TEXT DEFAULT 'False', TimeZone TEXT DEFAULT '');
-- The activation codes the device-activation service confirmed, per serial number (empty on a fresh install).
CREATE TABLE DeviceActivations (SerialNumber TEXT NOT NULL, ActivationCode TEXT NOT NULL);
-- Punches downloaded from the terminals: UserId is the code in the device, C1 the device's direction,
-- C4 the attendance state (punch direction id), C5 the verify mode.
CREATE TABLE DeviceLogs (DeviceLogId INTEGER PRIMARY KEY AUTOINCREMENT, DownloadDate DATETIME, DeviceId INTEGER NOT NULL, UserId TEXT NOT NULL,
  LogDate DATETIME NOT NULL, Direction TEXT DEFAULT '', AttDirection TEXT DEFAULT '', C1 TEXT DEFAULT '', C2 TEXT DEFAULT '', C3 TEXT DEFAULT '', C4 TEXT DEFAULT '',
  C5 TEXT DEFAULT '', C6 TEXT DEFAULT '', C7 TEXT DEFAULT '', WorkCode TEXT DEFAULT '0', FileName TEXT DEFAULT '', AttendancePhoto BLOB, IsApproved INTEGER DEFAULT 1,
  TableName TEXT DEFAULT 'DeviceLogs');
CREATE TABLE DeviceStatusLogs (DeviceStatusLogId INTEGER PRIMARY KEY AUTOINCREMENT, DeviceId INTEGER NOT NULL, DeviceStatus TEXT DEFAULT '', LastDeviceStatusOn DATETIME);
CREATE TABLE EmployeesBio (BioId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER NOT NULL, EmployeeCodeInDevice TEXT DEFAULT '', Bio TEXT DEFAULT '',
  BioType TEXT DEFAULT 'Fingerprint', BioVersion TEXT DEFAULT '', FingerIndex INTEGER DEFAULT 0, CompanyId INTEGER DEFAULT 1);
CREATE TABLE ParallelDatabaseDetails (DeviceId TEXT DEFAULT '', DatabaseType TEXT DEFAULT '', ServerName TEXT DEFAULT '', Port TEXT DEFAULT '', Service TEXT DEFAULT '',
  DatabaseName TEXT DEFAULT '', DatabaseUserName TEXT DEFAULT '', DatabasePassword TEXT DEFAULT '', TableName TEXT DEFAULT '', EmployeeCode TEXT DEFAULT '',
  LogDateTime TEXT DEFAULT '', LogDateTimeFormat TEXT DEFAULT '', LogDateTime2 TEXT DEFAULT '', LogDateTime2Format TEXT DEFAULT '', LogDate TEXT DEFAULT '',
  LogDateFormat TEXT DEFAULT '', LogDate2 TEXT DEFAULT '', LogDate2Format TEXT DEFAULT '', LogTime TEXT DEFAULT '', LogTimeFormat TEXT DEFAULT '', LogTime2 TEXT DEFAULT '',
  LogTime2Format TEXT DEFAULT '', DownloadDate TEXT DEFAULT '', DownloadDateFormat TEXT DEFAULT '', Direction TEXT DEFAULT '', InValue TEXT DEFAULT '',
  OutValue TEXT DEFAULT '', DeviceShortName TEXT DEFAULT '', SerialNumb TEXT DEFAULT '', VerifyMode TEXT DEFAULT '', WorkCode TEXT DEFAULT '', AttPhoto TEXT DEFAULT '',
  IsReservedField1 INTEGER DEFAULT 0, ReservedField1 TEXT DEFAULT '', ReservedField1Value TEXT DEFAULT '', IsReservedField2 INTEGER DEFAULT 0,
  ReservedField2 TEXT DEFAULT '', ReservedField2Value TEXT DEFAULT '', IsParallelDatabaseDowload INTEGER DEFAULT 0);
-- The custom format of exported log records (one row, frmCustomFormatLogs).
CREATE TABLE LogRecordsFormatSettings (UploadlogToTxtFile INTEGER DEFAULT 0, FileName TEXT DEFAULT 'yyyyMMdd', PrefixFileName TEXT DEFAULT '', FileExtenstion TEXT DEFAULT 'txt',
  FieldSeperator TEXT DEFAULT ',', Field_1_Name TEXT DEFAULT '', Field_2_Name TEXT DEFAULT '', Field_3_Name TEXT DEFAULT '', Field_4_Name TEXT DEFAULT '', Field_5_Name TEXT DEFAULT '',
  Field_6_Name TEXT DEFAULT '', Field_7_Name TEXT DEFAULT '', Field_8_Name TEXT DEFAULT '', Field_9_Name TEXT DEFAULT '', Field_1_Format TEXT DEFAULT '', Field_2_Format TEXT DEFAULT '',
  Field_3_Format TEXT DEFAULT '', Field_4_Format TEXT DEFAULT '', Field_5_Format TEXT DEFAULT '', Field_6_Format TEXT DEFAULT '', Field_7_Format TEXT DEFAULT '',
  Field_8_Format TEXT DEFAULT '', Field_9_Format TEXT DEFAULT '', Out_Dir_lbl_Name TEXT DEFAULT '', Out_Dir_txtBox_name TEXT DEFAULT '', Out_Dir_txtbox_Value TEXT DEFAULT '',
  In_Dir_txtbox_Value TEXT DEFAULT '', BreakIn_txtbx_value TEXT DEFAULT '', BreakOut_txtbx_value TEXT DEFAULT '', SqlStatus INTEGER DEFAULT 0, MSAccessStatus INTEGER DEFAULT 0,
  OracleStatus INTEGER DEFAULT 0);
INSERT INTO LogRecordsFormatSettings (UploadlogToTxtFile) VALUES (0);
CREATE TABLE DeviceGreetings (DeviceGreetingId INTEGER PRIMARY KEY AUTOINCREMENT, DeviceId INTEGER DEFAULT 0, Content TEXT DEFAULT '', GreetingType TEXT DEFAULT '',
  StartTime DATETIME, ValidMinutes INTEGER DEFAULT 0);
CREATE TABLE EmployeeGreetings (EmployeeGreetingId INTEGER PRIMARY KEY AUTOINCREMENT, DeviceGreetingId INTEGER NOT NULL, EmployeeId INTEGER NOT NULL);
CREATE TABLE WorkCodes (Id INTEGER PRIMARY KEY AUTOINCREMENT, WorkCode INTEGER DEFAULT 0, WorkCodeName TEXT DEFAULT '', Description TEXT DEFAULT '', IsCanteen INTEGER DEFAULT 0);
CREATE TABLE BuildingLocations (BuildingLocationId INTEGER PRIMARY KEY AUTOINCREMENT, BuildingLocationName TEXT NOT NULL, BuildingLocationType TEXT DEFAULT '',
  Description TEXT DEFAULT '', ParentBuildingLocationId INTEGER DEFAULT 0);
CREATE TABLE Controllers (ControllerId INTEGER PRIMARY KEY AUTOINCREMENT, ControllerName TEXT NOT NULL, SerialPortNo TEXT DEFAULT '', Type TEXT DEFAULT '',
  IsTCTIP INTEGER DEFAULT 1, IPAddress TEXT DEFAULT '', IPPortNo TEXT DEFAULT '', BaudRate TEXT DEFAULT '', BuildingLocationId INTEGER DEFAULT 0, DoorCount INTEGER DEFAULT 0,
  AntiPassBack INTEGER DEFAULT 0, AntiPassBackSettingsInfo TEXT DEFAULT '', InterLock INTEGER DEFAULT 0, SwitchTwoDoorTwoWay INTEGER DEFAULT 0, AutoSynchronizeDeviceTime INTEGER DEFAULT 0);
CREATE TABLE Doors (ControllerDoorId INTEGER PRIMARY KEY AUTOINCREMENT, ControllerId INTEGER NOT NULL, DoorNumber INTEGER DEFAULT 0, DoorName TEXT DEFAULT '',
  IsAttendance INTEGER DEFAULT 0, VerifyMode TEXT DEFAULT '', LockDriveDuration INTEGER DEFAULT 3, DoorStatusDelay INTEGER DEFAULT 0, CloseAndReverseLock INTEGER DEFAULT 0,
  SensorType TEXT DEFAULT '', ValidTimeZoneId INTEGER DEFAULT 0, NormalOpenTimeZoneId INTEGER DEFAULT 0, PunchInterval INTEGER DEFAULT 0, DuressPassword TEXT DEFAULT '',
  EmergencyPassword TEXT DEFAULT '');
CREATE TABLE ControllerCommands (ControllerCommandId INTEGER PRIMARY KEY AUTOINCREMENT, ControllerId INTEGER NOT NULL, ControllerCommandContent TEXT DEFAULT '',
  CreatedDate DATETIME, ExecutionDate DATETIME, Status TEXT DEFAULT 'Pending');
CREATE TABLE ControllerLogs (ControllerLogId INTEGER PRIMARY KEY AUTOINCREMENT, ControllerId INTEGER, DoorNumber INTEGER, CardNo TEXT DEFAULT '', UserId TEXT DEFAULT '',
  InOutState TEXT DEFAULT '', EventType TEXT DEFAULT '', VerifyType TEXT DEFAULT '', LogDate DATETIME, DownloadDate DATETIME);
CREATE TABLE ControllerHolidays (HolidayId INTEGER PRIMARY KEY AUTOINCREMENT, HolidayName TEXT NOT NULL, HolidayDate DATETIME, HolidayTypeId INTEGER DEFAULT 1, IsAnnualCycle INTEGER DEFAULT 0);
CREATE TABLE TimeZones (TimeZoneId INTEGER PRIMARY KEY AUTOINCREMENT, TimeZoneName TEXT NOT NULL, Description TEXT DEFAULT '', SundayTiming TEXT DEFAULT '', MondayTiming TEXT DEFAULT '',
  TuesdayTiming TEXT DEFAULT '', WeddayTiming TEXT DEFAULT '', ThursdayTiming TEXT DEFAULT '', FridayTiming TEXT DEFAULT '', SatdayTiming TEXT DEFAULT '',
  HoliDayType1Timing TEXT DEFAULT '', HoliDayType2Timing TEXT DEFAULT '', HoliDayType3Timing TEXT DEFAULT '');
CREATE TABLE AccessGroups (AccessGroupId INTEGER PRIMARY KEY AUTOINCREMENT, AccessGroupName TEXT NOT NULL, Description TEXT DEFAULT '');
CREATE TABLE AccessGroupDoors (AccessGroupId INTEGER NOT NULL, ControllerId INTEGER NOT NULL, ControllerDoorId INTEGER NOT NULL, TimeZoneId INTEGER DEFAULT 0);
CREATE TABLE AccessGroupEmployees (AccessGroupId INTEGER NOT NULL, EmployeeId INTEGER NOT NULL);
CREATE TABLE MultiGroups (MultiGroupId INTEGER PRIMARY KEY AUTOINCREMENT, MultiGroupName TEXT NOT NULL, Description TEXT DEFAULT '');
CREATE TABLE MultiGroupMembers (MultiGroupId INTEGER NOT NULL, EmployeeId INTEGER NOT NULL);
CREATE TABLE MultiCardCombinations (MultiCardCombinationId INTEGER PRIMARY KEY AUTOINCREMENT, MultiCardCombinationName TEXT NOT NULL, ControllerId INTEGER, DoorId INTEGER,
  PersonCount INTEGER DEFAULT 0, TotalGroupCount INTEGER DEFAULT 0, Group1 INTEGER DEFAULT 0, Group2 INTEGER DEFAULT 0, Group3 INTEGER DEFAULT 0, Group4 INTEGER DEFAULT 0, Group5 INTEGER DEFAULT 0);
CREATE TABLE FirstCards (FirstCardId INTEGER PRIMARY KEY AUTOINCREMENT, FirstCardName TEXT NOT NULL, ControllerId INTEGER, DoorId INTEGER, TimeZoneId INTEGER DEFAULT 0);
CREATE TABLE FirstCardMembers (FirstCardId INTEGER NOT NULL, EmployeeId INTEGER NOT NULL);
CREATE TABLE LinkageSettings (LinkageSettingId INTEGER PRIMARY KEY AUTOINCREMENT, LinkageSettingName TEXT NOT NULL, ControllerId INTEGER, EventType TEXT DEFAULT '',
  InAddr TEXT DEFAULT '', OutType TEXT DEFAULT '', OutAddr TEXT DEFAULT '', OutTime INTEGER DEFAULT 0);

-- == Canteen items and timings, custom report settings
CREATE TABLE CanteenItems (CanteenItemId INTEGER PRIMARY KEY AUTOINCREMENT, CanteenItemName TEXT NOT NULL DEFAULT '', CanteenItemSName TEXT DEFAULT '',
  CanteenItemCode TEXT NOT NULL DEFAULT '', EmployeeContribution REAL DEFAULT 0, EmployerContribution REAL DEFAULT 0);
CREATE TABLE CanteenTimings (CanteenTimingId INTEGER PRIMARY KEY AUTOINCREMENT, CanteenTimingName TEXT NOT NULL DEFAULT '', CanteenTimingCode TEXT DEFAULT '',
  DefaultItem INTEGER DEFAULT 0, BeginTime TEXT DEFAULT '00:00', EndTime TEXT DEFAULT '00:00');
-- The fields a custom CSV export writes, in order, per report (frm_customReport).
CREATE TABLE ExportedLists (ReportName TEXT NOT NULL, FieldOrder INTEGER NOT NULL, Name TEXT DEFAULT '', Valuename TEXT DEFAULT '');
CREATE TABLE CustomOTSettings (WorkDurationTransactionCode TEXT DEFAULT '', NormalOTTransactionCode TEXT DEFAULT '', HolidayOTTransactionCode TEXT DEFAULT '',
  WeeklyOffOTTransactionCode TEXT DEFAULT '', NormalOTMultiplyBy REAL DEFAULT 1, HolidayOTMultiplyBy REAL DEFAULT 1, WeekOffOTMultiplyBy REAL DEFAULT 1);

-- == Payroll
CREATE TABLE EmployeePayDetails (EmployeePayDetailId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER NOT NULL, PaymentType TEXT DEFAULT '', BankName TEXT DEFAULT '', BankAccountNumber TEXT DEFAULT '', ISCECode TEXT DEFAULT '', PANCardNumber TEXT DEFAULT '', PFNumber TEXT DEFAULT '', PFScheme TEXT DEFAULT '', ESICNumber TEXT DEFAULT '');
CREATE TABLE PayrollFormulas (FormulaName TEXT PRIMARY KEY, FormulaValue TEXT NOT NULL);
CREATE TABLE SalaryStructures (
  SalaryStructureId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER NOT NULL, EffectiveDate DATETIME,
  Basic REAL DEFAULT 0, HRA REAL DEFAULT 0, DA REAL DEFAULT 0, Conveyance REAL DEFAULT 0, TDS REAL DEFAULT 0, PF REAL DEFAULT 0, PT REAL DEFAULT 0, ESIC REAL DEFAULT 0,
  PFEmployerContribution REAL DEFAULT 0, ESICEmployerContribution REAL DEFAULT 0, OTPerHour REAL DEFAULT 0, LOPPerHour REAL DEFAULT 0,
  TDSApplicable INTEGER DEFAULT 0, PFApplicable INTEGER DEFAULT 0, PTApplicable INTEGER DEFAULT 0, ESICApplicable INTEGER DEFAULT 0, OTApplicable INTEGER DEFAULT 0, LOPApplicable INTEGER DEFAULT 0,
  IsPFFloating INTEGER DEFAULT 0, IsESICFloating INTEGER DEFAULT 0, IsPTFloating INTEGER DEFAULT 0, IsLOPFixed INTEGER DEFAULT 0);
CREATE TABLE SalaryStructureEarnings (SalaryStructureEarningId INTEGER PRIMARY KEY AUTOINCREMENT, SalaryStructureId INTEGER NOT NULL, EarningType TEXT DEFAULT '', Amount REAL DEFAULT 0, IsTaxable INTEGER DEFAULT 0, Remarks TEXT DEFAULT '');
CREATE TABLE SalaryStructureDeductions (SalaryStructureDeductionId INTEGER PRIMARY KEY AUTOINCREMENT, SalaryStructureId INTEGER NOT NULL, DeductionType TEXT DEFAULT '', Amount REAL DEFAULT 0, IsTaxable INTEGER DEFAULT 0, Remarks TEXT DEFAULT '');
CREATE TABLE PaySlips (
  PaySlipRecordId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER NOT NULL, PaySlipDate DATETIME, IsFreezed INTEGER DEFAULT 0,
  Basic REAL DEFAULT 0, HRA REAL DEFAULT 0, DA REAL DEFAULT 0, Conveyance REAL DEFAULT 0, ESIC REAL DEFAULT 0, TDS REAL DEFAULT 0, PF REAL DEFAULT 0, PT REAL DEFAULT 0,
  ESICEmployerContribution REAL DEFAULT 0, PFEmployerContribution REAL DEFAULT 0, OTHours TEXT DEFAULT '0:00', OTPerHour REAL DEFAULT 0, TotalOT REAL DEFAULT 0,
  AbsentDays REAL DEFAULT 0, LWOPDays REAL DEFAULT 0, LOPPerDay REAL DEFAULT 0, TotalLOP REAL DEFAULT 0);
CREATE TABLE PaySlipEarnings (PaySlipEarningId INTEGER PRIMARY KEY AUTOINCREMENT, PaySlipRecordId INTEGER NOT NULL, EarningType TEXT DEFAULT '', Amount REAL DEFAULT 0, IsTaxable INTEGER DEFAULT 0, Remarks TEXT DEFAULT '');
CREATE TABLE PaySlipDeductions (PaySlipDeductionId INTEGER PRIMARY KEY AUTOINCREMENT, PaySlipRecordId INTEGER NOT NULL, DeductionType TEXT DEFAULT '', Amount REAL DEFAULT 0, IsTaxable INTEGER DEFAULT 0, Remarks TEXT DEFAULT '');
CREATE TABLE Loans (LoanId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER NOT NULL, LoanType TEXT DEFAULT '', LoanDate DATETIME, LoanAmount REAL DEFAULT 0, InterestRate REAL DEFAULT 0, TotalAmount REAL DEFAULT 0, IsSalaryAdvance INTEGER DEFAULT 0, Remarks TEXT DEFAULT '');
CREATE TABLE LoanRepayments (LoanRepaymentId INTEGER PRIMARY KEY AUTOINCREMENT, LoanId INTEGER NOT NULL, RepaymentMonth INTEGER NOT NULL, RepaymentYear INTEGER NOT NULL, TotalAmount REAL DEFAULT 0, IsAutoDeduct INTEGER DEFAULT 0, Remarks TEXT DEFAULT '');
CREATE TABLE Reimbursements (ReimbursementId INTEGER PRIMARY KEY AUTOINCREMENT, EmployeeId INTEGER NOT NULL, ReimbursementDate DATETIME, ReimbursementReason TEXT DEFAULT '', ReimbursementAmount REAL DEFAULT 0, IsApproved INTEGER DEFAULT 0, Remarks TEXT DEFAULT '');

-- == Visitors, vehicles, access cards
CREATE TABLE Visitors (VisitorId INTEGER PRIMARY KEY AUTOINCREMENT, VisitorName TEXT NOT NULL, VisitorCompany TEXT DEFAULT '', VisitorAddress TEXT DEFAULT '',
  VisitorPhoneNo TEXT DEFAULT '', VisitorMobileNo TEXT DEFAULT '', VisitorEmail TEXT DEFAULT '', VisitorRemarks TEXT DEFAULT '', VisitorLocation TEXT DEFAULT '',
  VisitorType TEXT DEFAULT '', VisitorDesignation TEXT DEFAULT '', IsRegularVisitor INTEGER DEFAULT 0, IsVIPVisitor INTEGER DEFAULT 0, FpTemplate1 TEXT DEFAULT '', FpTemplate2 TEXT DEFAULT '');
CREATE TABLE VisitorLogs (VisitorLogId INTEGER PRIMARY KEY AUTOINCREMENT, VisitorId INTEGER NOT NULL, VisitorName TEXT DEFAULT '', EmployeeId INTEGER DEFAULT 0,
  EmployeeName TEXT DEFAULT '', EmployeeCompany TEXT DEFAULT '', EmployeeDepartment TEXT DEFAULT '', EmployeeDesignation TEXT DEFAULT '', EmployeeWorkPlace TEXT DEFAULT '',
  EmployeeExtensionNo TEXT DEFAULT '', Purpose TEXT DEFAULT '', GateNo TEXT DEFAULT '', VechileRegNo TEXT DEFAULT '', VehicleType TEXT DEFAULT '', VisitorInTime DATETIME,
  VisitorOutTime DATETIME, VisitorStatus TEXT DEFAULT '', BadgeValidity TEXT DEFAULT '', MaterialCarried TEXT DEFAULT '', AccessCardId INTEGER DEFAULT 0, IdCard TEXT DEFAULT '',
  VisitorLogRemarks TEXT DEFAULT '', IsAlone INTEGER DEFAULT 1, NoofPeople TEXT DEFAULT '');
CREATE TABLE Vehicles (VehicleId INTEGER PRIMARY KEY AUTOINCREMENT, VehicleNumber TEXT NOT NULL, VehicleType TEXT DEFAULT '', VehicleBrand TEXT DEFAULT '',
  VehicleModel TEXT DEFAULT '', VehicleEdition TEXT DEFAULT '', VehicleOwnerName TEXT DEFAULT '', VehicleOwnerPhoneNumber TEXT DEFAULT '', RecordStatus INTEGER DEFAULT 1);
-- The vehicle types the vehicle screens offer ("None" is a new vehicle's type).
CREATE TABLE VehicleTypes (VehicleType TEXT PRIMARY KEY);
INSERT INTO VehicleTypes (VehicleType) VALUES ('None'), ('2 Wheeler'), ('4 Wheeler');
CREATE TABLE VehicleLogs (VehicleLogId INTEGER PRIMARY KEY AUTOINCREMENT, VehicleId INTEGER NOT NULL, EmployeeId INTEGER DEFAULT 0, EmployeeCode TEXT DEFAULT '',
  EmployeeName TEXT DEFAULT '', CompanySName TEXT DEFAULT '', DepartmentSName TEXT DEFAULT '', Purpose TEXT DEFAULT '', GateNumber TEXT DEFAULT '',
  MaterialCarriedInside TEXT DEFAULT '', Status TEXT DEFAULT '', VehicleInTime DATETIME, VehicleOutTime DATETIME, BadgeRemarks TEXT DEFAULT '', BadgeValidity TEXT DEFAULT '');
CREATE TABLE AccessCards (AccessCardId INTEGER PRIMARY KEY AUTOINCREMENT, AccessCardNumber TEXT NOT NULL UNIQUE, AccessCardName TEXT DEFAULT '', Description TEXT DEFAULT '');
-- A card's rights on a terminal: the dates and daily hours, in the terminal's time zone TimeZoneIndex (1 to 50).
CREATE TABLE AccessCardDevices (AccessCardDeviceId INTEGER PRIMARY KEY AUTOINCREMENT, AccessCardId INTEGER NOT NULL, DeviceId INTEGER NOT NULL, FromDate DATETIME,
  ToDate DATETIME, BeginTime TEXT DEFAULT '00:00', EndTime TEXT DEFAULT '23:59', TimeZoneIndex INTEGER NOT NULL);
