' Imports employee salary structures from a comma-separated file that the user picks. The import
' handler reads every line and checks the first one against a fixed header through CheckHeader.
' For each non-blank data row it then builds a new SalaryStructure with
' GetEmployeeSalaryStructurevalueFromCSVFile and passes it to SalaryStructureManagement to be
' saved. A failing row does not stop the run; its error is appended to msgstr, which the Display
' Error link later shows in frmDisplayError. The progress bar moves only on saved rows and is set
' to 100 at the end.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary

Public Class frmImportSalaryStructure
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Set to True once an import run reaches its end, whatever the number of rows saved, so a
    ''' caller can tell that data may have changed.
    ''' </summary>
    Public IsDirty As Boolean = False
    Dim strDateFormat As String
    ''' <summary>
    ''' Share of the bar that each saved row earns: 100 divided by the number of data rows, so 4
    ''' data rows give 25 each.
    ''' </summary>
    Private ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Running total kept as a Double because the bar's Value is an Integer; holding the fractions
    ''' here stops rounding from building up across rows.
    ''' </summary>
    Dim ProgressBarValue As Double = 0.0
    ''' <summary>
    ''' Row error log written by the import handler and read by the Display Error link; it is
    ''' cleared at the start of each import.
    ''' </summary>
    Dim msgstr As String = ""

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        OFD.Filter = "(*.csv|*.csv"
        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then

            If Not OFD.FileName = "" Then


                txt_Path.Text = OFD.FileName
            End If

        End If

    End Sub
    Private Sub lbl_DisplayError_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Dim frmError As New frmDisplayError
        frmError.Errormsg = msgstr
        frmError.ShowDialog()
    End Sub

    Private Sub btn_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Import.Click

        ' Reset before any validation so the 100 % from a previous run is not left showing.
        LoadProgressBarDefaultValue()
        msgstr = ""
        If txt_Path.Text = "" Then
            MessageBox.Show("Please select a .csv type file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim ds As New DataSet
        Dim strPath As String
        Dim strTemp() As String
        Dim intRow As Integer = 0
        Dim strFileEmployee() As String
        Dim totalRowCount As Integer
        Dim EmpSalryStructureStr As String
        Dim EmpSalaryStructure As Object
        Dim ImpEmp_count As Integer = 0

        strPath = txt_Path.Text


        strDateFormat = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        Try
            ' A missing file raises FileNotFoundException, which derives from IOException, so it
            ' is reported here and the import stops.
            strFileEmployee = System.IO.File.ReadAllLines(strPath)
        Catch ex As System.IO.IOException
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' Counts data rows only, since the first line is the header.
        totalRowCount = strFileEmployee.Length - 1


        ' Disabled for the run because DoEvents below processes messages, and a second click would
        ' otherwise start a nested import over the same fields.
        btn_Import.Enabled = False
        For Each EmpSalryStructureStr In strFileEmployee
            ' A fresh object for each row keeps values from one row out of the next.
            EmpSalaryStructure = New SalaryStructure
            ProgressBarIncrementValue = (100 / (totalRowCount))
            objError.Message = ""
            ' Plain split: a field that contains a comma, even inside quotes, shifts every later
            ' column.
            strTemp = EmpSalryStructureStr.Split(",")

            ' The first line must match the header exactly; any mismatch ends the import before
            ' anything is saved.
            If intRow = 0 Then
                CheckHeader(strTemp, objError)
                If Not objError.Message = "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_Import.Enabled = True
                    Exit Sub
                End If
            Else
                If Not objError.Message = "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_Import.Enabled = True
                    Exit Sub
                End If
                ' Blank lines and rows with an empty employee code are skipped without notice:
                ' they are not saved, not logged and not counted.
                If Not Trim(EmpSalryStructureStr) = "" Then
                    If Not strTemp(0) = "" Then

                        GetEmployeeSalaryStructurevalueFromCSVFile(strTemp, EmpSalaryStructure, objError)

                        If objError.Message = "" Then
                            ' Only rows that parsed without error reach the save; its returned
                            ' text is treated as the row's error, and empty text means success.
                            objError.Message = SalaryStructureManagement.ImportEmployeeSalarySturuture(EmpSalaryStructure)

                        End If

                        If objError.Message.ToString <> "" Then
                            ' For +, VB turns the string back into a number, so the reported
                            ' number is the 1-based file line: the fourth line (intRow 3) is
                            ' reported as 4.
                            msgstr = msgstr + "Error occured at Rownumber " & (intRow.ToString + 1) & "  " & objError.Message.ToString & vbCrLf
                        Else

                            ' The guard keeps the bar within 0 to 100; with 3 data rows each saved
                            ' row adds 33.33, reaching 99.99.
                            If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                                System.Windows.Forms.Application.DoEvents()
                                ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                                Progressbar_ImportEmployee.Value = ProgressBarValue
                                lbl_percantage.Text = Math.Round(Progressbar_ImportEmployee.Value) & " %"
                            End If

                            ImpEmp_count = ImpEmp_count + 1
                        End If
                    End If

                End If
            End If
            intRow = intRow + 1
        Next
        btn_Import.Enabled = True

        ' Set to 100 here because skipped or failed rows never moved the bar.
        Progressbar_ImportEmployee.Value = 100
        lbl_percantage.Text = Progressbar_ImportEmployee.Value & " %"

        If msgstr = "" Then
            MessageBox.Show("Total " & ImpEmp_count.ToString & " Employees Salary Structure Imported Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else

            ' The count covers only rows that were saved, so it can be lower than the number of
            ' data rows.
            MessageBox.Show("Total " & ImpEmp_count.ToString & " Employees Salary Structure Imported Successfully.Some error occured while importing.You can see the error by clicking Display Error link.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            lbl_DisplayError.Visible = True
            lbl_DisplayError.Enabled = True
        End If

        IsDirty = True
    End Sub

    Public Sub LoadProgressBarDefaultValue()
        Progressbar_ImportEmployee.Value = 0
        ProgressBarValue = 0.0
        lbl_percantage.Text = Progressbar_ImportEmployee.Value & " %"
    End Sub

    ''' <summary>
    ''' Rejoins the split fields with commas and compares the result with the expected header
    ''' exactly, so case, spaces, column order and any extra or missing column all cause a mismatch.
    ''' The result is reported only through ObjError.Message; a match leaves it untouched, which is
    ''' why the caller clears it first.
    ''' </summary>
    Public Sub CheckHeader(ByVal Str() As String, ByRef ObjError As ErrorObj)
        Dim strname As String
        Dim header As String = "EmployeeCode,EffectiveDate,Basic,HRA,DA,Conveyance,TDS,PF,PFEmployerContribution,ESIC,ESICEmployerContribution,PT,OTPerHour,LOP"
        Dim index As Integer = 0
        Dim idr As Integer
        While index < Str.Length
            strname = strname + Str(index).ToString + ","
            index = index + 1
        End While
        ' Drops the comma added after the last field; Split always returns at least one element,
        ' so a comma is always present.
        idr = strname.LastIndexOf(",")
        strname = strname.Remove(idr)
        If Not header = strname Then
            ObjError.Message = "File Header does not match.Please check the File Format."
        End If


    End Sub

    ''' <summary>
    ''' Fills objSalaryStructure from the 14 columns in header order. Only the effective date can
    ''' set an error, while a missing or failing amount becomes 0 without notice. Each Applicable
    ''' flag is then derived from the amounts, so a row with zero TDS is stored as TDS not
    ''' applicable.
    ''' </summary>
    Public Sub GetEmployeeSalaryStructurevalueFromCSVFile(ByVal Str() As String, ByRef objSalaryStructure As SalaryStructure, ByRef ObjError As ErrorObj)
        Dim exp As Exception

        objSalaryStructure.Employee = Str.GetValue(0)
        Try
            ' The date is parsed with the current culture and stored as the first day of its
            ' month. Any parse failure is reported as an error for the row.
            objSalaryStructure.EffectiveDate = CDate(AdjustValue(CDate(Str.GetValue(1)), "1900-01-01", "Date")).ToString("yyyy-MM-01")
        Catch exp
            ' The placeholder date stays together with the error message, which makes the import
            ' handler skip the save and log the row instead.
            objSalaryStructure.EffectiveDate = "1900-01-01"
            ObjError.Message = "Invalid Effective Date."
        End Try

        Try
            ' When the row is short, GetValue throws for the missing index and the amount falls
            ' back to 0; the same holds for each amount below.
            objSalaryStructure.Basic = Str.GetValue(2)
        Catch exp
            objSalaryStructure.Basic = 0
        End Try
        Try
            objSalaryStructure.HRA = Str.GetValue(3)

        Catch exp
            objSalaryStructure.HRA = 0
        End Try

        Try
            objSalaryStructure.DA = Str.GetValue(4)
        Catch exp
            objSalaryStructure.DA = 0
        End Try

        Try
            objSalaryStructure.Conveyance = Str.GetValue(5)
        Catch exp
            objSalaryStructure.Conveyance = 0
        End Try

        Try
            objSalaryStructure.TDS = Str.GetValue(6)
        Catch exp
            objSalaryStructure.TDS = 0
        End Try

        Try
            objSalaryStructure.PF = Str.GetValue(7)
        Catch exp
            objSalaryStructure.PF = 0
        End Try

        Try
            objSalaryStructure.PFEmployerContribution = Str.GetValue(8)
        Catch exp
            objSalaryStructure.PFEmployerContribution = 0
        End Try

        Try
            objSalaryStructure.ESIC = Str.GetValue(9)
        Catch exp
            objSalaryStructure.ESIC = 0
        End Try

        Try
            objSalaryStructure.ESICEmployerContribution = Str.GetValue(10)
        Catch exp
            objSalaryStructure.ESICEmployerContribution = 0
        End Try

        Try
            objSalaryStructure.PT = Str.GetValue(11)
        Catch exp
            objSalaryStructure.PT = 0
        End Try

        Try
            objSalaryStructure.OTPerHour = Str.GetValue(12)
        Catch exp
            objSalaryStructure.OTPerHour = 0
        End Try

        Try
            objSalaryStructure.LOPPerHour = Str.GetValue(13)
        Catch exp
            objSalaryStructure.LOPPerHour = 0
        End Try

        ' Flags are set from the stored amounts only; any non-zero TDS, even a negative one, makes
        ' TDS applicable.
        If Not CDbl(objSalaryStructure.TDS) = 0 Then
            objSalaryStructure.TDSApplicable = True
        Else
            objSalaryStructure.TDSApplicable = False
        End If

        ' PF, like ESIC below, needs both the employee and the employer amount to be non-zero; PF
        ' 1800 with an employer contribution of 0 gives PFApplicable False.
        If Not CDbl(objSalaryStructure.PF) = 0 And Not CDbl(objSalaryStructure.PFEmployerContribution) = 0 Then
            objSalaryStructure.PFApplicable = True
        Else
            objSalaryStructure.PFApplicable = False
        End If

        If Not CDbl(objSalaryStructure.ESIC) = 0 And Not CDbl(objSalaryStructure.ESICEmployerContribution) = 0 Then
            objSalaryStructure.ESICApplicable = True
        Else
            objSalaryStructure.ESICApplicable = False
        End If

        If Not CDbl(objSalaryStructure.PT) = 0 Then
            objSalaryStructure.PTApplicable = True
        Else
            objSalaryStructure.PTApplicable = False
        End If

        If Not CDbl(objSalaryStructure.OTPerHour) = 0 Then
            objSalaryStructure.OTApplicable = True
        Else
            objSalaryStructure.OTApplicable = False
        End If


        If Not CDbl(objSalaryStructure.LOPPerHour) = 0 Then
            objSalaryStructure.LOPApplicable = True
        Else
            objSalaryStructure.LOPApplicable = False
        End If

    End Sub

    ''' <summary>
    ''' For a DataType of Date, returns the text of InValue only when it is not DBNull and converts
    ''' to a date; otherwise, and for any other DataType, it returns DefaultValue. A result that is
    ''' empty or only spaces also falls back to the default.
    ''' </summary>
    Public Function AdjustValue(ByVal InValue As Object, ByVal DefaultValue As String, ByVal DataType As String) As String


        Dim OutValue As String = ""
        Dim d As Date
        Dim exp As Exception

        Select Case DataType
            Case "Date"
                Try
                    If IsDBNull(InValue) Then
                        OutValue = DefaultValue
                    Else
                        d = CDate(InValue)
                        ' d only proves that the conversion works; the original text is returned,
                        ' not the parsed date.
                        OutValue = CStr(InValue)
                    End If
                Catch exp
                    OutValue = DefaultValue
                End Try
        End Select

        If Trim(OutValue) = "" Then OutValue = DefaultValue
        Return OutValue
    End Function




    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()

    End Sub

    Private Sub lnklbl_FileFormat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklbl_FileFormat.LinkClicked
        ' Opens the sample SalaryStructure.csv next to the executable with whatever program the
        ' system has set for .csv files.
        Dim path = My.Application.Info.DirectoryPath
        path = path + "\SalaryStructure.csv"
        System.Diagnostics.Process.Start(path)
    End Sub

    Private Sub lbl_DisplayError_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_DisplayError.LinkClicked
        ' Shows every row error gathered by the last import.
        Dim frmError As New frmDisplayError
        frmError.Errormsg = msgstr
        frmError.ShowDialog()
    End Sub
End Class
