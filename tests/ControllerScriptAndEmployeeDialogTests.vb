Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>eTimeTrackLite's controller script, custom log format, card registration, actual leaves and employee shift calendar.</summary>
<Collection("Database")>
Public Class ControllerScriptAndEmployeeDialogTests

    <Fact>
    Public Sub ControllerScriptSendsEachTimeZoneWithItsOwnSlots()
        Using Db As New TestDatabase
            ' Day works 08:00-17:00 on Sunday and Monday; Night works 22:00-01:30 on Sunday and has no Monday.
            Dim Err As New ErrorObj
            ' Each day's timing is six semicolon-terminated HH:MM values, read as three start-end
            ' slots, where 00:00 pairs are unused. Days left unset must still be sent as empty
            ' slots.
            TimeZoneManagement.AddTimeZone(New Data.Master.TimeZone With {.TimeZoneName = "Day", .SundayTiming = "08:00;17:00;00:00;00:00;00:00;00:00;", .MondayTiming = "08:00;17:00;00:00;00:00;00:00;00:00;"}, Err)
            ' Night's only slot crosses midnight, ending at 01:30 after starting at 22:00, and it
            ' has no Monday timing.
            TimeZoneManagement.AddTimeZone(New Data.Master.TimeZone With {.TimeZoneName = "Night", .SundayTiming = "22:00;01:30;00:00;00:00;00:00;00:00;"}, Err)
            ' Both adds share one ErrorObj, and an empty message after them is taken as both zones
            ' saved.
            Assert.Equal("", Err.Message)
            Dim Form As New frmControllerCommands With {.PanelType = "1 Door Panel"}
            Dim Driver As New FormDriver
            ' Clicking OK builds the script from the saved zones for the panel type given.
            Driver.Click(Form, "btn_Ok_Click")
            ' No message box may appear while the script is built.
            Assert.Empty(Driver.Shown)
            ' The list holds one line per time zone in the order they were added, so Zones(0) is
            ' Day and Zones(1) is Night.
            Dim Zones As String() = Form.objControllerCommand.ControllerCommandContentList.Split({vbCrLf}, StringSplitOptions.None)
            ' A slot is start * 65536 + end, each time as HHMM; an unused slot is 0.
            Assert.Contains(vbTab & "SunTime1=" & (800 * 65536 + 1700) & vbTab & "SunTime2=0" & vbTab, Zones(0))
            ' Monday uses the same timing as Sunday and packs to the same value.
            Assert.Contains(vbTab & "MonTime1=" & (800 * 65536 + 1700) & vbTab, Zones(0))
            ' Day has no Tuesday timing, so that slot is sent as 0 rather than left out.
            Assert.Contains(vbTab & "TueTime1=0" & vbTab, Zones(0))
            ' Night's 22:00-01:30 packs to 2200*65536+130 = 144,179,330. The end is smaller than
            ' the start and is sent as it is.
            Assert.Contains(vbTab & "SunTime1=" & (2200 * 65536 + 130) & vbTab, Zones(1))
            ' Night has no Monday, so its first Monday slot is 0 even though Day uses that slot.
            Assert.Contains(vbTab & "MonTime1=0" & vbTab, Zones(1))
        End Using
    End Sub

    <Fact>
    Public Sub DirectionInTheLastFieldKeepsItsSymbols()
        Using Db As New TestDatabase
            Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True}
            Dim Driver As New FormDriver
            Dim Form As New frmCustomFormatLogs
            Driver.Run(Form, Sub() Form.Show())
            ' Field 9 is the last data field. Its format box takes the In symbol and a separate
            ' text box takes the Out symbol.
            Form.drp_DataFieldNo9.Text = "Direction"
            Form.drp_Format9.Text = "I" : Form.txt_OutDirSymbol9.Text = "O"
            Form.txt_filepath.Text = Db.Folder
            Driver.Click(Form, "btn_Save_Click")
            Form.Close()
            ' Both symbols must reach the settings table. SQL string concatenation joins them with
            ' | here so one scalar checks both.
            Assert.Equal("I|O", DatabaseConnection.ExecuteScalar("SELECT In_Dir_txtbox_Value || '|' || Out_Dir_txtbox_Value FROM LogRecordsFormatSettings"))
            Dim Reopened As New frmCustomFormatLogs
            Driver.Run(Reopened, Sub() Reopened.Show())
            ' A fresh form must load both symbols back into field 9's boxes.
            Assert.Equal({"I", "O"}, {Reopened.drp_Format9.Text, Reopened.txt_OutDirSymbol9.Text})
            Reopened.Close()
        End Using
    End Sub

    Private Shared Function AddEmployee() As Integer
        ' One employee with code E1, device code 1 and a card number already set. Insert returns
        ' the new EmployeeId.
        Return DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, DOJ, EmployeeRFIDNumber) VALUES ('E1','Asha','1','2024-01-01','1001')")
    End Function

    <Fact>
    Public Sub CardNumberMustBeAWholeNumber()
        Using Db As New TestDatabase
            Dim Id As Integer = AddEmployee()
            Dim Driver As New FormDriver
            ' A fraction and a negative number are both refused. Each attempt uses a new form, so
            ' no state carries between them.
            For Each Typed As String In {"1234.5", "-1234"}
                Dim Form As New frmEmployeeCardRegistration With {.EmployeeId = Id}
                Form.txt_CardNo.Text = Typed
                Driver.Click(Form, "btn_Save_Click")
            Next
            Dim Good As New frmEmployeeCardRegistration With {.EmployeeId = Id}
            ' The spaces around the number are trimmed but the leading zeros are kept, so the card
            ' number is stored as typed text, not as a converted number.
            Good.txt_CardNo.Text = " 0012345 "
            Driver.Click(Good, "btn_Save_Click")
            ' Driver.Shown records each message as title|text in the order shown. That gives two
            ' errors followed by one success.
            Assert.Equal({"Error|Please Enter Valid Card Number. It Should be a Number only", "Error|Please Enter Valid Card Number. It Should be a Number only",
                          "Success|RFID Card Number Registered Successfully."}, Driver.Shown.ToArray())
            Assert.Equal("0012345", DatabaseConnection.ExecuteScalar("SELECT EmployeeRFIDNumber FROM Employees WHERE EmployeeId=@p0", Id))
        End Using
    End Sub

    <Fact>
    Public Sub AFingerTakenFromTheReaderIsSavedWithItsVersion()
        Using Db As New TestDatabase
            Dim Id As Integer = AddEmployee()
            ' The fingerprint control reads its template from TemplateFile, so a known template is
            ' written there before the form opens.
            AxZKFPEngXControl.AxZKFPEngX.TemplateFile = System.IO.Path.Combine(Db.Folder, "fingerprint.txt")
            System.IO.File.WriteAllText(AxZKFPEngXControl.AxZKFPEngX.TemplateFile, "TEMPLATE-1")
            ' RegisterFID is the finger index saved with the template, and FPVersion is its
            ' version.
            Dim Form As New frmRegisterEmployeeFingerPrintFromSensor With {.EmployeeId = Id, .EmpCode = "E1", .RegisterFID = 2, .FPVersion = "10"}
            Dim Driver As New FormDriver
            Driver.Run(Form, Sub()
                                 Form.Show()
                                 ' Registration completes while the form runs, so messages are
                                 ' pumped until IsFingerRegisteredSuccessfully is set or ten
                                 ' seconds pass. A failure then shows up in the assertions instead
                                 ' of a hang.
                                 Dim Until As Date = Now.AddSeconds(10)
                                 While Not Form.IsFingerRegisteredSuccessfully AndAlso Now < Until
                                     Application.DoEvents()
                                 End While
                             End Sub)
            Form.Close()
            Assert.Equal({"Success|FId 2 for Employee E1 Register Successfully."}, Driver.Shown)
            ' The saved row must carry the file's template, version 10 and finger index 2.
            Assert.Equal("TEMPLATE-1|10|2", DatabaseConnection.ExecuteScalar("SELECT Bio || '|' || BioVersion || '|' || FingerIndex FROM EmployeesBio WHERE EmployeeId=@p0", Id))
        End Using
    End Sub

    <Fact>
    Public Sub HalfADayIsSavedAsActualLeave()
        Using Db As New TestDatabase
            Dim Id As Integer = AddEmployee()
            Dim Form As New frmEmployeeLeaveDetails With {.EmployeeId = Id, .LeaveTypeId = 1, .Year = "2024"}
            ' A half day must be accepted as a decimal value.
            Form.txt_actualleave.Text = "1.5"
            Dim Driver As New FormDriver
            Driver.Click(Form, "btn_update_Click")
            Assert.Equal({"Success|Actual Leaves Updated Successfully. "}, Driver.Shown.ToArray())
            ' The value is read back as AllowedLeaves for the employee and the year set on the
            ' form.
            Assert.Equal(1.5, CDbl(DatabaseConnection.ExecuteScalar("SELECT AllowedLeaves FROM EmployeeLeaves WHERE EmployeeId=@p0 AND LeaveYear='2024'", Id)))
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAShiftWithNoDayChosenSaysSo()
        Using Db As New TestDatabase
            Dim Driver As New FormDriver
            ' AddInDetails creates an employee through the details form, and its saved EmployeeId
            ' is used to reopen that employee.
            Dim Details As frmEmployeeDetails = NewEmployeePayslipAndTdsTests.AddInDetails(Driver)
            Dim Reopened As New frmEmployeeDetails With {.objEmployee = New Employee With {.EmployeeId = Details.objEmployee.EmployeeId}}
            Driver.Run(Reopened, Sub() Reopened.Show())
            ' With no cell selected in the schedule grid, there is no shift for the delete to act
            ' on.
            Reopened.dg_Schedular.ClearSelection()
            ' Messages from adding the employee are dropped, so only the delete's message is
            ' checked.
            Driver.Shown.Clear()
            Driver.Click(Reopened, "DeleteShiftToolStripMenuItem_Click")
            Assert.Equal({"Select Single Shift|No Shift Exists no Selected Cell."}, Driver.Shown.ToArray())
            Reopened.Close()
            Details.Close()
        End Using
    End Sub

End Class
