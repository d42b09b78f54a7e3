' A Windows Forms dialog adds a new user or edits an existing one. Company access is picked in a
' multi-select list, and permissions are checked in a two-level tree whose node tooltips hold
' numeric permission ids. On load it fills the company list from the logged-in user's companies,
' then either loads the target user (when the caller has set Objuser.UserId) or preselects every
' company and permission. Saving gathers the selected ids, validates any new password, calls the
' add or update routine, records an audit entry for success or failure, and on success sets
' IsDirty and Main.LastAddedId before closing.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Admin
Imports eTimeTrackLiteLibrary.Manage
Imports System.Convert
Imports eTimeTrackLiteLibrary.Data.Master

Public Class frmUserDetails

    ''' <summary>
    ''' The caller sets UserId on this object before showing the form to edit a user; after a
    ''' successful save its UserId is copied to Main.LastAddedId.
    ''' </summary>
    Public Objuser As New User
    Dim ObjError As New Data.Common.ErrorObj
    ''' <summary>
    ''' Becomes True only after a successful add or update, so a caller can tell after the form
    ''' closes whether anything was saved.
    ''' </summary>
    Public IsDirty As Boolean = False
    Private flag As Boolean = False
    ''' <summary>
    ''' Holds the password value loaded with an existing user, so an update with a blank password
    ''' box writes the stored value back unchanged.
    ''' </summary>
    Dim PreviousPassword As String

    Private Sub frmUserDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCompany()

        ' The checkbox is shown only to a logged-in user who has this right, and it starts
        ' checked; setting Checked here raises CheckedChanged, which selects the companies marked
        ' invisible in the list loaded just above.
        If Main.objLoginUser.AccessInvisible Then
            chkAccessInvisible.Visible = True
            chkAccessInvisible.Checked = True
        End If
        If Main.objLoginUser.IsAdmin Then
            chkIsAdmin.Visible = True
        Else
            chkIsAdmin.Visible = False
        End If
        PreviousPassword = ""
        ' A UserId other than Nothing means edit mode: the button becomes Update, the stored
        ' details are loaded, and the select-all defaults below are skipped.
        If Not Objuser.UserId = Nothing Then
            btn_Add.Text = "Update"
            LoadDetails()
            Return
        End If

        ' A new user starts with every company selected and every permission checked.
        CheckCompanySelection()
        CheckPermissionSelection()
    End Sub

  
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        ObjError = New Data.Common.ErrorObj
        Dim objAuditLogs As New Data.Master.AuditLogs
        objAuditLogs.AuditLogType = "AdminAuditLogs"
        Dim i As Integer = 0
        Dim LstCompany As New ArrayList
        ' Unless the new user may access invisible items, each selected company is checked for
        ' visibility; the first invisible one aborts the save before any field of Objuser is
        ' changed.
        While (i < lst_Companies.SelectedItems.Count)
            If Not chkAccessInvisible.Checked Then
                Dim Check As Boolean = CompanyManagement.CheckCompanyIsVisibleOrNot(DirectCast(lst_Companies.SelectedItems(i), Data.Common.RecordList).Id, ObjError)
                If Check = False Then
                    MessageBox.Show(" You can't give permission Of Invisible Companies to user until user have permission to Access Invisible Items", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            End If
            LstCompany.Add(DirectCast(lst_Companies.SelectedItems(i), Data.Common.RecordList).Id)
            i += 1
        End While
        i = 0
        Dim PermissionList As New ArrayList
        ' Reads only top-level nodes and their direct children; a checked parent adds its own id
        ' as well, so a fully checked group yields the parent id plus every child id.
        While (i < TreeView1.Nodes.Count)
            Dim j As Integer = 0
            If TreeView1.Nodes.Item(i).Checked = True Then
                PermissionList.Add(TreeView1.Nodes.Item(i).ToolTipText)
            End If
            While (j < TreeView1.Nodes.Item(i).Nodes.Count)
                If TreeView1.Nodes.Item(i).Nodes(j).Checked Then
                    PermissionList.Add(TreeView1.Nodes.Item(i).Nodes(j).ToolTipText)
                End If
                j += 1
            End While
            i += 1
        End While
        Dim PasswordValidationMessage As String = ""
        ' Only a non-blank password is validated; any message returned means the password was
        ' rejected and nothing is saved.
        If Not Trim(txt_Password.Text) = "" Then
            Utilities.CommonFunctions.ValidateStrongPassword(txt_Password.Text, PasswordValidationMessage)
        End If
        If Not PasswordValidationMessage = "" Then
            MessageBox.Show(PasswordValidationMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return
        End If
        ' Apostrophes are stripped here as well as blocked at key press, which also covers pasted
        ' text.
        Objuser.Login = Trim(txt_Login.Text.Replace("'", ""))
        If Not Trim(txt_Password.Text) = "" Then
            ' A new password is encrypted before it is stored, while PreviousPassword is reused as
            ' loaded; with both blank, Objuser.Password keeps whatever value it already had.
            Objuser.Password = Utilities.EncryptPassword.getEncryptedPassword(Trim(txt_Password.Text))
        ElseIf Not Trim(PreviousPassword) = "" Then
            Objuser.Password = PreviousPassword
        End If

        Objuser.RoleName = Trim(txt_RoleName.Text)
        Objuser.IsAdmin = chkIsAdmin.Checked
        Objuser.AccessInvisible = chkAccessInvisible.Checked
        Objuser.CompanyList = LstCompany
        Objuser.PermissionList = PermissionList
        Objuser.ISWebAPI = 0
        objAuditLogs.UserName = Main.objLoginUser.Login
        ' Stamps IP, time and form name once, so the success or failure entry written below
        ' carries the time of the click.
        GenerateAuditLog(objAuditLogs)
        If Objuser.UserId = Nothing Then
            objAuditLogs.OperationType = "Add User " + Objuser.Login
            UserManagement.AddUser(Objuser, ObjError)
            ' Failure is signalled by a non-empty ObjError.Message; the form stays open so the
            ' entries can be corrected and saved again.
            If Not ObjError.Message = "" Then
                objAuditLogs.Description = "Failure."
                AuditLogManagement.AddAuditLogDetails(objAuditLogs)
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            objAuditLogs.Description = "Success."
            AuditLogManagement.AddAuditLogDetails(objAuditLogs)
            MessageBox.Show("User Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Main.LastAddedId = Objuser.UserId
            Me.Close()
            Return
        Else
            objAuditLogs.OperationType = "Update User " + Objuser.Login
            ' The update also receives the logged-in user, unlike the add call.
            UserManagement.UpdateUser(Objuser, Main.objLoginUser, ObjError)
            If Not ObjError.Message = "" Then
                objAuditLogs.Description = "Failure."
                AuditLogManagement.AddAuditLogDetails(objAuditLogs)
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            objAuditLogs.Description = "Success."
            AuditLogManagement.AddAuditLogDetails(objAuditLogs)
            MessageBox.Show("User Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Main.LastAddedId = Objuser.UserId
            Me.Close()
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub lnk_SelectAllcompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllCompanies.LinkClicked
        CheckCompanySelection()
    End Sub
    Private Sub lnk_DeselectAllCompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeselectAllCompanies.LinkClicked
        UnCheckCompanySelection()
    End Sub

    Private Sub lnk_selectAllPermissions_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_selectAllPermissions.LinkClicked
        CheckPermissionSelection()
    End Sub

    Private Sub lnk_DeselectAllPermissions_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeselectAllPermissions.LinkClicked
        UnCheckPermissionSelection()
    End Sub

    ''' <summary>
    ''' Used both for a new user's defaults and by the select-all link.
    ''' </summary>
    Private Sub CheckCompanySelection()

        Dim i As Integer = 0
        While (i < lst_Companies.Items.Count)
            lst_Companies.SetSelected(i, True)
            i += 1
        End While
    End Sub

    ''' <summary>
    ''' Setting Checked in code raises no mouse event, so the parent and child syncing in
    ''' TreeView1_NodeMouseClick does not run here; both levels are set directly.
    ''' </summary>
    Private Sub CheckPermissionSelection()
        Dim i As Integer = 0
        Dim j As Integer = 0
        While (i < TreeView1.Nodes.Count)
            TreeView1.Nodes.Item(i).Checked = True
            j = 0
            While (j < TreeView1.Nodes.Item(i).Nodes.Count)
                TreeView1.Nodes.Item(i).Nodes(j).Checked = True
                j += 1
            End While
            i += 1
        End While

    End Sub
    Private Sub UnCheckPermissionSelection()
        Dim i As Integer = 0
        Dim j As Integer = 0
        While (i < TreeView1.Nodes.Count)
            TreeView1.Nodes.Item(i).Checked = False
            j = 0
            While (j < TreeView1.Nodes.Item(i).Nodes.Count)
                TreeView1.Nodes.Item(i).Nodes(j).Checked = False
                j += 1
            End While
            i += 1
        End While
    End Sub
   
    Private Sub UnCheckCompanySelection()
        Dim i As Integer = 0
        While (i < lst_Companies.Items.Count)
            lst_Companies.SetSelected(i, False)
            i += 1
        End While
    End Sub


    ''' <summary>
    ''' Clears all selections first so only the stored ones show; if loading fails, the form is left
    ''' blank but still in Update mode.
    ''' </summary>
    Private Sub LoadDetails()
        Dim i As Integer = 0
        ObjError = New Data.Common.ErrorObj
        UnCheckPermissionSelection()
        UnCheckCompanySelection()
        UserManagement.GetUserDetails(Objuser, ObjError)
        If Not ObjError.Message = "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        txt_Login.Text = Objuser.Login
        txt_RoleName.Text = Objuser.RoleName
        chkIsAdmin.Checked = Objuser.IsAdmin
        chkAccessInvisible.Checked = Objuser.AccessInvisible
        PreviousPassword = Objuser.Password
        i = 0
        ' For each stored permission id, k = -1 marks a match on a top-level node itself;
        ' otherwise k scans that node's children, and k ending below the child count marks a child
        ' match. Example: parent "10" with children "11" and "12", stored "12": the parent does
        ' not match, k stops at 1, 1 <> 2, so child 1 of node 0 gets checked.
        While (i < Objuser.PermissionList.Count)
            Dim j As Integer = 0
            Dim k As Integer = -1
            While (j < TreeView1.Nodes.Count)
                k = -1
                If CInt(TreeView1.Nodes.Item(j).ToolTipText) = CInt(Objuser.PermissionList(i)) Then
                    Exit While
                End If
                k = 0
                While (k < TreeView1.Nodes.Item(j).Nodes.Count)
                    If CInt(TreeView1.Nodes.Item(j).Nodes(k).ToolTipText) = CInt(Objuser.PermissionList(i)) Then
                        Exit While
                    End If
                    k += 1
                End While
                If k <> TreeView1.Nodes.Item(j).Nodes.Count Then
                    Exit While
                End If
                j += 1
            End While
            Try
                ' When no node matches, j ends equal to Nodes.Count; the Or evaluates both sides,
                ' so Nodes.Item(j) throws and the empty Catch skips that id.
                If Not (j = TreeView1.Nodes.Count) Or Not (k = TreeView1.Nodes.Item(j).Nodes.Count) Then
                    If k = -1 Then
                        TreeView1.Nodes.Item(j).Checked = True
                    Else
                        TreeView1.Nodes.Item(j).Nodes(k).Checked = True
                    End If
                End If
            Catch ex As Exception

            End Try
            i += 1
        End While
        i = 0
        ' Each stored company id is compared with every list item's Id; ids absent from the list
        ' select nothing.
        While (i < Objuser.CompanyList.Count)
            Dim k As Integer = 0
            While (k < lst_Companies.Items.Count)
                If DirectCast(lst_Companies.Items(k), Data.Common.RecordList).Id = Objuser.CompanyList(i) Then
                    lst_Companies.SetSelected(k, True)
                End If
                k += 1
            End While
            i += 1
        End While

    End Sub

    

    ''' <summary>
    ''' The list is limited by the logged-in user's AccessInvisible right and CompanyIdList, and the
    ''' result is also stored back on Main.objLoginUser.CompanyList, which is shared with the rest
    ''' of the program.
    ''' </summary>
    Private Sub LoadCompany()
        ObjError = New Data.Common.ErrorObj
        Dim List As New ArrayList
        CompanyManagement.GetCompanyNamesList(List, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, ObjError)
        Main.objLoginUser.CompanyList = List
        If Not ObjError.Message = "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            ' With an empty result the list box is left unbound, so it shows no companies to
            ' select.
            If (List.Count > 0) Then
                lst_Companies.DataSource = List
                lst_Companies.ValueMember = "Id"
                lst_Companies.DisplayMember = "Name"

            End If
        End If
    End Sub

    ''' <summary>
    ''' Invisible companies are recognised only by the text "(Invisible)" in their display name;
    ''' checking the box selects them and unchecking deselects them, leaving other selections as
    ''' they are.
    ''' </summary>
    Private Sub chkAccessInvisible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAccessInvisible.CheckedChanged
        ObjError = New Data.Common.ErrorObj
        If (chkAccessInvisible.Checked) Then
            Dim i As Integer = 0
            While (i < lst_Companies.Items.Count)
                If (DirectCast(lst_Companies.Items(i), Data.Common.RecordList).Name.Contains("(Invisible)")) Then
                    lst_Companies.SetSelected(i, True)
                End If
                i += 1
            End While
        Else
            Dim i As Integer = 0
            While (i < lst_Companies.Items.Count)
                If (DirectCast(lst_Companies.Items(i), Data.Common.RecordList).Name.Contains("(Invisible)")) Then
                    lst_Companies.SetSelected(i, False)
                End If
                i += 1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Keeps a group consistent: checking a parent checks all its children, and clicking a child
    ''' sets the parent to checked only when every sibling is checked.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        Dim I As Integer = 0
        Dim j As Integer = 0
        If e.Node.Parent Is Nothing Then
            If e.Node.Checked = True Then
                While (TreeView1.Nodes.Item(e.Node.Index).Nodes.Count > I)
                    TreeView1.Nodes.Item(e.Node.Index).Nodes(I).Checked = e.Node.Checked
                    I += 1
                End While
            Else
                ' Unchecking a parent clears its children only when all of them were checked; for
                ' example, with 2 of 3 children checked, j = 2 does not equal 3, so the children
                ' keep their state.
                For Each oNode As TreeNode In e.Node.Nodes
                    If oNode.Checked = True Then
                        j += 1
                    End If
                Next
                If j = e.Node.Nodes.Count Then
                    While (TreeView1.Nodes.Item(e.Node.Index).Nodes.Count > I)
                        TreeView1.Nodes.Item(e.Node.Index).Nodes(I).Checked = e.Node.Checked
                        I += 1
                    End While
                End If
            End If
        Else
            While (TreeView1.Nodes.Item(e.Node.Parent.Index).Nodes.Count > I)
                If TreeView1.Nodes.Item(e.Node.Parent.Index).Nodes(I).Checked = True Then
                    j += 1
                End If
                I += 1
            End While

            If I = j Then
                TreeView1.Nodes.Item(e.Node.Parent.Index).Checked = True
            Else
                TreeView1.Nodes.Item(e.Node.Parent.Index).Checked = False
            End If

        End If
    End Sub

    Private Sub txt_Login_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Login.KeyPress
        If (e.KeyChar = "'"c) Then 'check if key pressed as ' 
            e.Handled = True 'don't display the key pressed
        End If
    End Sub

    ''' <summary>
    ''' Time is written as local 24-hour text in yyyy-MM-dd HH:mm:ss form, and the IP address comes
    ''' from the local machine lookup.
    ''' </summary>
    Private Sub GenerateAuditLog(ByRef objAuditLog As Data.Master.AuditLogs)
        Dim strIpaddress As String = Utilities.CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = strIpaddress
        objAuditLog.LogDateTime = System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Users Form"

    End Sub
End Class
