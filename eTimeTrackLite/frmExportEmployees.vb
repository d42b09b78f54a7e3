' Exports the employee records that the logged-in user may see into a file in a chosen folder, as
' either a CSV file or an Excel .xls workbook. The ExportOtherDEtails flag picks one of two column
' sets, and with it the header, the library query, the file name and the worksheet layout. Browse
' fills the path box from the folder dialog. Export loads a DataSet, writes a header and then one
' row per record, and closes the form. Load sets the caption and enables Export only for users
' holding the ExportEmployees permission.
Imports System.IO
Imports System.Globalization
Imports eTimeTrackLiteLibrary
Imports Microsoft.Office.Interop

Public Class frmExportEmployees
    ''' <summary>
    ''' Joins the header names, and is used again to split that header into the first-row cells of
    ''' the Excel sheet.
    ''' </summary>
    Dim seperator1 As String = ","
    ''' <summary>
    ''' Set by the caller before the form is shown, since Load reads it for the caption and Export
    ''' reads it throughout.
    ''' </summary>
    Public ExportOtherDEtails As Boolean = False
    Private Sub btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Export.Click
        ' This only checks that the text box is not blank; the output folder itself is read from
        ' FBD.SelectedPath.
        If Trim(txt_Path.Text) = "" Then
            MessageBox.Show("Please Select a Valid File Path ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim strEmpDetls As String
        If ExportOtherDEtails Then
            strEmpDetls = "EmployeeCode" & seperator1 & "FatherName" & seperator1 & "MotherName" & seperator1 & _
                "ContactNo" & seperator1 & "eMail" & seperator1 & "DOB" & seperator1 & "BirthPlace" & seperator1 & _
                "Nominee1" & seperator1 & "Nominee2" & seperator1 & "ResedenceAddress" & seperator1 & _
                "PermanentAddress" & seperator1 & "BloodGroup" & seperator1 & "Remarks" & seperator1 & "LoginName"
        Else
            strEmpDetls = "EmployeeCode" & seperator1 & "EmployeeName" & seperator1 & "DeviceCode" & seperator1 & _
                "Company" & seperator1 & "Department" & seperator1 & "Location" & seperator1 & "Designation" & _
                seperator1 & "Grade" & seperator1 & "Team" & seperator1 & "Category" & seperator1 & _
                "EmploymentType" & seperator1 & "Gender" & seperator1 & "DOJ" & seperator1 & "DOC" & seperator1 & _
                "CardNumber" & seperator1 & "ShiftRoaster" & seperator1 & "Status" & seperator1 & "DOR"
        End If

        Dim _Count As Integer = 0
        ' For a selected folder F, this gives F\Employeelist.csv, or
        ' F\Employeelistotherdetails.xls when the other-details flag is set and Excel is chosen.
        Dim path1 As Object = FBD.SelectedPath
        Dim ext As String = ".csv"
        If rdo_Excel.Checked Then
            ext = ".xls"
        End If
        If ExportOtherDEtails Then
            path1 = path1 + "\Employeelistotherdetails" & ext
        Else
            path1 = path1 + "\Employeelist" & ext
        End If
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        Dim ds As New DataSet


        Dim shortDateFormat As String = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern

        If ExportOtherDEtails Then
            ' The library fills ds, limited to the user's company list and invisible-access
            ' setting; objError is not checked afterwards.
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsForExportOther(ds, objLoginUser.CompanyIdList, objLoginUser.AccessInvisible, objError)
        Else
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsForExport(ds, objLoginUser.CompanyIdList, objLoginUser.AccessInvisible, objError)
            ' The three device-expiry columns are removed before either writer sees the table.
            ds.Tables(0).Columns.Remove("DeviceExpiryRule")
            ds.Tables(0).Columns.Remove("DeviceExpiryStartDate")
            ds.Tables(0).Columns.Remove("DeviceExpiryEndDate")
        End If

        Try
            If ext = ".csv" Then
                ' The header goes out with mode "New" and each record with an empty mode, so the
                ' header is written before any record line.
                eTimeTrackLiteLibrary.Utilities.ExportImport.ExportToExcel(strEmpDetls, CStr(path1), "New")
                While _Count < ds.Tables(0).Rows.Count
                    If ExportOtherDEtails Then
                        strEmpDetls = eTimeTrackLiteLibrary.Utilities.ExportImport.FormatEmployeeRecordOther(ds.Tables(0), _Count, shortDateFormat)
                    Else
                        strEmpDetls = eTimeTrackLiteLibrary.Utilities.ExportImport.FormatEmployeeRecordDeskTop(ds.Tables(0), _Count, shortDateFormat)
                    End If
                    ' A failure on any row shows the message and leaves the sub, so earlier lines
                    ' stay in the file and the form remains open.
                    Try
                        eTimeTrackLiteLibrary.Utilities.ExportImport.ExportToExcel(strEmpDetls, CStr(path1), "")
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error")
                        Exit Sub
                    End Try
                    _Count = _Count + 1
                End While

                MessageBox.Show("Employee details exported sucessfully to  " + path1, "Success")

            Else 'saving in excel format (.xls)
                ' The 14 or 18 header names become the row-1 titles, matching in count and order
                ' the columns picked below.
                Dim fieldwiseData As String() = strEmpDetls.Split(seperator1)
                Dim mysortDataTable As New DataTable
                mysortDataTable = ds.Tables(0)

                Dim xlApp As New Excel.Application
                Try
                xlApp.SheetsInNewWorkbook = 1
                Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Add(Type.Missing)
                Dim xlWorkSheet1 As Excel.Worksheet = xlWorkBook.ActiveSheet

                Dim myDataTable As DataTable
                If ExportOtherDEtails Then
                    xlWorkSheet1.Name = "Employeelistotherdetails"
                    ' ToTable with distinct set to False keeps every row but selects and orders
                    ' the columns, so column k lines up under header cell k.
                    myDataTable = mysortDataTable.DefaultView.ToTable(String.Empty, False, "EmployeeCode", "FatherName", _
                        "MotherName", "ContactNo", "eMail", "DOB", "PlaceOfBirth", "Nomenee1", "Nomenee2", "ResidentialAddress", _
                        "PermanentAddress", "BloodGroup", "Remarks", "LoginName")
                Else
                    xlWorkSheet1.Name = "EmployeeList"
                    myDataTable = mysortDataTable.DefaultView.ToTable(String.Empty, False, "EmployeeCode", "EmployeeName", _
                        "EmployeeCodeInDevice", "CompanySName", "DepartmentSName", "Location", "Designation", "Grade", "Team", "CategorySName", _
                        "EmployementType", "Gender", "DOJ", "DOC", "EmployeeRFIDNumber", "ShiftRoaster", "EmployeesStatus", "DOR")
                End If

                Dim k As Integer = 0
                Dim i As Integer = 0
                Dim dateformat As String = "yyyy-MM-dd"
                ' Excel cells are 1-based; row 1 holds the header, so data row i is written to
                ' sheet row i+1.
                For Each item As String In fieldwiseData
                    k += 1
                    xlApp.Cells(1, k) = item
                Next

                For Each row As DataRow In myDataTable.Rows
                    i += 1
                    k = 0
                    For Each Col As DataColumn In myDataTable.Columns
                        k += 1
                        ' DateTime values are written as yyyy-MM-dd text whatever the culture, and
                        ' null dates are left empty; the CSV path uses the culture's short date
                        ' pattern instead.
                        If Col.DataType.Name.ToLower = "datetime" Then
                            If Not IsDBNull(row(Col.ColumnName)) Then
                                xlApp.Cells(i + 1, k) = CDate(row(Col.ColumnName)).ToString("yyyy-MM-dd")
                            End If
                        Else
                            xlApp.Cells(i + 1, k) = row(Col.ColumnName)
                        End If

                    Next
                Next

                xlWorkSheet1.Columns.AutoFit()
                Dim FileName As String = CStr(path1)
                ' Removing any earlier file first lets SaveAs write to the same name without an
                ' overwrite prompt.
                If File.Exists(FileName) Then
                    File.Delete(FileName)
                End If

                ' xlExcel8 is the legacy .xls workbook format, matching the extension chosen
                ' above.
                xlWorkBook.SaveAs(FileName, Excel.XlFileFormat.xlExcel8, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Excel.XlSaveAsAccessMode.xlNoChange, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing)
                xlWorkBook.Close(Type.Missing, Type.Missing, Type.Missing)
                Finally
                    ' Alerts are turned off before Quit so that an unsaved workbook left by a
                    ' failure does not block on a save prompt.
                    xlApp.DisplayAlerts = False
                    xlApp.Quit()
                End Try
                MessageBox.Show("Employee details exported sucessfully to  " + path1, "Success")

            End If
        Catch ex As Exception
            ' After any error in either format, the form still closes on the next line.
            MessageBox.Show(ex.ToString, "Error")
        End Try
        Me.Close()

    End Sub

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        ' Only an OK result updates the path box, so cancelling keeps the earlier path.
        If FBD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txt_Path.Text = FBD.SelectedPath
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub frmExportEmployees_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ExportOtherDEtails Then
            Me.Text = "Export Employee other details"
        End If
        ' Without this permission the Export button stays disabled, so btn_Export_Click cannot be
        ' reached from the form.
        If objLoginUser.PermissionNameList.Contains("ExportEmployees") Then
            btn_Export.Enabled = True
        Else
            btn_Export.Enabled = False
        End If
    End Sub

End Class
