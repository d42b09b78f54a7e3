Namespace Data.Master
    ''' <summary>The custom format of exported log records (table LogRecordsFormatSettings).</summary>
    Public Class FormatSettings
        Public Property UploadlogToTxtFile As Boolean
        Public Property FileName As String = ""
        Public Property PrefixFileName As String = ""
        Public Property FileExtenstion As String = ""
        ''' <summary>
        ''' FieldSeperator is a string, so it may be empty or longer than one character; every
        ''' property here starts empty or False.
        ''' </summary>
        Public Property FieldSeperator As String = ""
        ''' <summary>
        ''' The nine name slots pair by number with the nine format slots, Field_3_Name with
        ''' Field_3_Format, and nothing checks that both halves of a pair are set.
        ''' </summary>
        Public Property Field_1_Name As String = ""
        Public Property Field_2_Name As String = ""
        Public Property Field_3_Name As String = ""
        Public Property Field_4_Name As String = ""
        Public Property Field_5_Name As String = ""
        Public Property Field_6_Name As String = ""
        Public Property Field_7_Name As String = ""
        Public Property Field_8_Name As String = ""
        Public Property Field_9_Name As String = ""
        ''' <summary>
        ''' Formats are free text with no check here; the count is fixed at nine, so a tenth field
        ''' needs new name and format properties.
        ''' </summary>
        Public Property Field_1_Format As String = ""
        Public Property Field_2_Format As String = ""
        Public Property Field_3_Format As String = ""
        Public Property Field_4_Format As String = ""
        Public Property Field_5_Format As String = ""
        Public Property Field_6_Format As String = ""
        Public Property Field_7_Format As String = ""
        Public Property Field_8_Format As String = ""
        Public Property Field_9_Format As String = ""
        ''' <summary>
        ''' These hold label and text box names and values as plain strings, all empty until set.
        ''' </summary>
        Public Property Out_Dir_lbl_Name As String = ""
        Public Property Out_Dir_txtBox_name As String = ""
        Public Property Out_Dir_txtbox_Value As String = ""
        Public Property In_Dir_txtbox_Value As String = ""
        Public Property BreakIn_txtbx_value As String = ""
        Public Property BreakOut_txtbx_value As String = ""
    End Class
End Namespace
