' Edits the time zones assigned to one device group, up to three per group. LoadTps fills three
' drop-downs with entries 0 to 50, where 0 is shown as "None". The Get button connects through
' CheckConnection, reads the group's string, splits it on "::" and selects the matching entries.
' Save joins the non-zero selections with "::" and writes them over whatever connection is already
' open, such as the one Get leaves open. Closing the form disconnects.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmGrpTimeZone

    Public IsDirty As Boolean = False 'which specifies whether the form  IsDirty
    ''' <summary>
    ''' Read by CheckConnection along with ConnectionType and CommKey. ConnectionType must equal
    ''' "Tcp/IP" exactly to take the network path; any other value, including empty, uses USB.
    ''' </summary>
    Public IpAddress As String = ""
    Public ConnectionType As String = ""
    Public CommKey As String = ""

    Private Sub frmGrpTimeZone_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        eDataTransfer.Disconnect()
    End Sub
    Private Sub frmUpdateTPs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTps()
    End Sub
    Public Sub LoadTps()
        Dim TpNames() As String = {"None", "TZ 1", "TZ 2", "TZ 3", "TZ 4", "TZ 5", "TZ 6", "TZ 7", "TZ 8", "TZ 9", "TZ 10", "TZ 11", "TZ 12", "TZ 13", "TZ 14", "TZ 15", "TZ 16", "TZ 17", "TZ 18", "TZ 19", "TZ 20", "TZ 21", "TZ 22", "TZ 23", "TZ 24", "TZ 25", "TZ 26", "TZ 27", "TZ 28", "TZ 29", "TZ 30", "TZ 31", "TZ 32", "TZ 33", "TZ 34", "TZ 35", "TZ 36", "TZ 37", "TZ 38", "TZ 39", "TZ 40", "TZ 41", "TZ 42", "TZ 43", "TZ 44", "TZ 45", "TZ 46", "TZ 47", "TZ 48", "TZ 49", "TZ 50"}
        Dim Tp() As Integer = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50}
        ' Each drop-down gets its own list. Binding one list instance to all three would share a
        ' currency manager, so changing one selection would move the other two.
        Dim DS_Tp1 As New ArrayList
        Dim DS_Tp2 As New ArrayList
        Dim DS_Tp3 As New ArrayList

        ' Id and name come from the same index of the two arrays, so the arrays must stay the same
        ' length.
        For i As Integer = 0 To Tp.Length - 1
            Dim rec As New RecordList
            rec.Id = Tp(i)
            rec.Name = TpNames(i)
            DS_Tp1.Add(rec)
            DS_Tp2.Add(rec)
            DS_Tp3.Add(rec)
        Next
        drp_Tp1.DataSource = DS_Tp1
        drp_Tp1.ValueMember = "Id"
        drp_Tp1.DisplayMember = "Name"

        drp_Tp2.DataSource = DS_Tp2
        drp_Tp2.ValueMember = "Id"
        drp_Tp2.DisplayMember = "Name"

        drp_Tp3.DataSource = DS_Tp3
        drp_Tp3.ValueMember = "Id"
        drp_Tp3.DisplayMember = "Name"
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Try
            If Trim(mstxt_GrpId.Text) = "" Then
                MessageBox.Show("Please enter Group Id.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim GrpTp As String = ""
            Dim GrpId As Integer = 0

            ' With a non-numeric id, this implicit conversion throws, and the Catch below shows
            ' the message.
            GrpId = Trim(mstxt_GrpId.Text)

            ' Zero ("None") entries are left out rather than written as placeholders. For example,
            ' selections 3, 0 and 7 give "3::7::".
            If drp_Tp1.SelectedValue <> 0 Then
                GrpTp = GrpTp & CStr(drp_Tp1.SelectedValue) & "::"
            End If
            If drp_Tp2.SelectedValue <> 0 Then
                GrpTp = GrpTp & CStr(drp_Tp2.SelectedValue) & "::"
            End If
            If drp_Tp3.SelectedValue <> 0 Then
                GrpTp = GrpTp & CStr(drp_Tp3.SelectedValue) & "::"
            End If


            ' Device number 1 is used here, as in every other device call in this form. The form
            ' closes only when the write reports success; a False result leaves it open with no
            ' message.
            If eDataTransfer.SetGroupTZStr(1, GrpId, GrpTp) Then
                MessageBox.Show("Group Time Zone Details Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub btn_GetTZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GetTZ.Click
        Try
            If CheckConnection() Then
                If Trim(mstxt_GrpId.Text) = "" Then
                    MessageBox.Show("Please enter Group Id.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Dim GrpId As Integer = 0
                Dim G1 As Integer = 0
                Dim G2 As Integer = 0
                Dim G3 As Integer = 0

                GrpId = Trim(mstxt_GrpId.Text)
                Dim GrpTp As String = ""

                If eDataTransfer.GetGroupTZStr(1, GrpId, GrpTp) Then
                    ' Splitting "3::7::" gives {"3", "7", ""}, so G1=3, G2=7 and G3 stays 0. Zeros
                    ' were dropped on save, so values come back packed into the first drop-downs.
                    Dim GrpArr() As String = GrpTp.Split(New String() {"::"}, StringSplitOptions.None)
                    ' Empty pieces, including the trailing one after the last "::", keep the
                    ' default of 0, which selects "None".
                    If GrpArr(0) <> "" Then
                        G1 = CInt(GrpArr(0))
                    End If
                    If GrpArr.Length > 1 AndAlso GrpArr(1) <> "" Then
                        G2 = CInt(GrpArr(1))
                    End If
                    If GrpArr.Length > 2 AndAlso GrpArr(2) <> "" Then
                        G3 = CInt(GrpArr(2))
                    End If
                    drp_Tp1.SelectedValue = G1
                    drp_Tp2.SelectedValue = G2
                    drp_Tp3.SelectedValue = G3
                    ' The time-zone group box is enabled only after a successful read.
                    grp_grpTZ.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when a device connection is open. A non-numeric comm key returns False
    ''' with its own message, and the final "Unable to connect" message is skipped.
    ''' </summary>
    Public Function CheckConnection() As Boolean
        CheckConnection = False
        If ConnectionType = "Tcp/IP" Then
            ' An empty key and "0" both mean no comm password, so the password is set to 0.
            If CommKey <> "" And CommKey <> "0" Then
                If CommonFunctions.ValidateInteger(CommKey) Then
                    eDataTransfer.SetCommPassword(CInt(CommKey))
                Else
                    MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            Else
                eDataTransfer.SetCommPassword(0)
            End If
            CheckConnection = eDataTransfer.Connect_Net(IpAddress, 4370)
            Dim sProdCode As String
            eDataTransfer.GetProductCode(1, sProdCode)

            ' A network connection that succeeds but reports a different product code is closed
            ' again and treated as a failure. The later check then shows a second message.
            If (CheckConnection = True And Trim(sProdCode) <> "x 2008") Then
                eDataTransfer.Disconnect()
                CheckConnection = False
                MessageBox.Show(" S Device Error , Failed to Connect device", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Else
            CheckConnection = eDataTransfer.Connect_USB(1)
        End If

        If CheckConnection = False Then
            MessageBox.Show("Unable to connect the device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Function
End Class
