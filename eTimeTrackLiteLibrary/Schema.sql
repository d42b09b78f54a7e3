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

-- == Devices, device logs, access control (issue 6)
CREATE TABLE Devices (DeviceId INTEGER PRIMARY KEY AUTOINCREMENT,
  DeviceFName TEXT DEFAULT '', DeviceSName TEXT DEFAULT '', DeviceDirection TEXT DEFAULT 'inout', SerialNumber TEXT DEFAULT '', ConnectionType TEXT DEFAULT 'Tcp/IP',
  IpAddress TEXT DEFAULT '', BaudRate TEXT DEFAULT '', ComPort TEXT DEFAULT '', CommKey TEXT DEFAULT '0', DownLoadType INTEGER DEFAULT 1, DeviceLocation TEXT DEFAULT '',
  DeviceType TEXT DEFAULT 'Attendance', FaceDeviceType TEXT DEFAULT '', DeviceActivationCode TEXT DEFAULT '', CompanyId INTEGER DEFAULT 1,
  LastLogDownloadDate DATETIME, C1 TEXT DEFAULT 'False');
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
CREATE TABLE ControllerLogs (ControllerLogId INTEGER PRIMARY KEY AUTOINCREMENT, ControllerId INTEGER, DoorNumber INTEGER, CardNo TEXT DEFAULT '', EventType TEXT DEFAULT '', LogDate DATETIME);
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

-- == Reports, canteen, memos (issues 7 and 8)

-- == Payroll (issue 9)

-- == Visitors, vehicles, access cards (issue 11)
