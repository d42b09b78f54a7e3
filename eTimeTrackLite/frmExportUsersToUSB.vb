' Lists employees filtered by company, category, department, status, designation, employment type,
' code and name, and lets the user tick rows. It then writes the ticked users and their chosen
' biometric templates as fixed-size binary records into files in a folder the user picks. Every
' filter control feeds PopulateDatagrid, which clears FilterExpression, rebuilds it with
' GenerateFilterExpression and rebinds the grid. PopulateDatagrid does nothing until Load has
' bound all dropdowns. The upload button turns the ticked EmployeeIds and biometric types into a
' second filter and counts the ticked users into iCount. UploadUsers uses that filter to fetch
' templates, uses iCount to size the user buffer, packs the records and writes user.dat,
' template.dat, template.fp10.1 and ssrface.dat.
Imports System.IO

Public Class frmExportUsersToUSB
    Public ConnectionType As String
    Public IPAddress, CommKey As String
    ''' <summary>
    ''' Running count of ticked rows shown in the label; reset to 0 on every rebind and kept by the
    ''' select-all and cell-click handlers.
    ''' </summary>
    Dim TotalSelectedUsers As Integer
    Dim ProgressBarIncrementValue, ProgressBarValue As Double
    ''' <summary>
    ''' Shared by GenerateFilterExpression, which only appends to it, so it must be cleared before
    ''' each rebuild.
    ''' </summary>
    Dim FilterExpression As String = ""
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Stays False while Load binds the dropdowns, so the SelectedIndexChanged calls that binding
    ''' raises skip the grid query.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    ''' <summary>
    ''' Sort direction passed to the employee query; toggled between " ASC" and " DESC" by clicking
    ''' the EmployeeCode header.
    ''' </summary>
    Dim AscDssc As String = " Asc"
    ''' <summary>
    ''' Set by btn_Upload_Click to the number of ticked rows with an EmployeeId; UploadUsers sizes
    ''' the 72-byte-per-user buffer from it.
    ''' </summary>
    Dim iCount As Integer = 0
    Private Sub frmUploadUsersToOtherDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Group "1" is the default group number written into every exported user record; cmVersion
        ' starts on its first entry, which picks the fingerprint template version exported.
        drp_ToGroup.SelectedItem = "1"
        cmVersion.SelectedIndex = 0
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadEmployementType()
        LoadStatus()
        LoadDesignation()
        ' The flag is raised only after every dropdown is bound, so the grid is queried once here
        ' rather than once per binding event.
        InitialgridCallFlag = True
        PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' Populates the designation.
    ''' </summary>
    Private Sub LoadDesignation()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim DesignationList As New ArrayList
        ' "All" goes first so it is the default selection, and GenerateFilterExpression adds no
        ' designation clause while the text is "All".
        DesignationList.Add("All")

        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(DesignationList, objError)

        ' On failure the message is shown and the dropdown is left unbound.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If


        drp_designation.DataSource = DesignationList

    End Sub

    ''' <summary>
    ''' Populates the status.
    ''' </summary>
    Private Sub LoadStatus()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim stArray() As String
        ' These strings are compared as text in GenerateFilterExpression; anything other than
        ' "All" is put straight into a Status clause.
        stArray = {"All", "Working", "Resigned"}
        drp_status.DataSource = stArray


    End Sub
    ''' <summary>
    ''' Populates the Company 
    ''' </summary>
    Private Sub LoadCompany()

        Dim CompanyList As New ArrayList
        Dim objList As New eTimeTrackLiteLibrary.Data.Common.RecordList

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        ' Id 0 marks "All"; GenerateFilterExpression adds no company clause when SelectedValue is
        ' 0.
        objList.Id = 0
        objList.Name = "All"
        CompanyList.Add(objList)
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(CompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' The list holds at least the "All" entry, so this binding always runs once the call has
        ' reported no error.
        If CompanyList.Count > 0 Then
            drp_Company.DataSource = CompanyList
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"
        End If
    End Sub

    ''' <summary>
    ''' Populates the Employement Type.
    ''' </summary>
    Private Sub LoadEmployementType()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim EmployementTypeList As New ArrayList


        ' "All" goes in first; GenerateFilterExpression skips the employment type clause while it
        ' is selected.
        EmployementTypeList.Add("All")

        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmployementTypeList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If


        drp_EmployementType.DataSource = EmployementTypeList

    End Sub

    ''' <summary>
    ''' Populates the category.
    ''' </summary>
    Private Sub LoadCategory()


        ' A fresh ErrorObj keeps a message left by an earlier load from being read as this call's
        ' failure.
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim CategoryList As New ArrayList
        Dim objTempRecordList As New eTimeTrackLiteLibrary.Data.Common.RecordList

        ' Id 0 is the "All" marker; a SelectedValue of 0 means no category clause.
        objTempRecordList.Id = 0
        objTempRecordList.Name = "All"
        CategoryList.Add(objTempRecordList)

        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(CategoryList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If CategoryList.Count > 0 Then
            drp_category.DataSource = CategoryList
            drp_category.ValueMember = "Id"
            drp_category.DisplayMember = "Name"

        End If
    End Sub

    ''' <summary>
    ''' Populate the Department
    ''' </summary>
    Private Sub LoadDepartment()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim DepartmentList As New ArrayList
        Dim objRecordList As New eTimeTrackLiteLibrary.Data.Common.RecordList
        ' Id 0 is the "All" marker; a SelectedValue of 0 means no department clause.
        objRecordList.Id = 0
        objRecordList.Name = "All"
        DepartmentList.Add(objRecordList)

        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If DepartmentList.Count > 0 Then
            drp_Department.DataSource = DepartmentList
            drp_Department.ValueMember = "Id"
            drp_Department.DisplayMember = "Name"
        End If

    End Sub

    ''' <summary>
    ''' Builds the grid filter by appending to FilterExpression, so callers must clear the field
    ''' first. Each clause ends in "and", and the fixed EmployeeId &gt; 0 clause closes the chain,
    ''' so the string stays well formed for any mix of selections.
    ''' </summary>
    Private Function GenerateFilterExpression() As String

        ' Text inputs become substring matches with single quotes doubled. For example, code A1
        ' gives " EmployeeCode Like '%A1%' and ".
        If txt_EmployeeCode.Text <> "" Then
            FilterExpression = FilterExpression + " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
        End If

        If txt_EmployeeName.Text <> "" Then
            FilterExpression = FilterExpression + " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
        End If

        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " Employees.CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        ' Category is matched by its displayed name against CategorySName, while company and
        ' department are matched by Id.
        If drp_category.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  CategorySName= '" & drp_category.Text.ToString.Replace("'", "''") & "' and "
        End If

        If drp_Department.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  Employees.DepartmentId= " & drp_Department.SelectedValue.ToString & " and "
        End If
        ' Status, designation and employment type are filtered by their text and skipped while
        ' "All" is chosen.
        If drp_status.SelectedItem <> "All" Then

            FilterExpression = FilterExpression & " Status = '" + drp_status.SelectedItem + "' And "
        End If

        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression & " Designation = '" + drp_designation.Text.Replace("'", "''") + "'And "
        End If


        If drp_EmployementType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployementType = '" + Replace(CStr(drp_EmployementType.SelectedItem), "'", "''") + "'And "
        End If


        ' Closes the chain. For example, code A1 and company 3 give " EmployeeCode Like '%A1%' and
        ' Employees.CompanyId=3 and  EmployeeId >0 ".
        FilterExpression = FilterExpression + " EmployeeId >0 "
        Return FilterExpression

    End Function

    ''' <summary>
    ''' Changing any filter dropdown requeries the grid at once; during Load these calls return
    ''' early until the flag is raised.
    ''' </summary>
    Private Sub drp_category_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_Department_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_Department.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub drp_EmployementType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_EmployementType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' loadDefaults clears only the two text boxes, so the dropdown selections carry into the
        ' requery.
        loadDefaults()
        PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' Sets form to default conditions
    ''' </summary>
    Sub loadDefaults()
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""

    End Sub

    Private Sub chk_All_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged

        If chk_All.Checked = True Then
            CheckAllCheckBoxes(True)
        Else
            CheckAllCheckBoxes(False)
        End If
    End Sub
    ''' <summary>
    ''' Mark all checkboxes in the grid 
    ''' </summary>
    ''' <param name="status">True-enable check false - to disable check</param>
    ''' <remarks></remarks>
    Sub CheckAllCheckBoxes(ByVal status As Boolean)

        ' Sets the Check cell on every row; unlike Chk_selectAll, it does not touch
        ' TotalSelectedUsers or the label.
        Dim iLoop As Integer
        iLoop = 0
        While (iLoop < dgEmployeeBiometricDetails.Rows.Count)
            dgEmployeeBiometricDetails("Check", iLoop).Value = status
            iLoop = iLoop + 1
        End While

    End Sub

    ''' <summary>
    ''' Queries employees with the current filters, sort direction and biometric-only checkbox,
    ''' rewrites the password column for display, and binds the grid. It does nothing before Load
    ''' has finished binding the dropdowns.
    ''' </summary>
    Private Sub PopulateDatagrid()
        If InitialgridCallFlag = True Then
            Dim lChkEmpWithBioDetails As Boolean
            dgEmployeeBiometricDetails.AutoGenerateColumns = False
            Dim ListEmployee As New DataView
            Dim objTempError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            ' Cleared because GenerateFilterExpression appends to the field rather than starting
            ' fresh.
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()
            ' The checkbox state is passed to the query, and AscDssc passes the current sort
            ' direction.
            lChkEmpWithBioDetails = chk_ListEmployeesWithBiometricsDetails.Checked
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeBioDetailsWithFilterExperession(ListEmployee, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objTempError, lChkEmpWithBioDetails, "All", AscDssc)

            If objTempError.Message <> "" Then
                MessageBox.Show(objTempError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' The DataView can come back without a table, in which case the grid is bound to an
            ' empty view.
            If Not ListEmployee.Table Is Nothing Then
                For indexOfRows As Integer = 0 To ListEmployee.Table.Rows.Count - 1
                    ListEmployee.Table.Rows(indexOfRows).BeginEdit()
                    ' The stored password is replaced in the bound table by "No" when it is empty
                    ' or "0" and by "Yes" otherwise, so the grid shows only whether one is set.
                    If ListEmployee.Table.Rows(indexOfRows).Item("EmployeeDevicePassword") = "" Or ListEmployee.Table.Rows(indexOfRows).Item("EmployeeDevicePassword") = "0" Then
                        ListEmployee.Table.Rows(indexOfRows).Item("EmployeeDevicePassword") = "No"

                    Else
                        ListEmployee.Table.Rows(indexOfRows).Item("EmployeeDevicePassword") = "Yes"
                    End If

                    ListEmployee.Table.Rows(indexOfRows).EndEdit()

                Next
            End If
            dgEmployeeBiometricDetails.DataSource = ListEmployee
            lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users"
            ' Rebinding resets the selection counter to 0.
            TotalSelectedUsers = 0

        End If
    End Sub
    Private Sub btn_Upload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Upload.Click


        Dim lindex As Integer = 0
        Dim UserCount As Integer = 0
        Dim ExpressionString As String = ""
        iCount = 0
        While (lindex < dgEmployeeBiometricDetails.Rows.Count)

            ' EditedFormattedValue is read so that a tick still being edited in the cell is
            ' counted.
            If CType(dgEmployeeBiometricDetails("Check", lindex), DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                Try
                    ' A row whose EmployeeId cannot be read is skipped by the empty Catch and is
                    ' counted in neither UserCount nor iCount.
                    ExpressionString = ExpressionString & dgEmployeeBiometricDetails("EmployeeId", lindex).Value.ToString & ","
                    UserCount += 1
                    iCount += 1
                Catch ex As Exception
                End Try

            End If
            lindex += 1
        End While

        If UserCount = 0 Then
            MsgBox("Please select users to export")
            Exit Sub
        End If

        If ExpressionString <> "" Then

            ' Drops the trailing comma. For example, ids 5 and 9 give "5,9," then " EmployeeId in
            ' (5,9)".
            ExpressionString = ExpressionString.Remove(ExpressionString.LastIndexOf(","))
            ExpressionString = " EmployeeId in (" & ExpressionString & ")"
            If chk_Faces.Checked = True And chk_Fingerprints.Checked = True And chk_Palm.Checked = True Then
                ExpressionString = ExpressionString & " and (BioType = 'Face' or BioType = 'Fingerprint' or BioType = 'Palm')"
            Else
                ' Each ticked type adds " or ..." and Substring(4) strips the first " or ". Faces
                ' plus palm give "BioType = 'Face' or BioType = 'Palm'". With no type ticked, no
                ' BioType clause is added.
                Dim BioTypeExpression As String = ""
                If chk_Faces.Checked = True Then
                    BioTypeExpression = BioTypeExpression & " or BioType = 'Face'"
                End If

                If chk_Fingerprints.Checked = True Then
                    BioTypeExpression = BioTypeExpression & " or BioType = 'Fingerprint'"
                End If
                If chk_Palm.Checked = True Then
                    BioTypeExpression = BioTypeExpression & " or BioType = 'Palm'"
                End If
                If BioTypeExpression <> "" Then
                    ExpressionString = ExpressionString & " and (" & BioTypeExpression.Substring(4) & ")"
                End If
            End If

            ' Lets pending UI messages run before the export, which blocks until the files are
            ' written.
            Application.DoEvents()

            UploadUsers(ExpressionString)

        End If

    End Sub

    ''' <summary>
    ''' Fetches templates for the ticked users, asks the folder, then loops the ticked grid rows in
    ''' order. For each row it packs one 72-byte user record and that employee's fingerprint and
    ''' face records into separate buffers, then writes one file per buffer that received data and
    ''' shows counts.
    ''' </summary>
    Sub UploadUsers(ByVal FilterExpression As String)

        Dim ldtBiometric As New DataView
        Dim lsBioVersions As String = ""
        Dim lIsOldBioVersions As Boolean = False
        Dim lChkPasswords As Boolean = False
        Dim lTxtPasswords As String = ""
        Dim lsBioVersions10 As String = ""
        ' Templates are fetched only when a type is ticked; otherwise ldtBiometric has no table
        ' and only user.dat can be produced.
        If (chk_Faces.Checked = True Or chk_Fingerprints.Checked = True Or chk_Palm.Checked = True) Then
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeBioWithFilterExperession(ldtBiometric, FilterExpression, objError)
        End If

        Dim userPacketCount, CardCount, NoOfFPs, NoOfFaces As Integer
        userPacketCount = 0
        NoOfFPs = 0
        CardCount = 0
        NoOfFaces = 0
        Dim lrowIndex As Integer = 0

        'Open a Folder Explorer to Save .Dat files
        Dim m_objFolder As New FolderBrowserDialog()
        m_objFolder.ShowNewFolderButton = True
        Dim lsFolderPath As String
        ' Cancelling the dialog writes nothing and shows no stats.
        If m_objFolder.ShowDialog = Windows.Forms.DialogResult.OK Then

            lsFolderPath = m_objFolder.SelectedPath
            Dim strFilePath As String = lsFolderPath & "\user.dat"
            ' One 72-byte slot per ticked user, filled in grid order. For example, 3 users give
            ' 216 bytes with slots at 0, 72 and 144.
            Dim BioUserBuffer() As Byte = New Byte(((iCount) * 72) - 1) {}
            Dim userbuffIndex As Integer = 0

            Dim strTemplatePath As String = lsFolderPath & "\template.dat"
            ' Each RowFilter replaces the last one. These three counts, taken over all fetched
            ' rows, size the buffers before the loop narrows the filter to one employee. For
            ' example, 4 version-9 fingerprints give 2432 bytes.
            ldtBiometric.RowFilter = " BioVersion='9' and BioType='Fingerprint' "
            Dim FPIsThere As Boolean = False
            Dim finertemplateSize As Integer = ldtBiometric.Count
            Dim c9templateBuffer() As Byte
            Array.Resize(c9templateBuffer, finertemplateSize * 608)
            Dim c9Index As Integer = 0

            Dim strTemplatePath10Fp10_1 As String = lsFolderPath & "\template.fp10.1"
            ldtBiometric.RowFilter = " BioVersion='10' and BioType='Fingerprint' "
            Dim fp10IsThere As Boolean = False
            Dim fp10TemplateCount As Integer = ldtBiometric.Count
            Dim fp10Buffer() As Byte
            ' Version-10 fingerprint records take 16 KB each. For example, 2 templates reserve
            ' 32768 bytes.
            Array.Resize(fp10Buffer, fp10TemplateCount * 16 * 1024)
            Dim Template10count As Integer
            Dim c10Index As Integer = 0

            Dim strFacesPath As String = lsFolderPath & "\ssrface.dat"
            ldtBiometric.RowFilter = " BioType='Face' "

            Dim frowCnt As Integer = ldtBiometric.Count
            ' The face buffer is at least 131072 bytes and holds 2576-byte records, so 50
            ' faces fill 128800 bytes; it grows when there are more face rows. The whole buffer is
            ' written to the file, and any slots not filled stay zero.
            Dim faceBuffer(Math.Max(131071, frowCnt * 2576 - 1)) As Byte
            Dim Faceindex As Integer = 0

            Dim iRowIndex As Integer = 0
            While iRowIndex < dgEmployeeBiometricDetails.Rows.Count
                Application.DoEvents()
                ' Only ticked rows are exported, in the same order and with the same test
                ' btn_Upload_Click used to count iCount.
                If dgEmployeeBiometricDetails.Rows(iRowIndex).Cells("Check").EditedFormattedValue = "True" Then

                    Dim TextPassword As String = ""
                    Dim GRPID As String = ""
                    Dim EmployeeRFIDNumber As String = ""
                    Dim EmployeeDevicePassword As String = ""
                    Dim sSerialNumber As String
                    sSerialNumber = dgEmployeeBiometricDetails.Rows(iRowIndex).Cells("EmployeeCodeInDevice").Value.ToString.Trim
                    TextPassword = dgEmployeeBiometricDetails.Rows(iRowIndex).Cells("EmployeeName").Value.ToString.Trim
                    EmployeeDevicePassword = dgEmployeeBiometricDetails.Rows(iRowIndex).Cells("DevicePassword").Value.ToString.Trim
                    GRPID = dgEmployeeBiometricDetails.Rows(iRowIndex).Cells("EmployeeDeviceGroup").Value.ToString.Trim

                    EmployeeRFIDNumber = dgEmployeeBiometricDetails.Rows(iRowIndex).Cells("EmployeeRFIDNumber").Value.ToString.Trim
                    Dim EmployeeId As Integer = CInt(dgEmployeeBiometricDetails.Rows(iRowIndex).Cells("EmployeeId").Value.ToString.Trim)
                    Dim lStringTxtNumber As String = sSerialNumber
                    Dim TxtName As String = TextPassword
                    Dim TxtCardnumber As Integer = 0
                    ' An RFID of "" or "0" means no card: the card number stays 0 and is not
                    ' counted. Any other value must parse as a 32-bit integer, or Convert throws.
                    If EmployeeRFIDNumber = "" Or EmployeeRFIDNumber = "0" Then
                        EmployeeRFIDNumber = ""
                    Else
                        TxtCardnumber = Convert.ToInt32(EmployeeRFIDNumber)
                        CardCount = CardCount + 1
                    End If
                    Dim Txtprivilege As Integer = 0
                    Dim TxtPassword As String = EmployeeDevicePassword
                    ' Every exported user gets the group chosen in drp_ToGroup.
                    Dim TxtGroup As Integer = CInt(drp_ToGroup.SelectedItem)
                    ' The device code must be numeric, since CInt throws on anything else.
                    Dim LTxtNumber As Integer = CInt(sSerialNumber)
                    Dim iTxtSSRPasswordLength As Integer = TxtPassword.Length
                    Dim TxtSSRPasswordBuffer(71) As Byte
                    Dim TxtReserved As String
                    ' The library fills the 72-byte buffer with this user's record, which is then
                    ' copied into the user's slot.
                    eTimeTrackLiteLibrary.Manage.UDiskManagement.SetSSRUserInfoToDat(TxtSSRPasswordBuffer, LTxtNumber, Txtprivilege, TxtPassword, TxtName, TxtCardnumber, TxtGroup, TxtReserved, CInt(lStringTxtNumber))
                    Array.Copy(TxtSSRPasswordBuffer, 0, BioUserBuffer, userbuffIndex, 72)
                    TxtSSRPasswordBuffer = Nothing
                    userbuffIndex = userbuffIndex + 72
                    If Not ldtBiometric.Table Is Nothing Then

                        If chk_Fingerprints.Checked = True Then
                            ' Only fingerprints of the version chosen in cmVersion are exported;
                            ' templates of the other version are ignored.
                            If cmVersion.Text = "9" Then
                                lsBioVersions = "9"
                                ldtBiometric.RowFilter = " EmployeeId=" & EmployeeId & " and BioVersion='" & lsBioVersions & "' and BioType='Fingerprint' "
                                For Each objRowView As DataRowView In ldtBiometric
                                    Dim TemplateSize As Integer = 608
                                    Dim BioId As Integer = objRowView("BioId")
                                    Dim BioNo As Integer = 1
                                    Dim byteFileContent As String = objRowView("Bio")
                                    Dim bytesData() As Byte = Nothing

                                    ' Each version-9 template becomes a 608-byte record placed at
                                    ' c9Index.
                                    eTimeTrackLiteLibrary.Manage.UDiskManagement.SetTemplateToDat(bytesData, TemplateSize, LTxtNumber, BioId, BioNo, byteFileContent)
                                    Array.Copy(bytesData, 0, c9templateBuffer, c9Index, 608)
                                    c9Index = c9Index + 608
                                    NoOfFPs = NoOfFPs + 1
                                    FPIsThere = True
                                Next
                            End If
                            If cmVersion.Text = "10" Then
                                lsBioVersions = "10"
                                ldtBiometric.RowFilter = " EmployeeId=" & EmployeeId & " and BioVersion='" & lsBioVersions & "' and BioType='Fingerprint' "
                                For Each objRowView As DataRowView In ldtBiometric
                                    Dim TemplateSize As Integer = 16384
                                    Dim BioId As Integer = objRowView("BioId")
                                    Dim BioNo As Integer = 1
                                    Dim byteFileContent As String = objRowView("Bio")
                                    Dim bytesData() As Byte = Nothing

                                    ' Each version-10 template becomes a 16384-byte record
                                    ' appended at c10Index.
                                    eTimeTrackLiteLibrary.Manage.UDiskManagement.SetTmp10ToFp10(bytesData, TemplateSize, LTxtNumber, BioId, BioNo, byteFileContent)
                                    Array.Copy(bytesData, 0, fp10Buffer, c10Index, TemplateSize)
                                    c10Index = c10Index + TemplateSize
                                    Template10count = fp10Buffer.Length
                                    NoOfFPs = NoOfFPs + 1
                                    fp10IsThere = True
                                Next
                            End If
                        End If

                        If chk_Faces.Checked = True Then
                            ldtBiometric.RowFilter = " EmployeeId=" & EmployeeId & " and  BioType='Face' "
                            For Each objRowView As DataRowView In ldtBiometric

                                Dim BioId As Integer = objRowView("BioId")
                                Dim objbiometric As New eTimeTrackLiteLibrary.Utilities.Encryption64
                                ' Face data is decrypted before conversion, whereas fingerprint
                                ' data is passed to the library as stored.
                                Dim byteFileContent As String = eTimeTrackLiteLibrary.Utilities.Encryption64.Decrypt(objRowView("Bio"), "YOUR_ENCRYPTION_KEY")
                                Dim faceTemplate() As Byte = Nothing
                                Dim Txtnumber, Flags, iMajorVersion, Valid, Duress As Integer
                                eTimeTrackLiteLibrary.Manage.UDiskManagement.SetFaceToDat(faceTemplate, Txtnumber, LTxtNumber, BioId, Flags, iMajorVersion, Valid, Duress, byteFileContent)
                                ' Each face becomes a 2576-byte record placed at Faceindex.
                                Array.Copy(faceTemplate, 0, faceBuffer, Faceindex, 2576)
                                Faceindex = Faceindex + 2576
                                NoOfFaces = NoOfFaces + 1
                            Next
                        End If
                        If chk_Palm.Checked = True Then
                            ldtBiometric.RowFilter = " EmployeeId=" & EmployeeId & " and  BioType='Palm' "
                        End If

                    End If
                    ' A ticked user is counted whether or not any templates were found for them.
                    userPacketCount = userPacketCount + 1
                End If
                iRowIndex = iRowIndex + 1
            End While

            ' Each file is written only when its buffer got data, and File.WriteAllBytes
            ' overwrites a same-named file already in the folder.
            If userPacketCount > 0 Then
                File.WriteAllBytes(strFilePath, BioUserBuffer)
            End If

            If FPIsThere = True Then
                File.WriteAllBytes(strTemplatePath, c9templateBuffer)
            End If

            If fp10IsThere = True Then
                Dim exportFp10() As Byte = New Byte(Template10count - 1) {}
                Array.Copy(fp10Buffer, exportFp10, Template10count)
                File.WriteAllBytes(strTemplatePath10Fp10_1, exportFp10)
            End If

            If NoOfFaces > 0 Then
                File.WriteAllBytes(strFacesPath, faceBuffer)
            End If
            Dim StatsInfo As String
            ' Reports the counts gathered in the loop; cards count only users with a non-zero
            ' RFID.
            StatsInfo = "Upload Stats: " + vbCrLf + vbCrLf
            StatsInfo = StatsInfo + "Users: " + userPacketCount.ToString + vbCrLf
            StatsInfo = StatsInfo + "Cards: " + CardCount.ToString + vbCrLf
            StatsInfo = StatsInfo + "Fingerprints: " + NoOfFPs.ToString + vbCrLf
            StatsInfo = StatsInfo + "Faces: " + NoOfFaces.ToString + vbCrLf + vbCrLf
            StatsInfo = StatsInfo + "Please restart device for accurate updates." + vbCrLf
            MessageBox.Show(StatsInfo, "Upload Stats")

        End If
    End Sub

    Private Sub Chk_selectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_selectAll.CheckedChanged
        Dim lRowindex, lrowindex1 As Integer
        ' Ticking sets every Check cell to 1 and the counter to the row count; unticking sets
        ' every cell to 0 and the counter to 0.
        If Chk_selectAll.Checked = True Then
            lRowindex = 0

            While dgEmployeeBiometricDetails.Rows.Count <> lRowindex
                dgEmployeeBiometricDetails.Rows(lRowindex).Cells("Check").Value = 1
                lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users"
                TotalSelectedUsers = dgEmployeeBiometricDetails.Rows.Count
                lRowindex = lRowindex + 1

            End While

        Else
            lrowindex1 = 0

            While dgEmployeeBiometricDetails.Rows.Count <> lrowindex1

                dgEmployeeBiometricDetails.Rows(lrowindex1).Cells("Check").Value = 0
                TotalSelectedUsers = 0
                lrowindex1 = lrowindex1 + 1

            End While

        End If
        ' The label shows both the total rows and the selection counter.
        lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users(" & TotalSelectedUsers & " Users Selected)"
    End Sub


    Private Sub dgEmployeeBiometricDetails_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEmployeeBiometricDetails.CellContentClick
        If dgEmployeeBiometricDetails.Columns(e.ColumnIndex).Name = "Check" Then
            ' EditedFormattedValue already holds the state after the click, so a tick adds one and
            ' an untick subtracts one.
            If dgEmployeeBiometricDetails.Item(e.ColumnIndex, e.RowIndex).EditedFormattedValue Then
                TotalSelectedUsers = TotalSelectedUsers + 1

            Else
                TotalSelectedUsers = TotalSelectedUsers - 1

            End If
            lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users(" & TotalSelectedUsers & " Users Selected)"
        End If

    End Sub

    Private Sub dgEmployeeBiometricDetails_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgEmployeeBiometricDetails.ColumnHeaderMouseClick
        ' Only the EmployeeCode header toggles the sort; clicks on other headers do nothing here.
        If dgEmployeeBiometricDetails.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The order is switched before the grid is filled, so this click's order is shown. The
            ' comparison ignores case, so the starting " Asc" changes to " DESC".
            If AscDssc.ToUpper() = " ASC" Then
                AscDssc = " DESC"

            Else
                AscDssc = " ASC"

            End If
            PopulateDatagrid()
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes the form without exporting.
        Me.Close()
    End Sub


    Private Sub chk_ListEmployeesWithBiometricsDetails_CheckedChanged(sender As Object, e As EventArgs) Handles chk_ListEmployeesWithBiometricsDetails.CheckedChanged
        ' Toggling the biometric-only option requeries the grid, which also resets the selection
        ' counter.
        PopulateDatagrid()
    End Sub

    Private Sub chk_Faces_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Faces.CheckedChanged

    End Sub

    Private Sub chk_Fingerprints_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Fingerprints.CheckedChanged

    End Sub
End Class
