' Lets the user choose one of ten finger slots and a sensor version, then opens the sensor
' registration dialog with these and the employee details. The form's outcome is left in
' RegisteredFID for the caller. It keeps the chosen slot only when the dialog reports success, and
' is reset to -1 after a failed attempt or a close without success. LoadFingerPrintId runs on Load
' so the slot list is bound before Save reads it.
Imports eTimeTrackLiteLibrary.BOGlobals
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Employees

Public Class frmRegisterNewFingerPrint

    ''' <summary>
    ''' -1 means no finger was registered, and callers read this after the form closes.
    ''' </summary>
    Public RegisteredFID As Integer = -1

    Public EmpName As String = ""
    Public EmpCode As String = ""
    Public ExistsRegisterFID As String

    Dim IsFingerRegisteredSuccessfully As Boolean = False
    Public EmployeeId As Integer

    Private Sub frmRegisterNewFingerPrint_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cmVersion.SelectedIndex = 0
        Call LoadFingerPrintId()
    End Sub

    Private Sub btn_Save_Click(sender As System.Object, e As System.EventArgs) Handles btn_Save.Click
        ' SelectedValue is the bound RecordList Id, so picking "Finger Print 1" gives 0 and
        ' "Finger Print 10" gives 9.
        RegisteredFID = drp_FingerPrintId.SelectedValue
        Dim FPEmployee As New frmRegisterEmployeeFingerPrintFromSensor()
        FPEmployee.RegisterFID = RegisteredFID
        FPEmployee.EmpName = Me.EmpName
        FPEmployee.EmpCode = Me.EmpCode
        FPEmployee.EmployeeId = EmployeeId
        FPEmployee.ExistsRegisterFID = ExistsRegisterFID
        FPEmployee.FPVersion = cmVersion.Text
        FPEmployee.ShowDialog()

        ' The result is read before Dispose releases the dialog.
        IsFingerRegisteredSuccessfully = FPEmployee.IsFingerRegisteredSuccessfully
        FPEmployee.Dispose()

        If IsFingerRegisteredSuccessfully Then
            Me.Close()
        Else
            RegisteredFID = -1
        End If
    End Sub

    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        ' A successful registration keeps its FID, and any other exit reports -1.
        If IsFingerRegisteredSuccessfully = False Then
            RegisteredFID = -1
        End If
        Me.Close()
    End Sub


    Public Sub LoadFingerPrintId()

        Dim tmpArray() As Integer = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9}
        Dim FingerIdsNames() As String = {"Finger Print 1", "Finger Print 2", "Finger Print 3", "Finger Print 4", "Finger Print 5", "Finger Print 6", "Finger Print 7", "Finger Print 8", "Finger Print 9", "Finger Print 10"}

        Dim i As Integer = Nothing
        Dim DrpArrList As ArrayList
        Dim tmpRecList As RecordList

        DrpArrList = New ArrayList

        ' Pairs zero-based ids with one-based display names, giving ten entries.
        For i = 0 To tmpArray.Length - 1
            tmpRecList = New RecordList
            tmpRecList.Id = tmpArray(i)
            tmpRecList.Name = FingerIdsNames(i)
            DrpArrList.Add(tmpRecList)
        Next

        drp_FingerPrintId.DataSource = DrpArrList
        drp_FingerPrintId.ValueMember = "Id"
        drp_FingerPrintId.DisplayMember = "Name"

    End Sub


End Class
