' Edits one company record through the shared objCompany: when it arrives with a nonzero
' CompanyId, Load fetches the record and fills the fields, and otherwise the form creates a new
' company. Save copies the field values and the logo, re-encoded as JPEG bytes, into objCompany
' and calls the library's add or update routine depending on CompanyId. IsDirty becomes True only
' after a successful save, and the form then closes. objCompany must be set before the form loads,
' because Load reads its CompanyId.
Imports eTimeTrackLiteLibrary.Data.Master
Imports System
Imports System.IO

Public Class frmCompanyDetails
    ''' <summary>
    ''' Shared by Load, Save and LoadDetails; a CompanyId of 0 means a new company.
    ''' </summary>
    Public objCompany As New Company
    Public IsDirty As Boolean = False
    Private Sub frmCompanyDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Main.objLoginUser.AccessInvisible Then
            chk_IsVisible.Visible = True
        End If
        btn_ClearLogo.Visible = False
        If objCompany.CompanyId <> 0 Then
            ' Company 1 keeps its full and short names locked, though its other fields stay
            ' editable.
            If objCompany.CompanyId = 1 Then
                txt_companyFName.Enabled = False
                txt_companySName.Enabled = False
            End If
            btn_save.Text = "Update"
            Call LoadDetails()
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objCompany.CompanyFName = Trim(txt_companyFName.Text)
        objCompany.CompanySName = Trim(txt_companySName.Text)
        ' Only the address has single quotes doubled; the other text fields are just trimmed.
        objCompany.Address = txt_addess.Text.Replace("'", "''")
        objCompany.IsVisible = chk_IsVisible.Checked
        objCompany.CompanyeMail = Trim(txt_email.Text)
        objCompany.CompanyWebsite = Trim(txt_website.Text)
        Dim b As Byte() = Nothing
        ' The logo is re-encoded as JPEG whatever its source format. A 2048-byte stream gives an
        ' array with indices 0 to 2047, and the stream is rewound before Read because Save leaves
        ' the position at the end.
        If PictureBox1.Image IsNot Nothing Then
            Dim ms As New MemoryStream()
            PictureBox1.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            ReDim b(CInt(ms.Length - 1))
            ms.Position = 0
            ms.Read(b, 0, CInt(ms.Length))
        End If
        ' With no image, pic becomes Nothing, so a cleared logo is saved as empty.
        objCompany.pic = b
        If objCompany.CompanyId = 0 Then
            eTimeTrackLiteLibrary.Manage.CompanyManagement.AddCompany(objCompany, Main.objLoginUser.UserId, objErr)
            If objErr.Message <> "" Then
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Company Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Appends whatever id objCompany holds after AddCompany to the comma-separated
                ' list.
                Main.objLoginUser.CompanyIdList = Main.objLoginUser.CompanyIdList & "," & objCompany.CompanyId
                IsDirty = True
                Me.Close()
            End If
        Else
            eTimeTrackLiteLibrary.Manage.CompanyManagement.UpdateCompany(objCompany, objErr)
            If objErr.Message <> "" Then
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Company updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
        ' Runs on both success and error, so it takes whatever id objCompany holds at that point.
        Main.LastAddedId = objCompany.CompanyId
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub LoadDetails()
        Dim objErr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim b As Byte() = Nothing
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyDetailsById(objCompany, objErr)
        ' When the fetch fails, saving is disabled so that the partly filled form cannot be
        ' written back.
        If objErr.Message <> "" Then
            MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_save.Enabled = False
            Exit Sub
        End If

        txt_companyFName.Text = objCompany.CompanyFName
        txt_companySName.Text = objCompany.CompanySName
        txt_addess.Text = objCompany.Address
        chk_IsVisible.Checked = objCompany.IsVisible
        txt_email.Text = objCompany.CompanyeMail
        txt_website.Text = objCompany.CompanyWebsite
        b = objCompany.pic
        ' Nothing and a zero-length array are both treated as having no logo.
        If b Is Nothing Then
            PictureBox1.Image = Nothing
            btn_ClearLogo.Visible = False
        Else
            If b.Length = 0 Then
                PictureBox1.Image = Nothing
                btn_ClearLogo.Visible = False
            Else
                ' The stream is left open because the image may read from it later.
                Dim ms As New MemoryStream(b, 0, b.Length)
                ms.Write(b, 0, b.Length)
                PictureBox1.Image = System.Drawing.Image.FromStream(ms, False)
                btn_ClearLogo.Visible = True
            End If
        End If

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Using dlg As New OpenFileDialog()
            dlg.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so the current logo is kept.
            If dlg.FileName <> "" Then
                Try
                    ' The old image is disposed only after the new file loads, so a failed load
                    ' keeps the current logo.
                    Dim oldImage As Image = PictureBox1.Image
                    PictureBox1.Image = Image.FromFile(dlg.FileName)
                    If oldImage IsNot Nothing Then oldImage.Dispose()
                    btn_ClearLogo.Visible = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End Using
    End Sub

    Private Sub btn_ClearLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClearLogo.Click
        ' Only the picture box changes here; the record loses its logo when Save next runs.
        PictureBox1.Image = Nothing
        btn_ClearLogo.Visible = False
    End Sub
End Class
