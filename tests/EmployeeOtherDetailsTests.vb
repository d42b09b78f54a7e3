Imports Xunit
Imports eTimeTrackLiteLibrary.Data.Master

''' <summary>Employee Details -> Other Details opens, saves and shows again.</summary>
<Collection("Database")>
Public Class EmployeeOtherDetailsTests

    <Fact>
    Public Sub OtherDetailsOpenSaveAndShowAgainForAnEmployeeMadeInDetails()
        Using Db As New TestDatabase
            Dim Driver As New FormDriver
            ' The employee is added through the Employee Details form by a helper of
            ' NewEmployeePayslipAndTdsTests, and only its new EmployeeId is reused below.
            Dim Details As eTimeTrackLite.frmEmployeeDetails = NewEmployeePayslipAndTdsTests.AddInDetails(Driver)
            ' A second details window is opened on the same EmployeeId, as it would be when an
            ' existing employee is edited.
            Dim Edit As New eTimeTrackLite.frmEmployeeDetails With {.objEmployee = New Employee With {.EmployeeId = Details.objEmployee.EmployeeId}}
            Driver.Run(Edit, Sub() Edit.Show())

            ' FormDriver closes the Other Details window once it is shown but keeps it in Forms,
            ' so its picker can still be read; an employee with no saved birth date shows
            ' 1/1/1900.
            Driver.Click(Edit, "lnk_Remarks_LinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
            Assert.Equal(#1/1/1900#, Driver.Forms.OfType(Of eTimeTrackLite.FrmEmployeeotherDetails)().Single().dtp_DateofBirth.Value.Date)
            ' Typed into an open window (a closed picker has no text to save).
            Dim Other As New eTimeTrackLite.FrmEmployeeotherDetails
            ' The same EmployeeId makes Update save onto the employee created above.
            Other.objEmployee.EmployeeId = Edit.objEmployee.EmployeeId
            Driver.Run(Other, Sub() Other.Show())
            Other.txt_EmailId.Text = "ravi@example.com" : Other.txt_ResidentailAddress.Text = "1 Main Road" : Other.dtp_DateofBirth.Value = #3/5/1990#
            Driver.Click(Other, "btn_Update_Click")

            Driver.Click(Edit, "lnk_Remarks_LinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
            ' Each click opens a new window, so Last() takes the reopened one and not the one read
            ' above.
            Dim Reopened As eTimeTrackLite.FrmEmployeeotherDetails = Driver.Forms.OfType(Of eTimeTrackLite.FrmEmployeeotherDetails)().Last()
            Assert.Equal({"ravi@example.com", "1 Main Road", "1990-03-05"}, {Reopened.txt_EmailId.Text, Reopened.txt_ResidentailAddress.Text, Reopened.dtp_DateofBirth.Value.ToString("yyyy-MM-dd")})
            ' A message box captioned Error would be recorded as "Error|message".
            Assert.DoesNotContain(Driver.Shown, Function(s) s.StartsWith("Error|"))
            Edit.Close()
        End Using
    End Sub

End Class
