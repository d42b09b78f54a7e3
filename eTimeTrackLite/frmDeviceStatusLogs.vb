' A Windows form that lists device status log records filtered by date range, device and status,
' and exports the grid to CSV. Load fills the device list, sets the status filter to "All", then
' raises a flag and fills the grid. After that, every filter change calls PopulateDatagrid, which
' rebuilds the shared FilterExpression string and asks the library for a matching DataView. Export
' copies the grid's visible columns into a DataTable and writes it as comma-separated text to a
' folder the user picks.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports System.IO
Imports System.Data.Common
Imports System.Drawing.Text
Imports System.Text

Public Class frmDeviceStatusLogs
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Load has bound the lists, so the SelectedIndexChanged handlers that fire
    ''' during LoadDevice and while the status is set to "All" do not query with half-built filters.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    Private Sub frmDeviceStatusLogs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDevice()
        drp_status.SelectedItem = "All"
        Dg_Devices.AutoGenerateColumns = False
        ' Set just before the call so that this first PopulateDatagrid actually runs the query.
        InitialgridCallFlag = True
        PopulateDatagrid()
    End Sub
    Private Sub PopulateDatagrid()
        If InitialgridCallFlag = True Then
            ' The filter builders append to this field with += and &=, so it must be emptied first
            ' or conditions from earlier calls would pile up.
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()
            Dim objInst As New DataView
            Dim ErrObj As Object = New ErrorObj
            eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceStatusLogsWithFilterExpression(objInst, FilterExpression, ErrObj)
            Dim val As Integer = 0
            ' ErrObj is late-bound; the library signals failure by a non-empty Message, and the
            ' grid keeps its previous data.
            If ErrObj.Message <> "" Then
                MessageBox.Show(CStr(ErrObj.Message), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dg_Devices.DataSource = objInst
            lbl_TotalRecords.Text = "Total Records: " & objInst.Count
        End If
    End Sub
    Private Sub LoadDevice()
        'Loading Devices list to filters
        Dim Temp_array As New ArrayList
        Dim ErrObj As New ErrorObj
        Dim allRecord As New RecordList
        ' Id 0 marks "no device filter"; GenerateFilterExpression skips the device condition when
        ' this entry is selected.
        allRecord.Id = 0
        allRecord.Name = "All"
        Temp_array.Add(allRecord)
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceNamesList(Temp_array, ErrObj)
        If Not ErrObj.Message = "" Then
            MessageBox.Show(ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Temp_array.Count > 0 Then
            drp_Devicename.DataSource = Temp_array
            drp_Devicename.ValueMember = "Id"
            drp_Devicename.DisplayMember = "Name"
        End If

    End Sub
    Private Sub DateWiseFilterExpression()
        'Comparing Search From date & search To date
        If CDate(dtp_FromDate.Text).ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text).ToString("yyyy-MM-dd") Then
            ' The message only warns, and the filter is still built, so a reversed range matches
            ' no rows and the grid shows zero records.
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Uses #...# date literals; the From bound starts at midnight and the To bound ends at
        ' 23:59:59, so both end days are fully included. Each clause ends in "And" so that a later
        ' condition can follow it.
        FilterExpression += " LastDeviceStatusOn >= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & " 00:00 # And "
        FilterExpression += " LastDeviceStatusOn <= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & " 23:59:59 # and "
    End Sub
    Public Function GenerateFilterExpression() As String
        'MakeFilter Search Criteria using From and To Dates
        DateWiseFilterExpression()
        'Adding Search Device Name Condition
        If drp_Devicename.SelectedValue <> 0 Then
            ' For example, device Id 3 with status "offline" gives "... Devices.DeviceId=3 and
            ' DeviceStatus = 'offline' And DeviceStatusId >0".
            FilterExpression = FilterExpression & " Devices.DeviceId=" & drp_Devicename.SelectedValue & " and "
        End If
        If Not drp_status.Text = "All" Then
            FilterExpression &= " DeviceStatus = '" & drp_status.Text & "' And "
        End If
        ' Always appended last, so the trailing "and" left by the earlier clauses is completed
        ' into valid syntax.
        FilterExpression += " DeviceStatusId >0 "
        Return FilterExpression
    End Function
    Private Sub Dg_Devices_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles Dg_Devices.CellFormatting
        Dim row_Id As Integer = e.RowIndex
        ' Only a status exactly equal to "online" (case-sensitive string compare) turns the row
        ' red; every other value, including empty, turns it green.
        If (CStr(Dg_Devices.Rows(row_Id).Cells("DeviceStatus").Value) = "online") Then
            Dg_Devices.Rows(row_Id).DefaultCellStyle.ForeColor = Color.Red
            Dg_Devices.Rows(row_Id).DefaultCellStyle.SelectionForeColor = Color.Red
        Else
            Dg_Devices.Rows(row_Id).DefaultCellStyle.ForeColor = Color.Green
            Dg_Devices.Rows(row_Id).DefaultCellStyle.SelectionForeColor = Color.Green
        End If
    End Sub

    Private Sub dtp_FromDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_FromDate.CloseUp
        PopulateDatagrid()
    End Sub

    Private Sub dtp_ToDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_ToDate.CloseUp
        PopulateDatagrid()
    End Sub

    Private Sub drp_Devicename_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Devicename.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Export.Click
        Dim filename As String = ""
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Not fbd.SelectedPath = "" Then
                ' The chosen folder becomes the base path that the file name is appended to
                ' further down.
                filename = fbd.SelectedPath
            End If
            Dim i As Integer
            Dim datatable_obj As New DataTable
            Dim DataColumn As DataColumn
            ' Copies only the visible grid columns and keys them by the grid column Name, so the
            ' row loop below can match cells through Columns.Contains.
            For i = 0 To Dg_Devices.ColumnCount - 1
                If Dg_Devices.Columns.Item(i).Visible = True Then
                    DataColumn = New DataColumn()
                    DataColumn.Caption = Dg_Devices.Columns.Item(i).HeaderText
                    DataColumn.ColumnName = Dg_Devices.Columns.Item(i).Name
                    datatable_obj.Columns.Add(DataColumn)
                End If
            Next i
            Dim j As Integer
            For i = 0 To Dg_Devices.RowCount - 1
                Dim row As DataRow
                row = datatable_obj.NewRow()
                For j = 0 To Dg_Devices.Columns.Count - 1
                    If datatable_obj.Columns.Contains(Dg_Devices.Columns(j).Name) Then
                        ' Cell values are stored as strings, so Export writes each of them quoted.
                        row(Dg_Devices.Columns(j).Name) = CStr(Dg_Devices.Rows(i).Cells(j).Value)
                    End If
                Next

                datatable_obj.Rows.Add(row)
            Next
            ' The file name carries the From and To dates as yyyyMMdd. Exporting the same range
            ' again hits File.Exists and asks before replacing.
            filename = filename & "\DeviceLogStatus_ " & dtp_FromDate.Value.ToString("yyyyMMdd") & "_" & dtp_ToDate.Value.ToString("yyyyMMdd") & ".csv"
            If File.Exists(filename) Then
                If MessageBox.Show("File Already exists.Do you want to replace?", "Export", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    Export(filename, datatable_obj)
                    MessageBox.Show("Device Log Status Details Exported Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                Export(filename, datatable_obj)
                MessageBox.Show("Device Log Status Details Exported Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
    Public Sub Export(ByVal path As String, ByVal table As DataTable)
        ' Passing False truncates any existing file; the text is written in the system default
        ' encoding.
        Dim writer As StreamWriter = New StreamWriter(path, False, System.Text.Encoding.Default)
        Dim sep As String = ""
        For Each column As DataColumn In table.Columns
            writer.Write(sep)
            writer.Write(column.ColumnName)
            ' The separator becomes a comma only after the first column, so no line starts with
            ' one.
            sep = ","
        Next
        writer.WriteLine()
        For Each row As DataRow In table.Rows
            sep = ""
            For Each o As Object In row.ItemArray
                writer.Write(sep)
                If TypeOf (o) Is String Then
                    ' Strings are wrapped in quotes with inner quotes doubled, so ab"c is written
                    ' as "ab""c". Other values, such as DBNull, are written unquoted.
                    writer.Write("""" & CStr(o).Replace("""", """""") & """")
                Else
                    writer.Write(o)
                End If
                sep = ","
            Next
            writer.WriteLine()
        Next
        ' Closing flushes the buffered text; before this point the file may be incomplete.
        writer.Close()
    End Sub
End Class
