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
CREATE TABLE Devices (DeviceId INTEGER PRIMARY KEY AUTOINCREMENT);

-- == Reports, canteen, memos (issues 7 and 8)

-- == Payroll (issue 9)

-- == Visitors, vehicles, access cards (issue 11)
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
