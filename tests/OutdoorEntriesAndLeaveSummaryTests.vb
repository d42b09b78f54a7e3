Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>eTimeTrackLite's outdoor entries and leave summary screens.</summary>
<Collection("Database")>
Public Class OutdoorEntriesAndLeaveSummaryTests

    ''' <summary>Asha (E1) and Bob (E2) of company 1, each with an outdoor entry of today.</summary>
    Private Shared Sub TwoEmployeesOut()
        Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True,
                                                       .PermissionNameList = New List(Of String)}
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, CompanyId, DepartmentId, CategoryId, Status, DOJ) VALUES " &
                                           "('E1','Asha','101',1,1,1,'Working','2024-01-01'), ('E2','Bob','102',1,1,1,'Working','2024-01-01')")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO SpecialEntries (EmployeeId, SpecialType, FromDate, ToDate) VALUES (1, 'OD', @p0, @p0), (2, 'OD', @p0, @p0)", Today)
    End Sub

    <Fact>
    Public Sub ResetDropsTheNameFilter()
        Using Db As New TestDatabase
            TwoEmployeesOut()
            Dim Driver As New FormDriver
            Dim Entries As New frmSpecialOffEntries With {.Text = "OutDoor Entries"}
            Dim Summary As New frmleaveSummary
            Driver.Run(Entries, Sub() Entries.Show())
            Driver.Run(Summary, Sub() Summary.Show())
            For Each Screen As Form In {Entries, Summary}
                Dim Grid As DataGridView = If(Screen Is Entries, Entries.Dg_SpecialEntries, Summary.dg_LeaveSummary)
                Screen.Controls.Find("txt_EmployeeName", True)(0).Text = "Bob"
                Driver.Click(Screen, "btn_filter_Click")
                Assert.Equal(1, Grid.Rows.Count)
                Driver.Click(Screen, "btn_reset_Click")
                Assert.Equal(2, Grid.Rows.Count)
                Screen.Close()
            Next
            Assert.Empty(Driver.Shown)
        End Using
    End Sub

End Class
