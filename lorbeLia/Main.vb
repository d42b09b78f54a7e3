Imports eTimeTrackLiteLibrary.Data.Admin

''' <summary>The scheduler's start and the state its forms share: the logged-in user, the master
''' settings and the evaluation flag.</summary>
Public Module Main
    Public objLoginUser As User
    Public ObjMasterSettings As New MasterSettings
    Public UnderEvaluation As Boolean

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        ' The default instance, which Log Off shows again.
        Application.Run(My.Forms.frmLogin)
    End Sub
End Module
