' Lists controller holidays in a grid and keeps it current after add, edit and delete. Add and
' Edit pass a ControllerHoliday to the details dialog and reload the grid only when the dialog
' reports a change. Delete removes the holiday from storage and reloads the shared objdataview. It
' then rebuilds a "data update holiday" command from the remaining rows and passes it with the
' controller list to ControllerCommandManagement. PopulateDatagrid alone fills objdataview and
' sets whether Edit and Delete are enabled.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmControllerHolidays

    Dim objError As New ErrorObj
    ''' <summary>
    ''' Filled by PopulateDatagrid and bound to the grid; the delete handler reads it again to build
    ''' the controller command.
    ''' </summary>
    Dim objdataview As New DataView


    ''' <summary>
    ''' Reused across deletes; only its content is replaced before each send.
    ''' </summary>
    Private ObjControllerCommand As New ControllerCommand


    Private Sub frmHolidays_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only columns already declared on the grid are shown; fields of the bound view are not
        ' added as columns.
        Dg_Holiday.AutoGenerateColumns = False
        Me.WindowState = FormWindowState.Normal
        PopulateDatagrid()
    End Sub

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim objHolidayDetails As New frmControllerHolidayDetails
        Dim objHoliday As New ControllerHoliday
        ' Id 0, unlike the row Id that Edit passes, is the only difference between an add and an
        ' edit for the dialog.
        objHoliday.HolidayId = 0
        objHolidayDetails.objHoliday = objHoliday
        objHolidayDetails.ShowDialog()
        If objHolidayDetails.IsDirty Then
            PopulateDatagrid()
            ' After reloading, the row matching Main.LastAddedId is selected and the grid takes
            ' focus.
            CommonFunctions.SelectItemRowInDatagrid(Dg_Holiday, Main.LastAddedId)
            Dg_Holiday.Select()
        End If
    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click

        Dim objHolidayDetails As New frmControllerHolidayDetails
        Dim objHoliday As New ControllerHoliday
        ' Uses the Id of the row holding the first selected cell; Edit is enabled only when
        ' PopulateDatagrid found rows.
        objHoliday.HolidayId = Dg_Holiday.Rows(Dg_Holiday.SelectedCells(0).RowIndex).Cells("Id").Value
        objHolidayDetails.objHoliday = objHoliday
        objHolidayDetails.ShowDialog()
        If objHolidayDetails.IsDirty Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_Holiday, Main.LastAddedId)
            Dg_Holiday.Select()
        End If
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New ErrorObj
        Dim ans As DialogResult = MessageBox.Show("Are you sure you want to delete?", "Delete Holiday", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ans = System.Windows.Forms.DialogResult.Yes Then
            Dim intHoliday As Integer = Dg_Holiday.Rows(Dg_Holiday.SelectedCells(0).RowIndex).Cells("Id").Value
            objdataview.Sort = "HolidayId"
            ControllerHolidayManagement.DeleteControllerHoliday(intHoliday, objError)

            ' An empty message means success; any text is shown and no controller update follows.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Holiday Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloads objdataview, so the loop below reads the holidays as they are after the
                ' delete.
                PopulateDatagrid()
                '----------- populate all controller add Holiday ------------
                Dim objControllerList As New ArrayList
                ControllerManagement.GetControllerList(objControllerList, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim i As Integer
                i = 0
                Dim j As Integer
                j = 0
                Dim intCount As Integer
                intCount = 0
                Dim command As String
                command = ""
                Dim commandHeader As String
                commandHeader = ""
                Dim commandBody As String
                commandBody = ""
                Dim commandFull As String
                commandFull = ""
                commandHeader = "data update holiday "
                ' Appends one line per remaining holiday and steps over a row whose HolidayId
                ' equals the deleted Id. Loop is 1 for an annual holiday and 2 otherwise, so a row
                ' with IsAnnualCycle True and HolidayType 3 gives "Holiday=" plus the yyyyMMdd
                ' date, a tab, "HolidayType=3", a tab, then "Loop=1".
                While i < objdataview.Count
                    If objdataview.Item(i).Item("HolidayId") = intHoliday Then
                        i = i + 1
                    End If
                    If objdataview.Item(i).Item("IsAnnualCycle") = True Then
                        intCount = 1
                    Else
                        intCount = 2
                    End If

                    commandBody = commandBody & "Holiday=" & CDate(objdataview.Item(i).Item("HolidayDate")).ToString("yyyyMMdd") & vbTab & "HolidayType=" & objdataview.Item(i).Item("HolidayType") & vbTab & "Loop=" & intCount & vbNewLine

                    i = i + 1
                End While
                ' The header is prepended once, ahead of all the holiday lines.
                commandFull = commandHeader & commandBody

                command = command & commandFull
                ' Reset so the message checked below comes only from the send.
                objError = New ErrorObj
                ObjControllerCommand.ControllerCommandContent = command
                ' Sends the whole rebuilt holiday list, not only the deleted entry.
                ControllerCommandManagement.DeleteHolidayControllerCommand(ObjControllerCommand, objControllerList, objError)

                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

#Region "Procedure"

    Private Sub PopulateDatagrid()
        ' A fresh error object keeps a message from an earlier call from reading as a failure
        ' here.
        objError = New ErrorObj
        ControllerHolidayManagement.GetControllerHolidays(objdataview, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_Holiday.DataSource = objdataview
            lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
            ' With no rows, Edit and Delete are disabled because both read SelectedCells(0).
            If objdataview.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True
            End If
        End If
    End Sub

#End Region

End Class
