Imports eTimeTrackLiteLibrary

''' <summary>
''' Adds or edits one work code. frmWorkCodeList passes ObjWorkCode with WorkCode -1 for a new
''' code, or the selected code to edit; IsDirty tells it to reload its grid.
''' </summary>
Public Class frmWorkCode

    ''' <summary>
    ''' A fresh ErrorObj is made before each library call, so an old Message is never read as a new
    ''' failure.
    ''' </summary>
    Private objError As New Data.Common.ErrorObj
    ''' <summary>
    ''' WorkCode -1 marks add mode. Any other value is treated as an existing code, and Load fetches
    ''' its details by that code.
    ''' </summary>
    Public ObjWorkCode As New Data.Master.WorkCode
    ''' <summary>
    ''' This becomes True only after an add or update succeeds.
    ''' </summary>
    Public IsDirty As Boolean = False

    Private Sub frmWorkCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In add mode nothing is loaded and the button keeps its designer text. If the fetch
        ' fails, the fields stay empty.
        If ObjWorkCode.WorkCode <> -1 Then
            objError = New Data.Common.ErrorObj
            Manage.WorkCodeManagement.GetWorkCodeDetails(ObjWorkCode, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' The code is the key the list and the terminals use, so it is not changed on edit.
            txt_WorkCode.Text = ObjWorkCode.WorkCode
            txt_WorkCode.Enabled = False
            txt_WorkCodeName.Text = ObjWorkCode.WorkCodeName
            txt_Description.Text = ObjWorkCode.Description
            chk_IsCanteen.Checked = ObjWorkCode.IsCanteen
            btn_Save.Text = "Save"
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        objError = New Data.Common.ErrorObj
        ' OrElse skips CInt when ValidateInteger fails, so CInt never sees invalid text. Negatives
        ' are refused, so a typed code can never collide with the -1 marker; 0 is allowed.
        If Not Utilities.CommonFunctions.ValidateInteger(txt_WorkCode.Text) OrElse CInt(txt_WorkCode.Text) < 0 Then
            MessageBox.Show("Please enter Work Code as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If Trim(txt_WorkCodeName.Text) = "" Then
            MessageBox.Show("Please enter Work Code Name.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' IsNew must be taken before WorkCode is overwritten with the typed value, or the -1
        ' marker is lost.
        Dim IsNew As Boolean = (ObjWorkCode.WorkCode = -1)
        ObjWorkCode.WorkCode = CInt(txt_WorkCode.Text)
        ObjWorkCode.WorkCodeName = Trim(txt_WorkCodeName.Text)
        ObjWorkCode.Description = txt_Description.Text
        ObjWorkCode.IsCanteen = chk_IsCanteen.Checked
        If IsNew Then
            Manage.WorkCodeManagement.AddWorkCode(ObjWorkCode, objError)
        Else
            Manage.WorkCodeManagement.UpdateWorkCode(ObjWorkCode, objError)
        End If
        If objError.Message <> "" Then
            ' After a failed add the marker is restored, so a retry adds again rather than
            ' updating.
            If IsNew Then ObjWorkCode.WorkCode = -1
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("WorkCode " & If(IsNew, "Added", "Updated") & " Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            ' LastAddedId receives the work code itself.
            Main.LastAddedId = ObjWorkCode.WorkCode
            Me.Close()
        End If
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

End Class
