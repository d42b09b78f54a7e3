' A form that adds or edits one controller holiday, saves it through ControllerHolidayManagement,
' then rebuilds a single "data update holiday" command that lists every stored holiday and queues
' it for the controller list. On load, the fixed type list is bound before any details are loaded,
' so the saved type id can be selected. Save copies the controls into objHoliday and picks add or
' update by whether HolidayId is zero. On success it sets IsDirty and Main.LastAddedId, builds the
' command, and closes.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports System
Imports System.Data
Imports System.Windows.Forms

Public Class frmControllerHolidayDetails
    Dim ObjError As New ErrorObj
    Public IsDirty As Boolean = False
    Private flag As Boolean = False
    Public objHoliday As New ControllerHoliday
    Dim objdataview As New DataView
    Dim InsertHolidayCommand As String = ""
    Dim ObjControllerCommand As New ControllerCommand

    ''' <summary>
    ''' The type list must be bound before LoadDetails sets SelectedValue. A nonzero HolidayId means
    ''' edit mode.
    ''' </summary>
    Private Sub frmHolidayDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadHolidayType()
        If objHoliday.HolidayId <> 0 Then
            btn_save.Text = "Save"
            LoadDetails()
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' A fresh ErrorObj keeps a message from an earlier failed attempt from being read as a new
        ' failure.
        ObjError = New ErrorObj
        objHoliday.HolidayName = Trim(txt_HolidayName.Text)
        objHoliday.HolidayTypeId = CInt(drp_HolidayType.SelectedValue)
        objHoliday.HolidayDate = dtp_HolidayDate.Value.ToString("yyyy-MM-dd")
        ' CheckState is assigned as is, so an unchecked box gives 0 and a checked box gives 1.
        objHoliday.IsAnnualCycle = chk_IsAnnualCycle.CheckState
        objHoliday.HolidayType = drp_HolidayType.Text

        If objHoliday.HolidayId = 0 Then       'Add Mode 
            ControllerHolidayManagement.AddControllerHoliday(objHoliday, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Else
                MessageBox.Show("Holiday Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objHoliday.HolidayId
                ' The command is built after the record is saved, so its listing includes this
                ' holiday. Failures inside are only shown in message boxes, and the form still
                ' closes.
                HolidayCommandForAddAndEdit(objHoliday, ObjError)
                Me.Close()
            End If
        Else      'Update Mode
            ControllerHolidayManagement.UpdateControllerHoliday(objHoliday, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Else
                MessageBox.Show("Holiday Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objHoliday.HolidayId
                HolidayCommandForAddAndEdit(objHoliday, ObjError)
                Me.Close()
            End If
        End If

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub HolidayCommandForAddAndEdit(ByVal objHoliday As ControllerHoliday, ByVal ObjError As ErrorObj)
        ' Reassigning the ByVal parameter means the caller's ErrorObj never receives errors raised
        ' here.
        ObjError = New ErrorObj

        Dim strCmd As String = ""
        Dim objControllerList As New ArrayList
        ' This local DataView hides the form-level field of the same name.
        Dim objdataview As New DataView
        ControllerHolidayManagement.GetControllerHolidays(objdataview, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        Dim i As Integer = 0
        Dim Loop1 As Integer = 0
        ''Insert Command to the controller
        For i = 0 To objdataview.Count - 1
            ' An annual holiday gets Loop=1 and any other holiday gets Loop=2. For example, an
            ' annual row with type 2 adds "Holiday=yyyyMMdd", a tab, "HolidayType=2", a tab,
            ' "Loop=1" and then CRLF.
            If objdataview(i)("IsAnnualCycle") = True Then
                Loop1 = 1
            Else
                Loop1 = 2
            End If
            strCmd = strCmd & "Holiday=" & CDate(objdataview(i)("HolidayDate")).ToString("yyyyMMdd") & vbTab & "HolidayType=" & objdataview(i)("HolidayTypeId") & vbTab & "Loop=" & Loop1 & vbCrLf
        Next
        ' The full list is resent every time rather than only the changed holiday. With no stored
        ' holidays, only the prefix is sent.
        InsertHolidayCommand = "data update holiday " & strCmd

        'Fill the Controller List
        ControllerManagement.GetControllerList(objControllerList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        ObjError = New ErrorObj
        ' The same form-level command object is reused for each save.
        ObjControllerCommand.ControllerCommandContent = InsertHolidayCommand

        ControllerCommandManagement.AddHolidayControllerCommand(ObjControllerCommand, objControllerList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If

    End Sub
    ''' <summary>
    ''' objHoliday is filled in place by its HolidayId, and the controls are updated only when no
    ''' error comes back.
    ''' </summary>
    Private Sub LoadDetails()
        Dim ObjError As New ErrorObj
        ControllerHolidayManagement.GetControllerHolidayDetailsById(objHoliday, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Else
            txt_HolidayName.Text = objHoliday.HolidayName
            drp_HolidayType.SelectedValue = objHoliday.HolidayTypeId
            chk_IsAnnualCycle.Checked = objHoliday.IsAnnualCycle
            If objHoliday.HolidayDate IsNot Nothing Then
                ' Formatting as "dd MMM yyyy" and parsing back drops any time of day, using the
                ' current culture both ways.
                dtp_HolidayDate.Value = CDate(CDate(objHoliday.HolidayDate).ToString("dd MMM yyyy"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three types are fixed, with ids 1 to 3 held as strings, and CInt in the save handler
    ''' turns the selected id back into a number.
    ''' </summary>
    Private Sub LoadHolidayType()
        Dim objDataSet As New System.Data.DataTable
        objDataSet.Columns.Add("Id")
        objDataSet.Columns.Add("Name")
        objDataSet.Rows.Add("1", "HolidayType1")
        objDataSet.Rows.Add("2", "HolidayType2")
        objDataSet.Rows.Add("3", "HolidayType3")

        drp_HolidayType.DataSource = objDataSet
        drp_HolidayType.DisplayMember = "Name"
        drp_HolidayType.ValueMember = "Id"
    End Sub

End Class
