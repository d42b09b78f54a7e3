' Edits the support contact details (company, two address lines, contact number and website). Save
' first runs a length check on all five fields and then requires a website. Only after both pass
' are the values copied into variables declared outside this class and persisted with
' SaveCompanyDetails. Any failed check shows a message and keeps the form open, so nothing is
' saved.
Imports eTimeTrackLiteLibrary
Public Class frmEditSupportDetails


    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        ' LengthValidation shows its own error message, so a False result here simply stops the
        ' save.
        If LengthValidation() Then
            ' Trim means a website made only of spaces counts as empty. The other fields may be
            ' left blank.
            If Trim(txt_WebSite.Text) = "" Then
                MessageBox.Show("Please enter Website.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The outer variables are set before saving, so they keep the new values even if
            ' SaveCompanyDetails then fails.
            SupportingCompanyName = txt_company.Text
            Address1 = txt_address1.Text
            Address2 = txt_address2.Text
            CompanyContactNo = txt_ContactNo.Text
            Website = txt_WebSite.Text
            Manage.MasterSettingsManagement.SaveCompanyDetails(SupportingCompanyName, Address1, Address2, CompanyContactNo, Website)
            MessageBox.Show("Support Details Updated successfully ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If

    End Sub

    Private Sub Btn_close_Click(sender As Object, e As EventArgs) Handles Btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the fields in order and stops at the first one that is too long. The test is Length
    ''' &gt; 50 on untrimmed text, so exactly 50 characters pass and 51 fail.
    ''' </summary>
    Function LengthValidation() As Boolean
        If txt_company.Text.Length > 50 Then
            MessageBox.Show("Please Enter Company Name less than 50 Chracters", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If txt_address1.Text.Length > 50 Then
            MessageBox.Show("Please Enter Address Line1 less than 50 Chracters", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If txt_address2.Text.Length > 50 Then
            MessageBox.Show("Please Enter Address Line2 less than 50 Chracters", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If txt_ContactNo.Text.Length > 50 Then
            MessageBox.Show("Please Enter Contact No less than 50 Chracters", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If txt_WebSite.Text.Length > 50 Then
            MessageBox.Show("Please Enter Website less than 50 Chracters", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function
End Class
