<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Users")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Users")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Users")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Users")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Users", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4})
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Master Settings")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Mail Settings")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Companies")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Companies")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Companies")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Companies")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Companies", New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode9, TreeNode10, TreeNode11})
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Departments")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Department")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Department")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Department")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Departments", New System.Windows.Forms.TreeNode() {TreeNode13, TreeNode14, TreeNode15, TreeNode16})
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Emp. Categories")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Emp. Categories")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Emp. Categories")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Emp. Categories")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Emp. Categories", New System.Windows.Forms.TreeNode() {TreeNode18, TreeNode19, TreeNode20, TreeNode21})
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Shifts")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Shifts")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Shifts")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Shifts")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shifts", New System.Windows.Forms.TreeNode() {TreeNode23, TreeNode24, TreeNode25, TreeNode26})
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Shift Calendars")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Shift Calendars")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Shift Calendars")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Shift Calendars")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shift Calendars", New System.Windows.Forms.TreeNode() {TreeNode28, TreeNode29, TreeNode30, TreeNode31})
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Holidays")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Holidays")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Holidays")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Holidays")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Holidays", New System.Windows.Forms.TreeNode() {TreeNode33, TreeNode34, TreeNode35, TreeNode36})
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Employees")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Employees")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Employees")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Employees")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Employees", New System.Windows.Forms.TreeNode() {TreeNode38, TreeNode39, TreeNode40, TreeNode41})
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Leave Types")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Leave Types")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Leave Types")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Leave Types")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Leave Types", New System.Windows.Forms.TreeNode() {TreeNode43, TreeNode44, TreeNode45, TreeNode46})
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Department Shifts")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Department Shifts")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Department Shifts")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Department Shifts")
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Department Shifts", New System.Windows.Forms.TreeNode() {TreeNode48, TreeNode49, TreeNode50, TreeNode51})
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Employee Shifts")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Employee Shifts")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Employee Shifts")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Employee Shifts")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Employee Shifts", New System.Windows.Forms.TreeNode() {TreeNode53, TreeNode54, TreeNode55, TreeNode56})
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Leave Entries")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Leave Entries")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Leave Entries")
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Leave Entries")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Leave Entries", New System.Windows.Forms.TreeNode() {TreeNode58, TreeNode59, TreeNode60, TreeNode61})
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View OutDoor Entries")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add OutDoor Entries")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit OutDoor Entries")
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete OutDoor Entries")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OutDoor Entries", New System.Windows.Forms.TreeNode() {TreeNode63, TreeNode64, TreeNode65, TreeNode66})
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Log Records")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add Log Records")
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Log Records")
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete Log Records")
        Dim TreeNode72 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Log Records", New System.Windows.Forms.TreeNode() {TreeNode68, TreeNode69, TreeNode70, TreeNode71})
        Dim TreeNode73 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Manage WorkCode")
        Dim TreeNode74 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit OT Register")
        Dim TreeNode75 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Leave Summary")
        Dim TreeNode76 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit Attendance Remarks")
        Dim TreeNode77 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Device Management")
        Dim TreeNode78 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Import Employees")
        Dim TreeNode79 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Export Employees")
        Dim TreeNode80 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Back Up Database")
        Dim TreeNode81 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Backup/Restore Old Logs")
        Dim TreeNode82 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Attendance Register")
        Dim TreeNode83 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Generate Reports")
        Dim TreeNode84 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Online Downloader")
        Dim TreeNode85 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View")
        Dim TreeNode86 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add")
        Dim TreeNode87 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Edit")
        Dim TreeNode88 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Delete")
        Dim TreeNode89 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Visitor Management", New System.Windows.Forms.TreeNode() {TreeNode85, TreeNode86, TreeNode87, TreeNode88})
        Dim TreeNode90 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Manage Canteen")
        Dim TreeNode91 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Payroll Management")
        Dim TreeNode92 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("AuditLogs")
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkIsAdmin = New System.Windows.Forms.CheckBox
        Me.txt_RoleName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkAccessInvisible = New System.Windows.Forms.CheckBox
        Me.lst_Companies = New System.Windows.Forms.ListBox
        Me.lnk_selectAllPermissions = New System.Windows.Forms.LinkLabel
        Me.lnk_DeselectAllPermissions = New System.Windows.Forms.LinkLabel
        Me.lnk_SelectAllCompanies = New System.Windows.Forms.LinkLabel
        Me.lnk_DeselectAllCompanies = New System.Windows.Forms.LinkLabel
        Me.txt_Password = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_Login = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_Add = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TreeView1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.chkIsAdmin)
        Me.GroupBox1.Controls.Add(Me.txt_RoleName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chkAccessInvisible)
        Me.GroupBox1.Controls.Add(Me.lst_Companies)
        Me.GroupBox1.Controls.Add(Me.lnk_selectAllPermissions)
        Me.GroupBox1.Controls.Add(Me.lnk_DeselectAllPermissions)
        Me.GroupBox1.Controls.Add(Me.lnk_SelectAllCompanies)
        Me.GroupBox1.Controls.Add(Me.lnk_DeselectAllCompanies)
        Me.GroupBox1.Controls.Add(Me.txt_Password)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_Login)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 423)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.White
        Me.TreeView1.CheckBoxes = True
        Me.TreeView1.ForeColor = System.Drawing.Color.Black
        Me.TreeView1.Location = New System.Drawing.Point(208, 99)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "ViewUsers"
        TreeNode1.Text = "View Users"
        TreeNode1.ToolTipText = "2"
        TreeNode2.Name = "AddUsers"
        TreeNode2.Text = "Add Users"
        TreeNode2.ToolTipText = "3"
        TreeNode3.Name = "EditUsers"
        TreeNode3.Text = "Edit Users"
        TreeNode3.ToolTipText = "4"
        TreeNode4.Name = "DeleteUsers"
        TreeNode4.Text = "Delete Users"
        TreeNode4.ToolTipText = "5"
        TreeNode5.Name = "Users"
        TreeNode5.Text = "Users"
        TreeNode5.ToolTipText = "1"
        TreeNode6.Name = "MasterSettings"
        TreeNode6.Text = "Master Settings"
        TreeNode6.ToolTipText = "6"
        TreeNode7.Name = "MailSettings"
        TreeNode7.Text = "Mail Settings"
        TreeNode7.ToolTipText = "7"
        TreeNode8.Name = "ViewCompanies"
        TreeNode8.Text = "View Companies"
        TreeNode8.ToolTipText = "9"
        TreeNode9.Name = "AddCompanies"
        TreeNode9.Text = "Add Companies"
        TreeNode9.ToolTipText = "10"
        TreeNode10.Name = "EditCompanies"
        TreeNode10.Text = "Edit Companies"
        TreeNode10.ToolTipText = "11"
        TreeNode11.Name = "DeleteCompanies"
        TreeNode11.Text = "Delete Companies"
        TreeNode11.ToolTipText = "12"
        TreeNode12.Name = "Companies"
        TreeNode12.Text = "Companies"
        TreeNode12.ToolTipText = "8"
        TreeNode13.Name = "ViewDepartments"
        TreeNode13.Text = "View Departments"
        TreeNode13.ToolTipText = "14"
        TreeNode14.Name = "AddDepartment"
        TreeNode14.Text = "Add Department"
        TreeNode14.ToolTipText = "15"
        TreeNode15.Name = "EditDepartment"
        TreeNode15.Text = "Edit Department"
        TreeNode15.ToolTipText = "16"
        TreeNode16.Name = "DeleteDepartment"
        TreeNode16.Text = "Delete Department"
        TreeNode16.ToolTipText = "17"
        TreeNode17.Name = "Departments"
        TreeNode17.Text = "Departments"
        TreeNode17.ToolTipText = "13"
        TreeNode18.Name = "ViewEmpCategories"
        TreeNode18.Text = "View Emp. Categories"
        TreeNode18.ToolTipText = "19"
        TreeNode19.Name = "AddEmpCategories"
        TreeNode19.Text = "Add Emp. Categories"
        TreeNode19.ToolTipText = "20"
        TreeNode20.Name = "EditEmpCategories"
        TreeNode20.Text = "Edit Emp. Categories"
        TreeNode20.ToolTipText = "21"
        TreeNode21.Name = "DeleteEmpCategories"
        TreeNode21.Text = "Delete Emp. Categories"
        TreeNode21.ToolTipText = "22"
        TreeNode22.Name = "Emp. Categories"
        TreeNode22.Text = "Emp. Categories"
        TreeNode22.ToolTipText = "18"
        TreeNode23.Name = "ViewShifts"
        TreeNode23.Text = "View Shifts"
        TreeNode23.ToolTipText = "24"
        TreeNode24.Name = "AddShifts"
        TreeNode24.Text = "Add Shifts"
        TreeNode24.ToolTipText = "25"
        TreeNode25.Name = "EditShifts"
        TreeNode25.Text = "Edit Shifts"
        TreeNode25.ToolTipText = "26"
        TreeNode26.Name = "DeleteShifts"
        TreeNode26.Text = "Delete Shifts"
        TreeNode26.ToolTipText = "27"
        TreeNode27.Name = "Shifts"
        TreeNode27.Text = "Shifts"
        TreeNode27.ToolTipText = "23"
        TreeNode28.Name = "ViewShiftCalendars"
        TreeNode28.Text = "View Shift Calendars"
        TreeNode28.ToolTipText = "29"
        TreeNode29.Name = "AddShiftCalendars"
        TreeNode29.Text = "Add Shift Calendars"
        TreeNode29.ToolTipText = "30"
        TreeNode30.Name = "EditShiftCalendars"
        TreeNode30.Text = "Edit Shift Calendars"
        TreeNode30.ToolTipText = "31"
        TreeNode31.Name = "DeleteShiftCalendars"
        TreeNode31.Text = "Delete Shift Calendars"
        TreeNode31.ToolTipText = "32"
        TreeNode32.Name = "ShiftCalendars"
        TreeNode32.Text = "Shift Calendars"
        TreeNode32.ToolTipText = "28"
        TreeNode33.Name = "ViewHolidays"
        TreeNode33.Text = "View Holidays"
        TreeNode33.ToolTipText = "34"
        TreeNode34.Name = "AddHolidays"
        TreeNode34.Text = "Add Holidays"
        TreeNode34.ToolTipText = "35"
        TreeNode35.Name = "EditHolidays"
        TreeNode35.Text = "Edit Holidays"
        TreeNode35.ToolTipText = "36"
        TreeNode36.Name = "DeleteHolidays"
        TreeNode36.Text = "Delete Holidays"
        TreeNode36.ToolTipText = "37"
        TreeNode37.Name = "Holidays"
        TreeNode37.Text = "Holidays"
        TreeNode37.ToolTipText = "33"
        TreeNode38.Name = "ViewEmployee"
        TreeNode38.Text = "View Employees"
        TreeNode38.ToolTipText = "39"
        TreeNode39.Name = "AddEmployees"
        TreeNode39.Text = "Add Employees"
        TreeNode39.ToolTipText = "40"
        TreeNode40.Name = "EditEmployees"
        TreeNode40.Text = "Edit Employees"
        TreeNode40.ToolTipText = "41"
        TreeNode41.Name = "DeleteEmployees"
        TreeNode41.Text = "Delete Employees"
        TreeNode41.ToolTipText = "42"
        TreeNode42.Name = "Employees"
        TreeNode42.Text = "Employees"
        TreeNode42.ToolTipText = "38"
        TreeNode43.Name = "ViewLeaveTypes"
        TreeNode43.Text = "View Leave Types"
        TreeNode43.ToolTipText = "44"
        TreeNode44.Name = "AddLeaveTypes"
        TreeNode44.Text = "Add Leave Types"
        TreeNode44.ToolTipText = "45"
        TreeNode45.Name = "EditLeaveTypes"
        TreeNode45.Text = "Edit Leave Types"
        TreeNode45.ToolTipText = "46"
        TreeNode46.Name = "DeleteLeaveTypes"
        TreeNode46.Text = "Delete Leave Types"
        TreeNode46.ToolTipText = "47"
        TreeNode47.Name = "Leave Types"
        TreeNode47.Text = "Leave Types"
        TreeNode47.ToolTipText = "43"
        TreeNode48.Name = "ViewDepartmentShifts"
        TreeNode48.Text = "View Department Shifts"
        TreeNode48.ToolTipText = "49"
        TreeNode49.Name = "AddDepartmentShifts"
        TreeNode49.Text = "Add Department Shifts"
        TreeNode49.ToolTipText = "50"
        TreeNode50.Name = "EditDepartmentShifts"
        TreeNode50.Text = "Edit Department Shifts"
        TreeNode50.ToolTipText = "51"
        TreeNode51.Name = "DeleteDepartmentShifts"
        TreeNode51.Text = "Delete Department Shifts"
        TreeNode51.ToolTipText = "52"
        TreeNode52.Name = "DepartmentShifts"
        TreeNode52.Text = "Department Shifts"
        TreeNode52.ToolTipText = "48"
        TreeNode53.Name = "ViewEmployeeShifts"
        TreeNode53.Text = "View Employee Shifts"
        TreeNode53.ToolTipText = "54"
        TreeNode54.Name = "AddEmployeeShifts"
        TreeNode54.Text = "Add Employee Shifts"
        TreeNode54.ToolTipText = "55"
        TreeNode55.Name = "Node47"
        TreeNode55.Text = "Edit Employee Shifts"
        TreeNode55.ToolTipText = "56"
        TreeNode56.Name = "DeleteEmployeeShifts"
        TreeNode56.Text = "Delete Employee Shifts"
        TreeNode56.ToolTipText = "57"
        TreeNode57.Name = "EmployeeShifts"
        TreeNode57.Text = "Employee Shifts"
        TreeNode57.ToolTipText = "53"
        TreeNode58.Name = "ViewLeaveEntries"
        TreeNode58.Text = "View Leave Entries"
        TreeNode58.ToolTipText = "59"
        TreeNode59.Name = "AddLeaveEntries"
        TreeNode59.Text = "Add Leave Entries"
        TreeNode59.ToolTipText = "60"
        TreeNode60.Name = "EditLeaveEntries"
        TreeNode60.Text = "Edit Leave Entries"
        TreeNode60.ToolTipText = "61"
        TreeNode61.Name = "DeleteLeaveEntries"
        TreeNode61.Text = "Delete Leave Entries"
        TreeNode61.ToolTipText = "62"
        TreeNode62.Name = "LeaveEntries"
        TreeNode62.Text = "Leave Entries"
        TreeNode62.ToolTipText = "58"
        TreeNode63.Name = "ViewOutDoorEntries"
        TreeNode63.Text = "View OutDoor Entries"
        TreeNode63.ToolTipText = "64"
        TreeNode64.Name = "AddOutDoorEntries"
        TreeNode64.Text = "Add OutDoor Entries"
        TreeNode64.ToolTipText = "65"
        TreeNode65.Name = "EditOutDoorEntries"
        TreeNode65.Text = "Edit OutDoor Entries"
        TreeNode65.ToolTipText = "66"
        TreeNode66.Name = "DeleteOutDoorEntries"
        TreeNode66.Text = "Delete OutDoor Entries"
        TreeNode66.ToolTipText = "67"
        TreeNode67.Name = "OutDoorEntries"
        TreeNode67.Text = "OutDoor Entries"
        TreeNode67.ToolTipText = "63"
        TreeNode68.Name = "ViewLogRecords"
        TreeNode68.Text = "View Log Records"
        TreeNode68.ToolTipText = "69"
        TreeNode69.Name = "AddLogRecords"
        TreeNode69.Text = "Add Log Records"
        TreeNode69.ToolTipText = "70"
        TreeNode70.Name = "EditLogRecords"
        TreeNode70.Text = "Edit Log Records"
        TreeNode70.ToolTipText = "71"
        TreeNode71.Name = "DeleteLogRecords"
        TreeNode71.Text = "Delete Log Records"
        TreeNode71.ToolTipText = "72"
        TreeNode72.Name = "LogRecords"
        TreeNode72.Text = "Log Records"
        TreeNode72.ToolTipText = "68"
        TreeNode73.Name = "ManageWorkCode"
        TreeNode73.Text = "Manage WorkCode"
        TreeNode73.ToolTipText = "85"
        TreeNode74.Name = "EditOTRegister"
        TreeNode74.Text = "Edit OT Register"
        TreeNode74.ToolTipText = "73"
        TreeNode75.Name = "EditLeaveSummary"
        TreeNode75.Text = "Edit Leave Summary"
        TreeNode75.ToolTipText = "74"
        TreeNode76.Name = "EditAttendanceRemarks"
        TreeNode76.Text = "Edit Attendance Remarks"
        TreeNode76.ToolTipText = "75"
        TreeNode77.Name = "DeviceManagement"
        TreeNode77.Text = "Device Management"
        TreeNode77.ToolTipText = "76"
        TreeNode78.Name = "ImportEmployees"
        TreeNode78.Text = "Import Employees"
        TreeNode78.ToolTipText = "77"
        TreeNode79.Name = "ExportEmployees"
        TreeNode79.Text = "Export Employees"
        TreeNode79.ToolTipText = "78"
        TreeNode80.Name = "BackUpDatabase"
        TreeNode80.Text = "Back Up Database"
        TreeNode80.ToolTipText = "79"
        TreeNode81.Name = "BackupRestoreOldLogs"
        TreeNode81.Text = "Backup/Restore Old Logs"
        TreeNode81.ToolTipText = "80"
        TreeNode82.Name = "AttendanceRegister"
        TreeNode82.Text = "Attendance Register"
        TreeNode82.ToolTipText = "81"
        TreeNode83.Name = "GenerateReports"
        TreeNode83.Text = "Generate Reports"
        TreeNode83.ToolTipText = "82"
        TreeNode84.Name = "OnlineDownloader"
        TreeNode84.Text = "Online Downloader"
        TreeNode84.ToolTipText = "83"
        TreeNode85.Name = "ViewVisitors"
        TreeNode85.Text = "View"
        TreeNode85.ToolTipText = "92"
        TreeNode86.Name = "AddVisitors"
        TreeNode86.Text = "Add"
        TreeNode86.ToolTipText = "89"
        TreeNode87.Name = "EditVisitors"
        TreeNode87.Text = "Edit"
        TreeNode87.ToolTipText = "90"
        TreeNode88.Name = "DeleteVisitors"
        TreeNode88.Text = "Delete"
        TreeNode88.ToolTipText = "91"
        TreeNode89.Name = "VisitorManagement"
        TreeNode89.Text = "Visitor Management"
        TreeNode89.ToolTipText = "84"
        TreeNode90.Name = "ManageCanteen"
        TreeNode90.Text = "Manage Canteen"
        TreeNode90.ToolTipText = "86"
        TreeNode91.Name = "PayrollManagement"
        TreeNode91.Text = "Payroll Management"
        TreeNode91.ToolTipText = "87"
        TreeNode92.Name = "AuditLogs"
        TreeNode92.Text = "AuditLogs"
        TreeNode92.ToolTipText = "94"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode6, TreeNode7, TreeNode12, TreeNode17, TreeNode22, TreeNode27, TreeNode32, TreeNode37, TreeNode42, TreeNode47, TreeNode52, TreeNode57, TreeNode62, TreeNode67, TreeNode72, TreeNode73, TreeNode74, TreeNode75, TreeNode76, TreeNode77, TreeNode78, TreeNode79, TreeNode80, TreeNode81, TreeNode82, TreeNode83, TreeNode84, TreeNode89, TreeNode90, TreeNode91, TreeNode92})
        Me.TreeView1.Size = New System.Drawing.Size(165, 264)
        Me.TreeView1.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(214, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Permissions Allowed"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Companies Allowed"
        '
        'chkIsAdmin
        '
        Me.chkIsAdmin.AutoSize = True
        Me.chkIsAdmin.Location = New System.Drawing.Point(314, 396)
        Me.chkIsAdmin.Name = "chkIsAdmin"
        Me.chkIsAdmin.Size = New System.Drawing.Size(66, 17)
        Me.chkIsAdmin.TabIndex = 12
        Me.chkIsAdmin.Text = "Is Admin"
        Me.chkIsAdmin.UseVisualStyleBackColor = True
        '
        'txt_RoleName
        '
        Me.txt_RoleName.Location = New System.Drawing.Point(90, 50)
        Me.txt_RoleName.Name = "txt_RoleName"
        Me.txt_RoleName.Size = New System.Drawing.Size(294, 20)
        Me.txt_RoleName.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Role Name"
        '
        'chkAccessInvisible
        '
        Me.chkAccessInvisible.AutoSize = True
        Me.chkAccessInvisible.Location = New System.Drawing.Point(15, 396)
        Me.chkAccessInvisible.Name = "chkAccessInvisible"
        Me.chkAccessInvisible.Size = New System.Drawing.Size(152, 17)
        Me.chkAccessInvisible.TabIndex = 11
        Me.chkAccessInvisible.Text = "Can Access Invisible Items"
        Me.chkAccessInvisible.UseVisualStyleBackColor = True
        Me.chkAccessInvisible.Visible = False
        '
        'lst_Companies
        '
        Me.lst_Companies.FormattingEnabled = True
        Me.lst_Companies.Location = New System.Drawing.Point(15, 99)
        Me.lst_Companies.Name = "lst_Companies"
        Me.lst_Companies.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Companies.Size = New System.Drawing.Size(177, 264)
        Me.lst_Companies.TabIndex = 4
        '
        'lnk_selectAllPermissions
        '
        Me.lnk_selectAllPermissions.AutoSize = True
        Me.lnk_selectAllPermissions.Location = New System.Drawing.Point(205, 371)
        Me.lnk_selectAllPermissions.Name = "lnk_selectAllPermissions"
        Me.lnk_selectAllPermissions.Size = New System.Drawing.Size(51, 13)
        Me.lnk_selectAllPermissions.TabIndex = 9
        Me.lnk_selectAllPermissions.TabStop = True
        Me.lnk_selectAllPermissions.Text = "Select All"
        '
        'lnk_DeselectAllPermissions
        '
        Me.lnk_DeselectAllPermissions.AutoSize = True
        Me.lnk_DeselectAllPermissions.Location = New System.Drawing.Point(264, 371)
        Me.lnk_DeselectAllPermissions.Name = "lnk_DeselectAllPermissions"
        Me.lnk_DeselectAllPermissions.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeselectAllPermissions.TabIndex = 10
        Me.lnk_DeselectAllPermissions.TabStop = True
        Me.lnk_DeselectAllPermissions.Text = "Deselect All"
        '
        'lnk_SelectAllCompanies
        '
        Me.lnk_SelectAllCompanies.AutoSize = True
        Me.lnk_SelectAllCompanies.Location = New System.Drawing.Point(13, 371)
        Me.lnk_SelectAllCompanies.Name = "lnk_SelectAllCompanies"
        Me.lnk_SelectAllCompanies.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllCompanies.TabIndex = 6
        Me.lnk_SelectAllCompanies.TabStop = True
        Me.lnk_SelectAllCompanies.Text = "Select All"
        '
        'lnk_DeselectAllCompanies
        '
        Me.lnk_DeselectAllCompanies.AutoSize = True
        Me.lnk_DeselectAllCompanies.Location = New System.Drawing.Point(72, 371)
        Me.lnk_DeselectAllCompanies.Name = "lnk_DeselectAllCompanies"
        Me.lnk_DeselectAllCompanies.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeselectAllCompanies.TabIndex = 7
        Me.lnk_DeselectAllCompanies.TabStop = True
        Me.lnk_DeselectAllCompanies.Text = "Deselect All"
        '
        'txt_Password
        '
        Me.txt_Password.Location = New System.Drawing.Point(268, 19)
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Size = New System.Drawing.Size(116, 20)
        Me.txt_Password.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(201, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Password"
        '
        'txt_Login
        '
        Me.txt_Login.Location = New System.Drawing.Point(90, 18)
        Me.txt_Login.Name = "txt_Login"
        Me.txt_Login.Size = New System.Drawing.Size(102, 20)
        Me.txt_Login.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Login Name"
        '
        'btn_Add
        '
        Me.btn_Add.Location = New System.Drawing.Point(241, 431)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 13
        Me.btn_Add.Text = "Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(322, 431)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 14
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'frmUserDetails
        '
        Me.AcceptButton = Me.btn_Add
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(403, 458)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_Add)
        Me.Controls.Add(Me.btn_close)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Detaills"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_Login As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lnk_selectAllPermissions As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeselectAllPermissions As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_SelectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeselectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents lst_Companies As System.Windows.Forms.ListBox
    Friend WithEvents txt_RoleName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkAccessInvisible As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
End Class
