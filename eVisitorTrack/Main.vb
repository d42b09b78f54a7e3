Imports eTimeTrackLiteLibrary.Data.Admin

''' <summary>The state the forms share: the logged-in user, the master settings, the last id a
''' details form added, the evaluation flag and the supporting company. The program starts
''' through My.MyApplication (MainForm = frmMain).</summary>
Public Module Main
    Public objLoginUser As User
    Public ObjMasterSettings As New MasterSettings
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
End Module
