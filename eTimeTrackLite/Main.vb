Imports eTimeTrackLiteLibrary.Data.Admin

''' <summary>The program's start and the state its forms share: the logged-in user, the master
''' settings, the last id a details form added, the evaluation flag and the supporting company.</summary>
Public Module Main
    ''' <summary>
    ''' Forms read Login, CompanyIdList and AccessInvisible from this user, so it must be assigned
    ''' before any of those forms opens.
    ''' </summary>
    Public objLoginUser As User
    Public ObjMasterSettings As New MasterSettings
    ''' <summary>
    ''' Details forms write the id they just saved here. List forms pass it to
    ''' SelectItemRowInDatagrid after reloading their grid, so the saved row is selected again.
    ''' </summary>
    Public LastAddedId As Integer
    Public UnderEvaluation As Boolean
    Public SupportingCompanyName As String = ""
    Public Address1 As String = ""
    Public Address2 As String = ""
    Public CompanyContactNo As String = ""
    Public Website As String = ""
    Public DownloadInterval As Integer
    Public DownloadText As Boolean
    Public DownLoadPath As String = ""
    Public AutoLogin As Boolean
    Public User As String = ""
    Public Password As String = ""

    ' The text-export layout that frmCustomFormatLogs reads and writes (DeviceManagement.GetLogRecordsFormatSettings).
    Public CheckStatus As Boolean
    Public FileName As String = ""
    Public PrefixFileName As String = ""
    Public FileExtension As String = ""
    Public Separator As String = ""
    Public DataField1 As String = "", DataField2 As String = "", DataField3 As String = "", DataField4 As String = "", DataField5 As String = ""
    Public DataField6 As String = "", DataField7 As String = "", DataField8 As String = "", DataField9 As String = ""
    Public Format1 As String = "", Format2 As String = "", Format3 As String = "", Format4 As String = "", Format5 As String = ""
    Public Format6 As String = "", Format7 As String = "", Format8 As String = "", Format9 As String = ""
    Public lbl1 As String = ""
    Public Lbl2 As String = ""
    Public InDir As String = ""
    Public OutDir As String = ""
    Public BreakIn As String = ""
    Public BreakOut As String = ""
    Public SqlStatus As Boolean
    Public MSAccessStatus As Boolean
    Public OracleStatus As Boolean

    ''' <summary>
    ''' Visual styles and the text-rendering default must be set before the first window is created.
    ''' Application.Run then blocks until frmMain closes, and the program ends when it returns.
    ''' </summary>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New frmMain)
    End Sub
End Module
