' Exports every salary structure row that the company list returns into a SalaryStructure.csv file
' in a folder the user picks. The header row is written first, and then each record is formatted
' and written one at a time. A lookup error, or a failure while writing a row, shows a message and
' stops the export.
Imports eTimeTrackLiteLibrary
Public Class frmExportSalaryStructure
    Dim seperator1 As String = ","

    Private Sub btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Export.Click
        ' The file is written to the folder dialog's SelectedPath, so this text box check only
        ' confirms that a folder was chosen.
        If Trim(txt_Path.Text) = "" Then
            MessageBox.Show("Please Select a Valid File Path ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Header of 14 comma-separated columns, from EmployeeCode through LOP.
        Dim Row As String = "EmployeeCode" & seperator1 & "EffectiveDate" & seperator1 & "Basic" & seperator1 & "HRA" & seperator1 & "DA" & seperator1 & "Conveyance" & seperator1 & "TDS" & seperator1 & "PF" & seperator1 & "PFEmployerContribution" & seperator1 & "ESIC" & seperator1 & "ESICEmployerContribution" & seperator1 & "PT" & seperator1 & "OTPerHour" & seperator1 & "LOP"
        Dim I As Integer = 0
        Dim Path As Object = FBD.SelectedPath
        ' For example, the folder C:\Exports gives C:\Exports\SalaryStructure.csv.
        Path = Path + "\SalaryStructure.csv"
        Dim objError As New Data.Common.ErrorObj
        Dim objDv As New DataView
        Dim Condition As String
        ' The current culture's short date pattern is passed to the row formatter for
        ' EffectiveDate.
        Dim Dateformat As String = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        Condition = " EmployeeId>0 "
        Manage.SalaryStructureManagement.GetSalaryStructureListForExport(objDv, Condition, Main.objLoginUser.CompanyIdList, objError)
        ' An error from the lookup aborts the export before the file is touched.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The header is written with the "New" flag, and data rows follow with an empty flag.
        Utilities.ExportImport.ExportToExcel(Row, Path, "New")

        While I < objDv.Count
            Dim dt As DataTable = objDv.ToTable
            Row = Utilities.ExportImport.FormatEmployeeSalaryStructureRecord(dt, I, Dateformat)
            Try
                Utilities.ExportImport.ExportToExcel(Row, Path, "")
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error")
                ' A failed write stops the loop, so the remaining rows are not exported.
                Exit Sub
            End Try
            I = I + 1

        End While
        MessageBox.Show("Employee Salary Structure details exported sucessfully to  " + Path, "Success")
        Me.Close()

    End Sub

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        If FBD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txt_Path.Text = FBD.SelectedPath
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class
