' One dialog edits four folder settings, and its caption (Me.Text, set by the caller) selects
' which one. Browse copies the chosen folder into txt_path. Save passes the trimmed path to the
' matching Update routine with an ErrorObj. Success is judged only by an empty error message, and
' then Main.ObjMasterSettings is updated too.
Imports eTimeTrackLiteLibrary.Manage.MasterSettingsManagement
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmFolderPath
    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        FBD.ShowDialog()
        ' The dialog result is not checked, so an empty SelectedPath (such as cancelling on first
        ' use) just leaves the typed text as it is.
        If FBD.SelectedPath <> "" Then
            txt_path.Text = FBD.SelectedPath
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim objErr As New ErrorObj
        ' The caption must equal one of these four literals exactly. Any other caption makes Save
        ' do nothing and leaves the form open.
        If Me.Text = "Visitor Photo Path" Then
            UpdateVisitorPhotoPath(Trim(txt_path.Text), objErr)
            ' Errors come back through objErr.Message rather than a return value. On failure the
            ' form stays open so the path can be corrected and saved again.
            If objErr.Message = "" Then
                MessageBox.Show("Visitor Photo Path saved Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The in-memory settings copy is set only after the store succeeds, so the running
                ' program uses the new folder without reloading settings.
                Main.ObjMasterSettings.VisitorPhotoPath = Trim(txt_path.Text)
                Me.Close()
            Else
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf Me.Text = "Visitor FingerPrint Path" Then
            UpdateVisitorFingerPrintPath(Trim(txt_path.Text), objErr)
            If objErr.Message = "" Then
                MessageBox.Show("Visitor Finger saved Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Main.ObjMasterSettings.VisitorFingerPrintPath = Trim(txt_path.Text)
                Me.Close()
            Else
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf Me.Text = "Vehicle Photo Path" Then
            UpdateVehiclePhotoPath(Trim(txt_path.Text), objErr)
            If objErr.Message = "" Then
                MessageBox.Show("Vehicle Photo saved Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Main.ObjMasterSettings.VehiclePhotoPath = Trim(txt_path.Text)
                Me.Close()
            Else
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf Me.Text = "Employee Photo Path" Then
            UpdateEmployeePhotoPath(Trim(txt_path.Text), objErr)
            If objErr.Message = "" Then
                MessageBox.Show("Employee Photo Path saved Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Main.ObjMasterSettings.EmployeePhotoPath = Trim(txt_path.Text)
                Me.Close()
            Else
                MessageBox.Show(objErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
