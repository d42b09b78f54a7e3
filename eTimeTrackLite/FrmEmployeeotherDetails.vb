' Shows and edits an employee's personal details that sit beyond the core record. The caller sets
' objEmployee before showing the form. On load, GetEmployeeotherDetailsById fills that object and
' its fields are copied into the controls; Update copies them back and saves through
' UpdateEmployeeotherDetailsById. Both calls report failure only through objError.Message, so a
' non-empty message ends the flow.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data
Public Class FrmEmployeeotherDetails
    ''' <summary>
    ''' Public so the caller can assign the employee before Load runs. The header uses its code and
    ''' name, and both the lookup and the save act on this same instance.
    ''' </summary>
    Public objEmployee As New Data.Master.Employee
    Dim objError As New Common.ErrorObj
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub FrmEmployeeotherDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDetails()
    End Sub

    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click
        ' A fresh ErrorObj clears any message left by LoadDetails or an earlier failed save, so
        ' this save is not judged by an old message.
        objError = New Common.ErrorObj
        objEmployee.FatherName = txt_fatherName.Text
        objEmployee.MotherName = txt_MotherName.Text
        objEmployee.Nomenee1 = txt_nominee1.Text
        objEmployee.Nomenee2 = txt_nominee2.Text
        objEmployee.PermanentAddress = txt_PermanentAddress.Text
        objEmployee.PlaceOfBirth = txt_placeofBirth.Text
        objEmployee.ResidentialAddress = txt_ResidentailAddress.Text
        ' Parses the picker's displayed text with CDate under the current culture, rather than
        ' reading its Value property.
        objEmployee.DOB = CDate(dtp_DateofBirth.Text)
        objEmployee.ContactNo = txt_ContactNo.Text
        objEmployee.Email = txt_EmailId.Text
        objEmployee.Remarks = txt_Remarks.Text
        objEmployee.BloodGroup = txt_BloodGroup.Text
        ' Stamps the logged-in user's login as the last modifier on every save.
        objEmployee.LastModifiedBy = Main.objLoginUser.Login
        objEmployee.MaritalStatus = txt_MaritalStatus.Text
        objEmployee.Nationality = txt_Nationality.Text
        objEmployee.OverallExperience = txt_OverallExperience.Text
        objEmployee.Qualifications = txt_Qualifications.Text
        objEmployee.ReferenceDetail = txt_ReferenceDetail.Text
        objEmployee.EmergencyContact = txt_EmergencyContact.Text
        objEmployee.PassportNumber = txt_PassportNumber.Text
        Manage.EmployeeManagement.UpdateEmployeeotherDetailsById(objEmployee, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MessageBox.Show("Employee Other Details Updated successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Closes only after a successful save. On error the early exit keeps the form open with
        ' the typed values intact.
        Me.Close()
    End Sub
    Private Sub LoadDetails()

        ' Set before the lookup, so the header shows which employee it is even when loading fails.
        lbl_EmployeeName.Text = "Employee - " & objEmployee.EmployeeCode & " : " & objEmployee.EmployeeName
        Manage.EmployeeManagement.GetEmployeeotherDetailsById(objEmployee, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' With Update disabled, an object that did not load cannot be written back over the
            ' stored details.
            btn_Update.Enabled = False
            Exit Sub
        End If
        txt_fatherName.Text = objEmployee.FatherName
        txt_MotherName.Text = objEmployee.MotherName
        txt_nominee1.Text = objEmployee.Nomenee1
        txt_nominee2.Text = objEmployee.Nomenee2
        txt_PermanentAddress.Text = objEmployee.PermanentAddress
        txt_placeofBirth.Text = objEmployee.PlaceOfBirth
        txt_ResidentailAddress.Text = objEmployee.ResidentialAddress
        dtp_DateofBirth.Value = objEmployee.DOB
        txt_ContactNo.Text = objEmployee.ContactNo
        txt_EmailId.Text = objEmployee.Email
        txt_Remarks.Text = objEmployee.Remarks
        txt_BloodGroup.Text = objEmployee.BloodGroup
        txt_MaritalStatus.Text = objEmployee.MaritalStatus
        txt_Nationality.Text = objEmployee.Nationality
        txt_OverallExperience.Text = objEmployee.OverallExperience
        txt_Qualifications.Text = objEmployee.Qualifications
        txt_ReferenceDetail.Text = objEmployee.ReferenceDetail
        txt_EmergencyContact.Text = objEmployee.EmergencyContact
        txt_PassportNumber.Text = objEmployee.PassportNumber
    End Sub
End Class
