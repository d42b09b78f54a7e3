''' <summary>The leave entries of one employee, opened from the employee details' leave summary link.</summary>
Public Class frmEmployeeLeaves
    Inherits Form

    Public EmployeeId As Integer
    Public Gender As String = ""
    ''' <summary>
    ''' The grid is built in code and added to Controls in New. It is read-only, has no new-row line
    ''' and selects whole rows.
    ''' </summary>
    Private ReadOnly Dg_Leaves As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}

    Public Sub New()
        Text = "Employee Leaves"
        Size = New Size(700, 400)
        StartPosition = FormStartPosition.CenterParent
        Controls.Add(Dg_Leaves)
    End Sub

    Private Sub frmEmployeeLeaves_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim View As New DataView
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Example: EmployeeId 42 gives the filter "EmployeeId = 42", sorted " ASC". The login
        ' user's company list and invisible-access setting also apply.
        eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.GetLeaveEntryDetailsWithFilterExperession(View, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, "EmployeeId = " & EmployeeId, objError, " ASC")
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The grid is bound only when no error message came back.
            Dg_Leaves.DataSource = View
        End If
    End Sub
End Class
