' Exports approved attendance punches for a chosen date range to text files whose line layout the
' user builds on this form from nine ordered field rows, each with a format pattern or width, plus
' a separator, a file-name date pattern, a prefix and an extension. On load the stored layout is
' fetched into shared setting variables and copied into the controls. Changing a row's field
' choice rebuilds that row's Format box and shows or hides the direction symbol controls. Saving
' writes the controls back through DeviceManagement and re-reads the settings. LoadLogRecords then
' walks the punches staff by staff and day by day. UploadLogToText and CreateFinalFormat turn each
' punch into one line, appended to its dated file under a Logs folder unless that file already
' holds an identical line.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Public Class frmCustomFormatLogs
    Public DF1, DF2, DF3, DF4, DF5 As String


    'for Exporting 
    Dim FinalFormat As String
    Dim FinalFormatwithValue As String
    ''' <summary>
    ''' Text placed after every field by CreateFinalFormat. UploadLogToText sets it from the saved
    ''' separator name, and a name it does not recognise leaves the previous value in place.
    ''' </summary>
    Dim FieldSeparator As String = ""
    Dim FormatedStaffCode As String
    Dim FormatedDevice As String
    Dim FormatedDeviceID As String
    Dim FormatedDirection As String
    Dim FormatedTimeInMinute As String
    Dim Direction_DataFieldSequenceNo As Integer
    Dim EmpCode_DataFieldSequenceNo As Integer
    Dim DirectionCount As Integer
    Dim LastDirectionFlag As Boolean = True
    Dim TableFieldString As String
    Dim TableFieldFormatstring As String
    Dim TableFieldvalue As String
    Dim FinalTableFieldvalue As String
    Dim TableFieldvalueForAccess As String
    ''' <summary>
    ''' The line actually written: FinalFormat with its trailing comma cut off when the separator is
    ''' Comma, otherwise FinalFormat unchanged.
    ''' </summary>
    Dim FinalFileFormat As String
    Dim LogCount As Integer
    ''' <summary>
    ''' Count of punches handled so far for the current staff member. LoadLogRecords resets it for
    ''' each staff member, and UploadLogToText lowers it again when a duplicate line is skipped. Its
    ''' parity picks the In or Out flag used by AlternateInOut rows.
    ''' </summary>
    Public j As Integer

    ''' <summary>
    ''' Passes the format-setting variables to GetLogRecordsFormatSettings and then fills the
    ''' controls from those same variables. The fill runs even when error text was shown, so the
    ''' form then shows whatever the variables already held.
    ''' </summary>
    Private Sub frm_Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objErrorObj As New Common.ErrorObj

        DeviceManagement.GetLogRecordsFormatSettings(CheckStatus, FileName, PrefixFileName, FileExtension, Separator, DataField1, _
                                                     DataField2, DataField3, DataField4, DataField5, _
                                                     DataField6, DataField7, DataField8, DataField9, Format1, _
                                                     Format2, Format3, Format4, Format5, Format6, Format7, Format8, Format9, lbl1, Lbl2, InDir, OutDir, BreakIn, BreakOut, SqlStatus, MSAccessStatus, OracleStatus, objErrorObj)
        If objErrorObj.Message <> "" Then
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        LoadUploadLogToTxtFileSettings()


    End Sub

    Private Sub frm_Settings_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    ''' <summary>
    ''' Copies the setting variables into the controls. Field names are assigned before formats. If
    ''' assigning a name selects a list item, the row's SelectedIndexChanged handler runs
    ''' Control_Formatting and resets that row's Format list and defaults. The later format, symbol
    ''' and break assignments then put the saved values back on top, so this order matters.
    ''' </summary>
    Sub LoadUploadLogToTxtFileSettings()
        Dim Flag As Boolean = False


        drp_FileNameFormat.Text = FileName
        If PrefixFileName <> "" Then
            txt_prefixText.Text = PrefixFileName
            chk_PrefixText.Checked = True
        End If
        txt_FileExtension.Text = FileExtension
        drp_FieldSeperartor.Text = Separator
        drp_DataFieldNo1.Text = DataField1
        drp_DataFieldNo2.Text = DataField2
        drp_DataFieldNo3.Text = DataField3
        drp_DataFieldNo4.Text = DataField4
        drp_DataFieldNo5.Text = DataField5
        drp_DataFieldNo6.Text = DataField6
        drp_DataFieldNo7.Text = DataField7
        drp_DataFieldNo8.Text = DataField8
        drp_DataFieldNo9.Text = DataField9
        drp_Format1.Text = Format1
        drp_Format2.Text = Format2
        drp_Format3.Text = Format3
        drp_Format4.Text = Format4
        drp_Format5.Text = Format5
        drp_Format6.Text = Format6
        drp_Format7.Text = Format7
        drp_Format8.Text = Format8
        drp_Format9.Text = Format9
        ' lbl1 holds the Out Dir label name that SaveDataToDB stored. Only the row whose label
        ' name matches shows its out symbol box with OutDir, and Flag records that such a row was
        ' found.
        If lbl1 = "lbl_Out_Dir1" Then
            Flag = True
            lbl_Out_Dir1.Visible = True
            txt_OutDirSymbol1.Visible = True
            txt_OutDirSymbol1.Text = OutDir
        ElseIf lbl1 = "lbl_Out_Dir2" Then
            Flag = True
            lbl_Out_Dir2.Visible = True
            txt_OutDirSymbol2.Visible = True
            txt_OutDirSymbol2.Text = OutDir
        ElseIf lbl1 = "lbl_Out_Dir3" Then
            lbl_Out_Dir3.Visible = True
            Flag = True
            txt_OutDirSymbol3.Visible = True
            txt_OutDirSymbol3.Text = OutDir
        ElseIf lbl1 = "lbl_Out_Dir4" Then
            lbl_Out_Dir4.Visible = True
            Flag = True
            txt_OutDirSymbol4.Visible = True
            txt_OutDirSymbol4.Text = OutDir
        ElseIf lbl1 = "lbl_Out_Dir5" Then
            lbl_Out_Dir5.Visible = True
            Flag = True
            txt_OutDirSymbol5.Visible = True
            txt_OutDirSymbol5.Text = OutDir
        ElseIf lbl1 = "lbl_Out_Dir6" Then
            lbl_Out_Dir6.Visible = True
            Flag = True
            txt_OutDirSymbol6.Visible = True
            txt_OutDirSymbol6.Text = OutDir
        ElseIf lbl1 = "lbl_Out_Dir7" Then
            lbl_Out_Dir7.Visible = True
            Flag = True
            txt_OutDirSymbol7.Visible = True
            txt_OutDirSymbol7.Text = OutDir
        ElseIf lbl1 = "lbl_Out_Dir8" Then
            lbl_Out_Dir8.Visible = True
            Flag = True
            txt_OutDirSymbol8.Visible = True
            txt_OutDirSymbol8.Text = OutDir
        ElseIf lbl1 = "lbl_Out_Dir9" Then
            lbl_Out_Dir9.Visible = True
            Flag = True
            txt_OutDirSymbol9.Visible = True
            txt_OutDirSymbol9.Text = OutDir
        End If
        ' The break symbol controls are shared by all rows and are shown and filled only when a
        ' saved direction row was matched above.
        If Flag = True Then
            AdditionalDirection.Visible = True
            AdditionalDirection.Enabled = True
            lbl_AdditionalDirectionField.Visible = True
            lbl_BreakIn.Visible = True
            lbl_BreakOut.Visible = True
            lbl_BreakIn.Enabled = True
            lbl_BreakOut.Enabled = True
            txt_BreakIn.Visible = True
            txt_BreakOut.Visible = True
            txt_BreakIn.Text = BreakIn
            txt_BreakOut.Text = BreakOut
        End If

    End Sub

    ''' <summary>
    ''' Comparing the dates after a round trip through yyyy-MM-dd drops the pickers' time of day, so
    ''' equal days pass. The export relies on the order save, re-read, export. UploadLogToText and
    ''' CreateFinalFormat read the setting variables rather than the controls, so the re-read is
    ''' what makes the just-saved layout apply to this export.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        If CDate(dtp_FromDate.Value.ToString("yyyy-MM-dd")) > CDate(dtp_Todate.Value.ToString("yyyy-MM-dd")) Then
            MessageBox.Show("FromDate Should be less than ToDate.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            ' A path is required here because ExportToFile builds the Logs folder and file paths
            ' from this text.
            If Trim(txt_filepath.Text) = "" Then
                MessageBox.Show("Please Specify File Path.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim objErrorObj As Common.ErrorObj = New Common.ErrorObj
                SaveDataToDB(objErrorObj)
                If objErrorObj.Message = "" Then
                    DeviceManagement.GetLogRecordsFormatSettings(CheckStatus, FileName, PrefixFileName, FileExtension, Separator, DataField1, _
                                                          DataField2, DataField3, DataField4, DataField5, _
                                                          DataField6, DataField7, DataField8, DataField9, Format1, _
                                                          Format2, Format3, Format4, Format5, Format6, Format7, Format8, Format9, lbl1, Lbl2, InDir, OutDir, BreakIn, BreakOut, SqlStatus, MSAccessStatus, OracleStatus, objErrorObj)
                    ' Reached only when saving reported no error text.
                    LoadLogRecords()

                Else
                    MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds a FormatSettings object from the current control values and hands it to
    ''' DeviceManagement.SaveFormatSettings, which reports problems through objErrorObj for the
    ''' caller to show. The prefix text is saved even when the prefix check box is cleared, since
    ''' only the text box contents are read.
    ''' </summary>
    Private Sub SaveDataToDB(ByRef objErrorObj As Common.ErrorObj)
        Dim objFormatSettings As New Master.FormatSettings
        objFormatSettings.UploadlogToTxtFile = chk_UploadLogRecordtoTextFile.Checked
        objFormatSettings.FileName = drp_FileNameFormat.Text
        objFormatSettings.PrefixFileName = txt_prefixText.Text
        objFormatSettings.FileExtenstion = txt_FileExtension.Text
        objFormatSettings.FieldSeperator = drp_FieldSeperartor.Text
        objFormatSettings.Field_1_Name = drp_DataFieldNo1.Text
        objFormatSettings.Field_2_Name = drp_DataFieldNo2.Text
        objFormatSettings.Field_3_Name = drp_DataFieldNo3.Text
        objFormatSettings.Field_4_Name = drp_DataFieldNo4.Text
        objFormatSettings.Field_5_Name = drp_DataFieldNo5.Text
        objFormatSettings.Field_6_Name = drp_DataFieldNo6.Text
        objFormatSettings.Field_7_Name = drp_DataFieldNo7.Text
        objFormatSettings.Field_8_Name = drp_DataFieldNo8.Text
        objFormatSettings.Field_9_Name = drp_DataFieldNo9.Text
        objFormatSettings.Field_1_Format = drp_Format1.Text
        objFormatSettings.Field_2_Format = drp_Format2.Text
        objFormatSettings.Field_3_Format = drp_Format3.Text
        objFormatSettings.Field_4_Format = drp_Format4.Text
        objFormatSettings.Field_5_Format = drp_Format5.Text
        objFormatSettings.Field_6_Format = drp_Format6.Text
        objFormatSettings.Field_7_Format = drp_Format7.Text
        objFormatSettings.Field_8_Format = drp_Format8.Text
        objFormatSettings.Field_9_Format = drp_Format9.Text
        ' The first row, checked in order from 1 to 9, whose Out Dir label is visible supplies
        ' both symbols. The in symbol is the text typed into that row's Format box, and the out
        ' symbol is its Out Dir box.
        If lbl_Out_Dir1.Visible = True Then
            objFormatSettings.Out_Dir_lbl_Name = "lbl_Out_Dir1"
            objFormatSettings.Out_Dir_txtBox_name = "txt_OutDirSymbol1"
            objFormatSettings.Out_Dir_txtbox_Value = txt_OutDirSymbol1.Text
            objFormatSettings.In_Dir_txtbox_Value = drp_Format1.Text
        ElseIf lbl_Out_Dir2.Visible = True Then
            objFormatSettings.Out_Dir_lbl_Name = "lbl_Out_Dir2"
            objFormatSettings.Out_Dir_txtBox_name = "txt_OutDirSymbol2"
            objFormatSettings.Out_Dir_txtbox_Value = txt_OutDirSymbol2.Text
            objFormatSettings.In_Dir_txtbox_Value = drp_Format2.Text
        ElseIf lbl_Out_Dir3.Visible = True Then
            objFormatSettings.Out_Dir_lbl_Name = "lbl_Out_Dir3"
            objFormatSettings.Out_Dir_txtBox_name = "txt_OutDirSymbol3"
            objFormatSettings.Out_Dir_txtbox_Value = txt_OutDirSymbol3.Text
            objFormatSettings.In_Dir_txtbox_Value = drp_Format3.Text
        ElseIf lbl_Out_Dir4.Visible = True Then
            objFormatSettings.Out_Dir_lbl_Name = "lbl_Out_Dir4"
            objFormatSettings.Out_Dir_txtBox_name = "txt_OutDirSymbol4"
            objFormatSettings.Out_Dir_txtbox_Value = txt_OutDirSymbol4.Text
            objFormatSettings.In_Dir_txtbox_Value = drp_Format4.Text
        ElseIf lbl_Out_Dir5.Visible = True Then
            objFormatSettings.Out_Dir_lbl_Name = "lbl_Out_Dir5"
            objFormatSettings.Out_Dir_txtBox_name = "txt_OutDirSymbol5"
            objFormatSettings.Out_Dir_txtbox_Value = txt_OutDirSymbol5.Text
            objFormatSettings.In_Dir_txtbox_Value = drp_Format5.Text
        ElseIf lbl_Out_Dir6.Visible = True Then
            objFormatSettings.Out_Dir_lbl_Name = "lbl_Out_Dir6"
            objFormatSettings.Out_Dir_txtBox_name = "txt_OutDirSymbol6"
            objFormatSettings.Out_Dir_txtbox_Value = txt_OutDirSymbol6.Text
            objFormatSettings.In_Dir_txtbox_Value = drp_Format6.Text
        ElseIf lbl_Out_Dir7.Visible = True Then
            objFormatSettings.Out_Dir_lbl_Name = "lbl_Out_Dir7"
            objFormatSettings.Out_Dir_txtBox_name = "txt_OutDirSymbol7"
            objFormatSettings.Out_Dir_txtbox_Value = txt_OutDirSymbol7.Text
            objFormatSettings.In_Dir_txtbox_Value = drp_Format7.Text
        ElseIf lbl_Out_Dir8.Visible = True Then
            objFormatSettings.Out_Dir_lbl_Name = "lbl_Out_Dir8"
            objFormatSettings.Out_Dir_txtBox_name = "txt_OutDirSymbol8"
            objFormatSettings.Out_Dir_txtbox_Value = txt_OutDirSymbol8.Text
            objFormatSettings.In_Dir_txtbox_Value = drp_Format8.Text
        ElseIf lbl_Out_Dir9.Visible = True Then
            objFormatSettings.Out_Dir_lbl_Name = "lbl_Out_Dir9"
            objFormatSettings.Out_Dir_txtBox_name = "txt_OutDirSymbol9"
            objFormatSettings.Out_Dir_txtbox_Value = txt_OutDirSymbol9.Text
            objFormatSettings.In_Dir_txtbox_Value = drp_Format9.Text
        End If
        ' The break symbols are assigned only while the break labels are visible, that is after a
        ' Direction or AlternateInOut row has shown them. Otherwise these two properties are left
        ' unassigned.
        If lbl_BreakIn.Visible = True Then
            objFormatSettings.BreakIn_txtbx_value = txt_BreakIn.Text
            objFormatSettings.BreakOut_txtbx_value = txt_BreakOut.Text
        End If


        DeviceManagement.SaveFormatSettings(objFormatSettings, objErrorObj)
        objFormatSettings = Nothing
    End Sub

    ''' <summary>
    ''' Each of the nine field rows sends its change to Control_Formatting together with its own row
    ''' number, Format box, Format label and out-direction label and box.
    ''' </summary>
    Private Sub drp_DataFieldsNo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DataFieldNo1.SelectedIndexChanged
        Control_Formatting(1, drp_DataFieldNo1, drp_Format1, lbl_Format1, lbl_Out_Dir1, txt_OutDirSymbol1)

    End Sub

    Private Sub drp_DataFieldNo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DataFieldNo2.SelectedIndexChanged
        Control_Formatting(2, drp_DataFieldNo2, drp_Format2, lbl_Format2, lbl_Out_Dir2, txt_OutDirSymbol2)
    End Sub

    Private Sub drp_DataFieldNo3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DataFieldNo3.SelectedIndexChanged
        Control_Formatting(3, drp_DataFieldNo3, drp_Format3, lbl_Format3, lbl_Out_Dir3, txt_OutDirSymbol3)
    End Sub

    Private Sub drp_DataFieldNo4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DataFieldNo4.SelectedIndexChanged
        Control_Formatting(4, drp_DataFieldNo4, drp_Format4, lbl_Format4, lbl_Out_Dir4, txt_OutDirSymbol4)
    End Sub

    Private Sub drp_DataFieldNo5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DataFieldNo5.SelectedIndexChanged
        Control_Formatting(5, drp_DataFieldNo5, drp_Format5, lbl_Format5, lbl_Out_Dir5, txt_OutDirSymbol5)
    End Sub

    Private Sub drp_DataFieldNo6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DataFieldNo6.SelectedIndexChanged
        Control_Formatting(6, drp_DataFieldNo6, drp_Format6, lbl_Format6, lbl_Out_Dir6, txt_OutDirSymbol6)
    End Sub

    Private Sub drp_DataFieldNo7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DataFieldNo7.SelectedIndexChanged
        Control_Formatting(7, drp_DataFieldNo7, drp_Format7, lbl_Format7, lbl_Out_Dir7, txt_OutDirSymbol7)
    End Sub

    Private Sub drp_DataFieldNo8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DataFieldNo8.SelectedIndexChanged
        Control_Formatting(8, drp_DataFieldNo8, drp_Format8, lbl_Format8, lbl_Out_Dir8, txt_OutDirSymbol8)
    End Sub
    Private Sub drp_DataFieldNo9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_DataFieldNo9.SelectedIndexChanged
        Control_Formatting(9, drp_DataFieldNo9, drp_Format9, lbl_Format9, lbl_Out_Dir9, txt_OutDirSymbol9)
    End Sub
    ''' <summary>
    ''' Reconfigures one row's Format box and labels to suit the field just chosen. Date, time and
    ''' date-time choices fill the box with .NET date format patterns that CreateFinalFormat later
    ''' passes to ToString. Code, device and minute fields offer widths 0 to 15, which become the
    ''' zero-padding length. Direction fields turn the box into a free-text In symbol and show the
    ''' out and break symbol boxes.
    ''' </summary>
    Sub Control_Formatting(ByVal SequenceNo As Integer, ByVal Feild1_drpList As ComboBox, ByRef Feild2_drpList As ComboBox, ByRef In_Direction_lbl As Label, ByRef Out_Direction_Lbl As Label, ByRef Out_Direction_TxtBox As TextBox)

        'for Date Field 
        If Trim(Feild1_drpList.Text) = "PUNCHDATE" Then
            MakeInvisble_OtherAdditional_Control(Out_Direction_Lbl, Out_Direction_TxtBox)
            MakeInvisible_Out_Direction(Out_Direction_Lbl, Out_Direction_TxtBox)
            In_Direction_lbl.Text = "Format"
            In_Direction_lbl.TextAlign = ContentAlignment.MiddleLeft
            Feild2_drpList.Items.Clear()
            Feild2_drpList.Text = ""
            Feild2_drpList.Items.Add("dd-MMM-yyyy")
            Feild2_drpList.Items.Add("ddMMyyyy")
            Feild2_drpList.Items.Add("dd-MM-yyyy")
            Feild2_drpList.Items.Add("ddMMyyyy")
            Feild2_drpList.Items.Add("dd-MM-yyyy")
            Feild2_drpList.Items.Add("dd/MM/yyyy")

            Feild2_drpList.Items.Add("dd-MMM-yy")
            Feild2_drpList.Items.Add("ddMMyy")
            Feild2_drpList.Items.Add("dd-MMM-yy")
            Feild2_drpList.Items.Add("ddMMMyy")
            Feild2_drpList.Items.Add("dd-MM-yy")
            Feild2_drpList.Items.Add("dd/MM/yy")
            Feild2_drpList.Items.Add("MMM-dd-yyyy")
            Feild2_drpList.Items.Add("MMMddyyyy")
            Feild2_drpList.Items.Add("MMddyyyy")
            Feild2_drpList.Items.Add("MMM-dd-yy")
            Feild2_drpList.Items.Add("MMMddyy")
            Feild2_drpList.Items.Add("MM-dd-yyyy")
            Feild2_drpList.Items.Add("MMddyy")
            Feild2_drpList.Items.Add("MM-dd-yy")
            Feild2_drpList.Items.Add("yyyyMMdd")
            Feild2_drpList.Items.Add("yyyy-MM-dd")
            Feild2_drpList.Items.Add("yyyy/MM/dd")
            Feild2_drpList.Items.Add("yyyy-MMM-dd")
            Feild2_drpList.Items.Add("yyyy-dd-MMM")
            Feild2_drpList.Items.Add("yyMMdd")
            Feild2_drpList.Items.Add("yy-MM-dd")
            Feild2_drpList.Items.Add("yy/MM/dd")
            Feild2_drpList.Items.Add("yy-MMM-dd")
            Feild2_drpList.Items.Add("yy-dd-MMM")
            ' DropDownList limits the row to the listed patterns, and selecting item 0 gives the
            ' row a default pattern.
            Feild2_drpList.DropDownStyle = ComboBoxStyle.DropDownList
            Feild2_drpList.Text = Feild2_drpList.Items.Item(0)
            'for Time Field
        ElseIf Trim(Feild1_drpList.Text) = "PUNCHTIME" Then
            ' Only this row's out-direction pair is hidden here. Unlike the date branch, the
            ' shared break controls are left as they are.
            MakeInvisible_Out_Direction(Out_Direction_Lbl, Out_Direction_TxtBox)
            In_Direction_lbl.Text = "Format"
            In_Direction_lbl.TextAlign = ContentAlignment.MiddleLeft
            Feild2_drpList.Text = ""
            Feild2_drpList.Items.Clear()
            Feild2_drpList.Items.Add("HHmm")
            Feild2_drpList.Items.Add("HHmmss")
            Feild2_drpList.Items.Add("HH:mm")
            Feild2_drpList.Items.Add("HH:mm:ss")
            Feild2_drpList.DropDownStyle = ComboBoxStyle.DropDownList
            Feild2_drpList.Text = Feild2_drpList.Items.Item(0)

            'for Date Time Field
        ElseIf Trim(Feild1_drpList.Text) = "Punch DateTime" Then
            MakeInvisble_OtherAdditional_Control(Out_Direction_Lbl, Out_Direction_TxtBox)
            MakeInvisible_Out_Direction(Out_Direction_Lbl, Out_Direction_TxtBox)
            In_Direction_lbl.Text = "Format"
            In_Direction_lbl.TextAlign = ContentAlignment.MiddleLeft
            Feild2_drpList.Items.Clear()
            Feild2_drpList.Text = ""
            Feild2_drpList.Items.Add("dd-MMM-yyyy HH:mm")
            Feild2_drpList.Items.Add("dd-MMM-yyyy HH:mm:ss")
            Feild2_drpList.Items.Add("ddMMyyyy HHmm")
            Feild2_drpList.Items.Add("ddMMyyyy HHmmss")
            Feild2_drpList.Items.Add("dd-MM-yyyy HH:mm")
            Feild2_drpList.Items.Add("dd-MM-yyyy HH:mm:ss")
            Feild2_drpList.Items.Add("dd/MM/yyyy HH:mm")
            Feild2_drpList.Items.Add("dd/MM/yyyy HH:mm:ss")
            Feild2_drpList.Items.Add("dd-MMM-yy HH:mm")
            Feild2_drpList.Items.Add("dd-MMM-yy HH:mm:ss")
            Feild2_drpList.Items.Add("ddMMyy HHmm")
            Feild2_drpList.Items.Add("ddMMyy HHmmss")
            Feild2_drpList.Items.Add("dd-MMM-yy HH:mm")
            Feild2_drpList.Items.Add("dd-MMM-yy HH:mm:ss")
            Feild2_drpList.Items.Add("dd-MM-yy HH:mm")
            Feild2_drpList.Items.Add("dd-MM-yy HH:mm:ss")
            Feild2_drpList.Items.Add("dd/MM/yy HH:mm")
            Feild2_drpList.Items.Add("dd/MM/yy HH:mm:ss")

            Feild2_drpList.Items.Add("MMM-dd-yyyy HH:mm")
            Feild2_drpList.Items.Add("MMM-dd-yyyy HH:mm:ss")
            Feild2_drpList.Items.Add("MMMddyyyy HHmm")
            Feild2_drpList.Items.Add("MMMddyyyy HHmmss")
            Feild2_drpList.Items.Add("MMM-dd-yy HH:mm")
            Feild2_drpList.Items.Add("MMM-dd-yy HH:mm:ss")
            Feild2_drpList.Items.Add("MMMddyy HHmm")
            Feild2_drpList.Items.Add("MMMddyy HHmmss")
            Feild2_drpList.Items.Add("MM-dd-yyyy HH:mm")
            Feild2_drpList.Items.Add("MM-dd-yyyy HH:mm:ss")
            Feild2_drpList.Items.Add("MMddyy HH:mm")
            Feild2_drpList.Items.Add("MMddyy HH:mm:ss")
            Feild2_drpList.Items.Add("MM-dd-yy HH:mm")
            Feild2_drpList.Items.Add("MM-dd-yy HH:mm:ss")

            Feild2_drpList.Items.Add("yyyyMMdd HHmm")
            Feild2_drpList.Items.Add("yyyyMMdd HHmmss")
            Feild2_drpList.Items.Add("yyyy-MM-dd HH:mm")
            Feild2_drpList.Items.Add("yyyy-MM-dd HH:mm:ss")
            Feild2_drpList.Items.Add("yyyy/MM/dd HH:mm")
            Feild2_drpList.Items.Add("yyyy/MM/dd HH:mm:ss")
            Feild2_drpList.Items.Add("yyyy-MMM-dd HH:mm")
            Feild2_drpList.Items.Add("yyyy-MMM-dd HH:mm:ss")
            Feild2_drpList.Items.Add("yyyy-dd-MMM HH:mm")
            Feild2_drpList.Items.Add("yyyy-dd-MMM HH:mm:ss")

            Feild2_drpList.Items.Add("yyMMdd HHmm")
            Feild2_drpList.Items.Add("yyMMdd HHmmss")
            Feild2_drpList.Items.Add("yy-MM-dd HH:mm")
            Feild2_drpList.Items.Add("yy-MM-dd HH:mm:ss")
            Feild2_drpList.Items.Add("yy/MM/dd HH:mm")
            Feild2_drpList.Items.Add("yy/MM/dd HH:mm:ss")
            Feild2_drpList.Items.Add("yy-MMM-dd HH:mm")
            Feild2_drpList.Items.Add("yy-MMM-dd HH:mm:ss")
            Feild2_drpList.Items.Add("yy-dd-MMM HH:mm")
            Feild2_drpList.Items.Add("yy-dd-MMM HH:mm:ss")
            ' DropDown, unlike the date and time lists, lets the user type a pattern that is not
            ' in the list. Whatever is typed is passed straight to ToString at export.
            Feild2_drpList.DropDownStyle = ComboBoxStyle.DropDown
            Feild2_drpList.Text = Feild2_drpList.Items.Item(0)


            'for Employee Code Field
        ElseIf Trim(Feild1_drpList.Text) = "Employee code" Or Trim(Feild1_drpList.Text) = "Employee Device Code" Then
            MakeInvisble_OtherAdditional_Control(Out_Direction_Lbl, Out_Direction_TxtBox)
            MakeInvisible_Out_Direction(Out_Direction_Lbl, Out_Direction_TxtBox)
            In_Direction_lbl.Text = "No of Char "
            In_Direction_lbl.TextAlign = ContentAlignment.MiddleLeft
            Feild2_drpList.Text = ""
            Feild2_drpList.Items.Clear()
            Dim i As Integer
            ' Widths 0 to 15 feed FormateStaffCode. For example, code 42 with width 5 is written
            ' as 00042, and width 0 leaves the value unpadded.
            For i = 0 To 15
                Feild2_drpList.Items.Add(i)
            Next
            Feild2_drpList.DropDownStyle = ComboBoxStyle.DropDownList
            Feild2_drpList.Text = Feild2_drpList.Items.Item(0)

            'for Device Name Field 
        ElseIf Trim(Feild1_drpList.Text) = "Device Name" Then
            MakeInvisble_OtherAdditional_Control(Out_Direction_Lbl, Out_Direction_TxtBox)
            MakeInvisible_Out_Direction(Out_Direction_Lbl, Out_Direction_TxtBox)
            In_Direction_lbl.Text = "No of Char "
            In_Direction_lbl.TextAlign = ContentAlignment.MiddleLeft
            Feild2_drpList.Text = ""
            Feild2_drpList.Items.Clear()
            Dim i As Integer
            For i = 0 To 15
                Feild2_drpList.Items.Add(i)
            Next
            Feild2_drpList.DropDownStyle = ComboBoxStyle.DropDownList
            Feild2_drpList.Text = Feild2_drpList.Items.Item(0)

            'for Device Id  
        ElseIf Trim(Feild1_drpList.Text) = "Device Id" Then
            MakeInvisble_OtherAdditional_Control(Out_Direction_Lbl, Out_Direction_TxtBox)
            MakeInvisible_Out_Direction(Out_Direction_Lbl, Out_Direction_TxtBox)
            In_Direction_lbl.Text = "No of Char "
            In_Direction_lbl.TextAlign = ContentAlignment.MiddleLeft
            Feild2_drpList.Text = ""
            Feild2_drpList.Items.Clear()
            Dim i As Integer
            For i = 0 To 15
                Feild2_drpList.Items.Add(i)
            Next
            Feild2_drpList.DropDownStyle = ComboBoxStyle.DropDownList
            Feild2_drpList.Text = Feild2_drpList.Items.Item(0)

            'for Time In Minutes  
        ElseIf Trim(Feild1_drpList.Text) = "Time In Minutes" Then
            MakeInvisble_OtherAdditional_Control(Out_Direction_Lbl, Out_Direction_TxtBox)
            MakeInvisible_Out_Direction(Out_Direction_Lbl, Out_Direction_TxtBox)
            In_Direction_lbl.Text = "No of Char "
            In_Direction_lbl.TextAlign = ContentAlignment.MiddleLeft
            Feild2_drpList.Text = ""
            Feild2_drpList.Items.Clear()
            Dim i As Integer
            For i = 0 To 15
                Feild2_drpList.Items.Add(i)
            Next
            Feild2_drpList.DropDownStyle = ComboBoxStyle.DropDownList
            Feild2_drpList.Text = Feild2_drpList.Items.Item(0)

            'For None Field
        ElseIf Trim(Feild1_drpList.Text) = "None" Then
            ' Nothing is written for this row at export, because CreateFinalFormat has no branch
            ' for this name and does not even add a separator.
            MakeInvisble_OtherAdditional_Control(Out_Direction_Lbl, Out_Direction_TxtBox)
            MakeInvisible_Out_Direction(Out_Direction_Lbl, Out_Direction_TxtBox)
            Feild2_drpList.Text = ""
            Feild2_drpList.Items.Clear()
            ' Simple style with no items leaves an empty, editable box.
            Feild2_drpList.DropDownStyle = ComboBoxStyle.Simple

            'For Reserved Field
        ElseIf Trim(Feild1_drpList.Text) = "Reserved Field" Then
            ' At export a reserved field's value comes from GetFieldValueBySequenceNumber, keyed
            ' by the row number, so the text in this row's box is saved but not used to build the
            ' line.
            MakeInvisble_OtherAdditional_Control(Out_Direction_Lbl, Out_Direction_TxtBox)
            MakeInvisible_Out_Direction(Out_Direction_Lbl, Out_Direction_TxtBox)
            In_Direction_lbl.Text = "No of Char "
            In_Direction_lbl.TextAlign = ContentAlignment.MiddleLeft
            Feild2_drpList.Text = ""
            Feild2_drpList.Items.Clear()
            Feild2_drpList.DropDownStyle = ComboBoxStyle.Simple

            'for Direction  
        ElseIf Trim(Feild1_drpList.Text) = "Direction" Then
            ' The Format box becomes the In symbol, because SaveDataToDB stores this row's Format
            ' text as In_Dir_txtbox_Value. The defaults are 0 for in, 1 for out, 3 for break in
            ' and 2 for break out. These match the numeric codes that CreateFinalFormat maps in
            ' its inout case, where 2 gives the break-out symbol and 3 the break-in symbol.
            In_Direction_lbl.Text = "In Dir Symbol "
            Out_Direction_Lbl.Visible = True
            Out_Direction_TxtBox.Visible = True
            AdditionalDirection.Visible = True
            lbl_AdditionalDirectionField.Visible = True
            txt_BreakIn.Visible = True
            txt_BreakOut.Visible = True
            lbl_BreakIn.Visible = True
            lbl_BreakOut.Visible = True
            lbl_BreakIn.Enabled = True
            lbl_BreakOut.Enabled = True
            Feild2_drpList.Items.Clear()
            Feild2_drpList.DropDownStyle = ComboBoxStyle.Simple
            Out_Direction_TxtBox.Text = ""
            Feild2_drpList.Text = ""
            Feild2_drpList.Text = "0"
            Out_Direction_TxtBox.Text = "1"
            txt_BreakIn.Text = "3"
            txt_BreakOut.Text = "2"
            'for AlternateInOut  
        ElseIf Trim(Feild1_drpList.Text) = "AlternateInOut" Then
            ' AlternateInOut uses the same controls and defaults. At export it writes the in or
            ' out symbol by the odd or even position of the punch rather than by the device
            ' direction.
            In_Direction_lbl.Text = "In Dir Symbol "
            Out_Direction_Lbl.Visible = True
            Out_Direction_TxtBox.Visible = True
            AdditionalDirection.Visible = True
            lbl_AdditionalDirectionField.Visible = True
            txt_BreakIn.Visible = True
            txt_BreakOut.Visible = True
            lbl_BreakIn.Visible = True
            lbl_BreakOut.Visible = True
            lbl_BreakIn.Enabled = True
            lbl_BreakOut.Enabled = True
            Feild2_drpList.Items.Clear()
            Feild2_drpList.DropDownStyle = ComboBoxStyle.Simple
            Out_Direction_TxtBox.Text = ""
            Feild2_drpList.Text = ""
            Feild2_drpList.Text = "0"
            Out_Direction_TxtBox.Text = "1"
            txt_BreakIn.Text = "3"
            txt_BreakOut.Text = "2"

            'for Default case  
        Else
            ' Any other choice, including an empty one, hides this row's out pair. It also hides
            ' the shared break controls unless a Direction row remains.
            MakeInvisible_Out_Direction(Out_Direction_Lbl, Out_Direction_TxtBox)
            MakeInvisble_OtherAdditional_Control(Out_Direction_Lbl, Out_Direction_TxtBox)
        End If
    End Sub
    ''' <summary>
    ''' Hides only the given row's out-direction label and box and leaves the shared break controls
    ''' alone.
    ''' </summary>
    Sub MakeInvisible_Out_Direction(ByRef Out_Direction_Lbl As Label, ByRef Out_Direction_TxtBox As TextBox)
        Out_Direction_Lbl.Visible = False
        Out_Direction_TxtBox.Visible = False

    End Sub

    ''' <summary>
    ''' Hides the given row's out pair and every shared break control, and clears the out symbol. If
    ''' rows one to seven still have Direction selected, nothing changes, so editing another row
    ''' does not hide symbols that a Direction row needs. An AlternateInOut row does not count for
    ''' this check.
    ''' </summary>
    Sub MakeInvisble_OtherAdditional_Control(ByRef Out_Direction_Lbl As Label, ByRef Out_Direction_TxtBox As TextBox)
        If drp_DataFieldNo1.Text = "Direction" Or drp_DataFieldNo2.Text = "Direction" Or drp_DataFieldNo3.Text = "Direction" Or drp_DataFieldNo4.Text = "Direction" Or _
            drp_DataFieldNo5.Text = "Direction" Or drp_DataFieldNo6.Text = "Direction" Or drp_DataFieldNo7.Text = "Direction" Then
            Exit Sub
        End If
        Out_Direction_Lbl.Visible = False
        Out_Direction_TxtBox.Visible = False
        AdditionalDirection.Visible = False
        lbl_AdditionalDirectionField.Visible = False
        txt_BreakIn.Visible = False
        txt_BreakOut.Visible = False
        lbl_BreakIn.Visible = False
        lbl_BreakOut.Visible = False
        lbl_BreakIn.Enabled = False
        lbl_BreakOut.Enabled = False
        Out_Direction_TxtBox.Text = ""
    End Sub
    ''' <summary>
    ''' Turns one punch into one output line and appends it to its dated file. The separator name is
    ''' resolved first because CreateFinalFormat appends FieldSeparator after every field. The nine
    ''' calls then append fields in row order to FinalFormat and TableFieldvalue, which are reset
    ''' here because they are class fields that would otherwise keep growing across punches.
    ''' </summary>
    Sub UploadLogToText(ByVal DeviceId As String, ByVal DeviceName As String, ByVal EmployeeCodeinDevice As String, ByVal EmployeeCode As String, ByVal PunchDateTime As String, ByVal Direction As String, ByVal DeviceDirection As String, ByVal AlternateInOutSwipe As String)
        If Separator = "Comma" Then
            FieldSeparator = ","
        ElseIf Separator = "Space" Then
            FieldSeparator = " "
        ElseIf Separator = "Tab" Then
            FieldSeparator = vbTab
        ElseIf Separator = "None" Then
            FieldSeparator = ""
        End If

        FinalFormat = ""
        TableFieldvalue = ""

        CreateFinalFormat(1, DataField1, Format1, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection, AlternateInOutSwipe)
        CreateFinalFormat(2, DataField2, Format2, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection, AlternateInOutSwipe)
        CreateFinalFormat(3, DataField3, Format3, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection, AlternateInOutSwipe)
        CreateFinalFormat(4, DataField4, Format4, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection, AlternateInOutSwipe)
        CreateFinalFormat(5, DataField5, Format5, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection, AlternateInOutSwipe)
        CreateFinalFormat(6, DataField6, Format6, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection, AlternateInOutSwipe)
        CreateFinalFormat(7, DataField7, Format7, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection, AlternateInOutSwipe)
        CreateFinalFormat(8, DataField8, Format8, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection, AlternateInOutSwipe)
        CreateFinalFormat(9, DataField9, Format9, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection, AlternateInOutSwipe)
        ' Every field, including the last, is followed by the separator. For Comma the trailing
        ' one is cut at its last index, so A,B,C, becomes A,B,C. Space and Tab lines keep their
        ' trailing separator.
        If Separator = "Comma" Then
            FinalFileFormat = FinalFormat.Remove(FinalFormat.LastIndexOf(","))
        Else
            FinalFileFormat = FinalFormat
        End If

        Direction_DataFieldSequenceNo = Nothing
        EmpCode_DataFieldSequenceNo = Nothing
        ' The file name is the prefix, then the punch's own date formatted with the saved FileName
        ' pattern, a dot and the extension, so punches on different dates can land in different
        ' files. When the file already holds an identical line nothing is written and j is
        ' lowered. The skipped punch then does not shift the alternation: if punch 3 is a
        ' duplicate, j goes back to 2 and the next punch is numbered 3 again and flagged In.
        If CheckAndGenerateStaffStatus(FinalFileFormat, PrefixFileName & CDate(PunchDateTime).ToString(FileName) & "." & FileExtension) <> True Then
            ExportToFile(FinalFileFormat, PrefixFileName & CDate(PunchDateTime).ToString(FileName) & "." & FileExtension)
        Else
            j = j - 1
        End If

    End Sub

    ''' <summary>
    ''' Appends one field's text plus FieldSeparator to FinalFormat, and a quoted, comma-terminated
    ''' copy to TableFieldvalue. Both are ByRef, so the caller's strings grow. Each field name is
    ''' tested by a separate If, and a name that matches none of them adds nothing. The width-based
    ''' fields need FieldFormat to hold a number, since it is converted with CInt.
    ''' </summary>
    Sub CreateFinalFormat(ByVal SequenceNumber As Integer, ByVal FieldName As String, ByVal FieldFormat As String, ByRef FinalFormat As String, ByRef TableFieldvalue As String, ByVal DeviceID As String, ByVal DeviceName As String, ByVal StaffDeviceCode As String, ByVal EmployeeCode As String, ByVal LogDateTime As String, ByVal LogDirection As String, ByVal DeviceDirection As String, ByVal AlternateInOutSwipe As String)
        DirectionCount = Nothing
        DirectionCount = Nothing
        Dim ReturnedDirection, ReturnDirectionValue As String
        If FieldName <> "NONE" Then
            If FieldName = "Employee code" Then
                EmpCode_DataFieldSequenceNo = EmpCode_DataFieldSequenceNo + 1
                ' FieldFormat holds the width chosen in the row's Format box. Padding only
                ' lengthens the value and never shortens it.
                Dim CharacterLength As Integer = CInt(FieldFormat)
                Dim FinalStaffCdeFormat As String = FormateStaffCode(EmployeeCode, CharacterLength)
                FinalFormat = FinalFormat & FinalStaffCdeFormat & FieldSeparator
                FormatedStaffCode = FinalStaffCdeFormat
                TableFieldvalue = TableFieldvalue & "'" & FinalStaffCdeFormat & "',"
            End If
            'For Staff Device Code
            If FieldName = "Employee Device Code" Then
                EmpCode_DataFieldSequenceNo = EmpCode_DataFieldSequenceNo + 1
                Dim CharacterLength As Integer = CInt(FieldFormat)
                Dim FinalStaffCdeFormat As String = FormateStaffCode(StaffDeviceCode, CharacterLength)
                FinalFormat = FinalFormat & FinalStaffCdeFormat & FieldSeparator
                FormatedStaffCode = FinalStaffCdeFormat
                TableFieldvalue = TableFieldvalue & "'" & FinalStaffCdeFormat & "',"
            End If
            'For only Date
            If FieldName = "PUNCHDATE" Then
                ' The punch time is parsed with CDate and formatted with the pattern chosen for
                ' the row. The same formatted text goes into both the line and the quoted table
                ' value.
                Dim FinalDateFormat As String = CDate(LogDateTime).ToString(FieldFormat)
                Dim FinalDateFormat_tableValue As String = CDate(LogDateTime).ToString("yyyy-MM-dd")
                FinalFormat = FinalFormat & FinalDateFormat & FieldSeparator
                TableFieldvalue = TableFieldvalue & "'" & FinalDateFormat & "',"
            End If
            'For Only Time 
            If FieldName = "PUNCHTIME" Then

                Dim FinalTimeFormat As String = CDate(LogDateTime).ToString(FieldFormat)
                Dim FinalTimeFormat_tableValue As String = CDate(LogDateTime).ToString("HH:mm")
                FinalFormat = FinalFormat & FinalTimeFormat & FieldSeparator
                TableFieldvalue = TableFieldvalue & "'" & FinalTimeFormat & "',"


            End If
            'For DateTime
            If FieldName = "Punch DateTime" Then

                Dim FinalDateTimeFormat As String = CDate(LogDateTime).ToString(FieldFormat)
                Dim FinalDateTimeFormat_tableValue As String = CDate(LogDateTime).ToString("yyyy-MM-dd HH:mm:ss")
                FinalFormat = FinalFormat & FinalDateTimeFormat & FieldSeparator
                TableFieldvalue = TableFieldvalue & "'" & FinalDateTimeFormat & "',"

            End If

            'for Direction
            If FieldName = "Direction" Then
                ' The symbols come from the shared settings re-read before export: InDir and
                ' OutDir for plain in and out, BreakOut for device code 2 and BreakIn for code 3.
                Dim InDirection, OutDirection As String
                InDirection = InDir
                OutDirection = OutDir
                Dim ComingDir As String = BreakIn
                Dim GoingDir As String = BreakOut

                ' The string code is compared numerically through VB's implicit conversion. Any
                ' code outside 0 to 3 forces the alternate path, which asks for the staff member's
                ' previous direction instead of using the code.
                If (LogDirection < 0 Or LogDirection > 3) Then DeviceDirection = "altinout"

                ' inout maps the numeric code directly: 0 gives the in symbol, 1 the out symbol, 2
                ' break out and 3 break in.
                If DeviceDirection = "inout" Then

                    If LogDirection = 0 Then ReturnDirectionValue = InDirection
                    If LogDirection = 1 Then ReturnDirectionValue = OutDirection
                    If LogDirection = 2 Then ReturnDirectionValue = GoingDir
                    If LogDirection = 3 Then ReturnDirectionValue = ComingDir

                End If
                If DeviceDirection = "in" Then

                    ReturnDirectionValue = InDirection


                End If

                If DeviceDirection = "out" Then

                    ReturnDirectionValue = OutDirection


                End If
                ' Alternate mode flips the previous direction that GetLastDirection returns for
                ' this punch time and StaffDeviceCode. A previous in yields the out symbol and a
                ' previous out yields the in symbol. Any other answer leaves ReturnDirectionValue
                ' as Nothing, which concatenates as an empty field.
                If DeviceDirection = "altinout" Then

                    ReturnedDirection = ""
                    Dim objErrorObj As New Common.ErrorObj
                    ReturnedDirection = DeviceManagement.GetLastDirection(CDate(LogDateTime), StaffDeviceCode, objErrorObj)
                    If ReturnedDirection = "in" Then
                        ReturnDirectionValue = OutDirection
                    ElseIf ReturnedDirection = "out" Then
                        ReturnDirectionValue = InDirection
                    End If

                End If
                FinalFormat = FinalFormat & ReturnDirectionValue & FieldSeparator
                FormatedDirection = ReturnDirectionValue
                TableFieldvalue = TableFieldvalue & "'" & ReturnDirectionValue & "',"
            End If
            'for AlternateInOut
            If FieldName = "AlternateInOut" Then
                Dim InDirection, OutDirection As String
                InDirection = InDir
                OutDirection = OutDir

                ' The In or Out flag comes from LoadLogRecords, where a staff member's
                ' odd-numbered punches are In and even-numbered ones are Out.
                If AlternateInOutSwipe = "In" Then
                    FinalFormat = FinalFormat & InDirection & FieldSeparator
                    FormatedDirection = InDirection
                    TableFieldvalue = TableFieldvalue & "'" & InDirection & "',"
                Else
                    FinalFormat = FinalFormat & OutDirection & FieldSeparator
                    FormatedDirection = OutDirection
                    TableFieldvalue = TableFieldvalue & "'" & OutDirection & "',"
                End If
            End If
            'For Device Name 
            If FieldName = "Device Name" Then
                ' Device Name receives DeviceFName from LoadLogRecords and is zero-padded the same
                ' way as a code.
                Dim CharacterLength As Integer = CInt(FieldFormat)
                Dim FinalDeviceNameFormat As String = FormateStaffCode(DeviceName, CharacterLength)
                FinalFormat = FinalFormat & FinalDeviceNameFormat & FieldSeparator
                FormatedDevice = FinalDeviceNameFormat
                TableFieldvalue = TableFieldvalue & "'" & FinalDeviceNameFormat & "',"

            End If
            'For Device Id Field 
            If FieldName = "Device Id" Then
                ' Device Id receives DeviceSName from LoadLogRecords and is padded to the row's
                ' width.
                Dim CharacterLength As Integer = CInt(FieldFormat)
                Dim FinalDeviceNameFormat As String = FormateStaffCode(DeviceID, CharacterLength)
                FinalFormat = FinalFormat & FinalDeviceNameFormat & FieldSeparator
                FormatedDeviceID = FinalDeviceNameFormat
                TableFieldvalue = TableFieldvalue & "'" & FinalDeviceNameFormat & "',"
            End If
            'for Time in Minutes 
            If FieldName = "Time In Minutes" Then
                Dim CharacterLength As Integer = CInt(FieldFormat)
                ' Minutes since midnight of the punch, then padded. For example, 08:30 gives
                ' 8*60+30 = 510, written as 0510 with width 4. Seconds are ignored.
                Dim FinalTimeInMinutesFormat As String = FormateStaffCode((CInt(CDate(LogDateTime).ToString("HH")) * 60) + CInt(CDate(LogDateTime).ToString("mm")), CharacterLength)
                FinalFormat = FinalFormat & FinalTimeInMinutesFormat & FieldSeparator
                ' This branch stores its text in FormatedDeviceID, the same field the Device Id
                ' branch sets.
                FormatedDeviceID = FinalTimeInMinutesFormat
                TableFieldvalue = TableFieldvalue & "'" & FinalTimeInMinutesFormat & "',"
            End If
            'For Reserved Field
            If FieldName = "Reserved Field" Then
                Dim ReservedField As String
                Dim objDeviceData As Common.ErrorObj
                objDeviceData = New Common.ErrorObj
                Dim FieldValue As String
                ' The value is looked up by this row's sequence number, so a reserved field in row
                ' 4 writes the text stored for row 4. The row's FieldFormat is not used.
                DeviceManagement.GetFieldValueBySequenceNumber(SequenceNumber, FieldValue, objDeviceData)

                ReservedField = FieldValue
                FinalFormat = FinalFormat & ReservedField & FieldSeparator
                TableFieldvalue = TableFieldvalue & "'" & ReservedField & "',"
            End If
        End If
        Direction_DataFieldSequenceNo = Direction_DataFieldSequenceNo + 1

    End Sub

    ''' <summary>
    ''' Left-pads with zeros until the length reaches Codelength. A value already that long or
    ''' longer is returned unchanged, so 123456 with width 4 stays 123456, and width 0 returns the
    ''' input as is. Device names, device ids and minute counts are padded through this function as
    ''' well as staff codes.
    ''' </summary>
    Function FormateStaffCode(ByVal StaffCode As String, ByVal Codelength As Integer) As String
        Dim FinalcdeLength As String = StaffCode
        While FinalcdeLength.Length < Codelength
            FinalcdeLength = "0" & FinalcdeLength
        End While
        Return FinalcdeLength
    End Function

    'Exporting to file format
    Sub ExportToFile(ByVal LogFormat As String, ByVal FileName As String)

        ' All files go into a Logs subfolder of the chosen path, which is created on first use.
        If Not System.IO.Directory.Exists(txt_filepath.Text & "\Logs") Then
            System.IO.Directory.CreateDirectory(txt_filepath.Text & "\Logs")
        End If
        ' Append mode creates the file if it is absent and opens it positioned at its end, so each
        ' call adds one line after the existing ones. The Seek to the end repeats that
        ' positioning.
        Dim FS As New IO.FileStream(txt_filepath.Text & "\Logs" & "\" & FileName, IO.FileMode.Append, IO.FileAccess.Write)
        Dim Sw As New IO.StreamWriter(FS)
        Sw.BaseStream.Seek(0, IO.SeekOrigin.End)
        Sw.WriteLine(LogFormat)
        ' Closing the writer flushes the line to the stream before the stream itself is closed.
        Sw.Close()
        FS.Close()
        Sw.Dispose()
        FS.Dispose()
    End Sub


    ''' <summary>
    ''' Reports whether the target file already contains a line exactly equal to the new one,
    ''' reading line by line and returning True at the first match. An exception from a missing or
    ''' unreadable file is caught, so the function falls through to its default of False. The caller
    ''' then writes the line, and ExportToFile creates the file.
    ''' </summary>
    Function CheckAndGenerateStaffStatus(ByVal FinalFileFormat As String, ByVal FileName As String) As Boolean
        Dim path As String = txt_filepath.Text & "\Logs" & "\" & FileName
        Dim flag As Boolean = False
        Dim i As Integer = 0
        Try
            ' Read a text file line by line.
            Using sr As System.IO.StreamReader = System.IO.File.OpenText(path)

                Dim s As String = sr.ReadLine

                While s IsNot Nothing
                    If s = FinalFileFormat Then
                        Return True
                    End If

                    s = sr.ReadLine

                End While


                sr.Dispose()
                sr.Close()
            End Using
        Catch e As Exception
        End Try

    End Function
    ''' <summary>
    ''' Fetches approved punches between the two picked dates and exports them grouped first by
    ''' staff member and then by day, so each person's lines are written day by day. The In/Out
    ''' counter j runs across that person's whole range. The criteria cover whole days, from 00:00
    ''' on the first date to 23:59:59 on the last, and require IsApproved = -1, which is VB's True.
    ''' </summary>
    Sub LoadLogRecords()
        Dim FromDateFormatted, ToDateFormatted As String
        FromDateFormatted = dtp_FromDate.Value.ToString("yyyy-MM-dd")
        ToDateFormatted = dtp_Todate.Value.ToString("yyyy-MM-dd")

        Dim CriteriaStr As String
        Dim objManualEntryView As DataView = New DataView
        Dim objErrorObj As Common.ErrorObj = New Common.ErrorObj
        Dim objPendingApprovalView As DataView
        Dim Formatdirection As String
        Dim Index As Integer
        Dim DistinctStaff As DataView
        Dim D1 As Date

        Dim LogTime As String
        Dim objLogData As DataView = New DataView
        Dim k As Integer
        Dim DeviceSName, UseerId, EmployeeCode, Direction, DeviceFName As String
        CriteriaStr = ""

        CriteriaStr = " Logdate>=#" & FromDateFormatted & " 00:00# and Logdate<=#" & ToDateFormatted & " 23:59:59# and IsApproved=-1 "
        ' GetEmployeeLogsForCustomExport receives objLogData along with the logged-in user's
        ' company list and both dates. The loop below reads the UserId, LogDate, DeviceSName,
        ' DeviceFName, EmployeeCode and Direction columns of its rows.
        ManualEntryManagement.GetEmployeeLogsForCustomExport(objLogData, objLoginUser.CompanyIdList, CriteriaStr, objErrorObj, FromDateFormatted, ToDateFormatted)
        If objErrorObj.Message = "" Then
            If objLogData.Count > 0 Then


                DistinctStaff = New DataView
                ' ToTable with distinct set to True yields one row per UserId.
                DistinctStaff = objLogData.ToTable(True, "UserId").DefaultView


                For Index = 0 To DistinctStaff.Count - 1
                    ' j is reset for each staff member, not for each day.
                    j = Nothing

                    D1 = CDate(FromDateFormatted)
                    While D1 <= CDate(ToDateFormatted)
                        ' Creates a fresh view over a copy of all fetched rows, filtered to this
                        ' staff member and this calendar day. No Sort is set, so the rows come out
                        ' in the view's natural order.
                        objPendingApprovalView = New DataView(objLogData.ToTable)
                        objPendingApprovalView.RowFilter = "UserId='" & DistinctStaff.Item(Index).Item("UserId") & "' and LogDate>=#" & D1.ToString("yyyy-MM-dd 00:00:00") & "# and LogDate<=#" & D1.ToString("yyyy-MM-dd 23:59:59") & "#"

                        For k = 0 To objPendingApprovalView.Count - 1
                            Dim Flags As String
                            j = j + 1
                            Formatdirection = ""
                            DeviceSName = objPendingApprovalView.Item(k).Item("DeviceSName")
                            DeviceFName = objPendingApprovalView.Item(k).Item("DeviceFName")
                            UseerId = objPendingApprovalView.Item(k).Item("UserId")
                            EmployeeCode = objPendingApprovalView.Item(k).Item("EmployeeCode")
                            LogTime = objPendingApprovalView.Item(k).Item("LogDate")
                            Direction = objPendingApprovalView.Item(k).Item("Direction")

                            ' The stored direction text becomes the numeric code and mode that
                            ' CreateFinalFormat expects. in gives 0 with mode in, out gives 1 with
                            ' mode out, and anything else gives 0 with mode altinout, which looks
                            ' up the previous direction at export.
                            If Direction = "in" Then
                                Direction = 0
                                Formatdirection = "in"
                            ElseIf Direction = "out" Then
                                Direction = 1
                                Formatdirection = "out"
                            Else
                                Formatdirection = "altinout"
                                Direction = "0"
                            End If

                            ' j was incremented above, so the first punch (j=1) is In, the second
                            ' (j=2) is Out, and so on.
                            If j Mod 2 = 0 Then
                                Flags = "Out"
                            Else : Flags = "In"
                            End If

                            ' The argument positions map columns to fields: DeviceSName feeds
                            ' Device Id, DeviceFName feeds Device Name, UserId feeds Employee
                            ' Device Code and EmployeeCode feeds Employee code.
                            UploadLogToText(DeviceSName, DeviceFName, UseerId, EmployeeCode, LogTime, Direction, Formatdirection, Flags)
                        Next k

                        ' DateAdd steps one day, and the loop ends after the To date's day has
                        ' been processed.
                        D1 = DateAdd(DateInterval.Day, 1, D1)
                    End While
                Next Index


                ' Shown once after all staff and days, whether or not any new line was actually
                ' written.
                MessageBox.Show("Log Records exported successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)



            Else
                MessageBox.Show("No Logs exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        FolderBrowserDialog1.ShowDialog()
        ' An empty SelectedPath leaves the current path text unchanged.
        If FolderBrowserDialog1.SelectedPath <> "" Then
            txt_filepath.Text = FolderBrowserDialog1.SelectedPath

        End If
    End Sub

    ''' <summary>
    ''' Enables the prefix box only while the box is checked. SaveDataToDB saves the box's text
    ''' whether or not it is enabled.
    ''' </summary>
    Private Sub chk_PrefixText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_PrefixText.CheckedChanged
        If chk_PrefixText.Checked = True Then
            txt_prefixText.Enabled = True
        Else
            txt_prefixText.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the layout without exporting, so no file path is needed. The same day-only date check
    ''' as btn_Save_Click applies first.
    ''' </summary>
    Private Sub btn_SaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveSettings.Click
        If CDate(dtp_FromDate.Value.ToString("yyyy-MM-dd")) > CDate(dtp_Todate.Value.ToString("yyyy-MM-dd")) Then
            MessageBox.Show("FromDate Should be less than ToDate.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            Dim objErrorObj As Common.ErrorObj = New Common.ErrorObj
            SaveDataToDB(objErrorObj)
            If objErrorObj.Message = "" Then

                MessageBox.Show("Saved successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If

    End Sub

End Class
