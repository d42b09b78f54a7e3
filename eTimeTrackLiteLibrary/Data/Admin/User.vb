Namespace Data.Admin
    ''' <summary>A login of the programs with its role, companies and permissions.</summary>
    Public Class User
        Public Property UserId As Integer
        Public Property Login As String = ""
        ''' <summary>The stored (encrypted) password.</summary>
        Public Property Password As String = ""
        ''' <summary>The password as typed at login.</summary>
        Public Property APassword As String = ""
        Public Property NewPassword As String = ""
        Public Property MigrateToOtherCryptography As Integer = 1
        Public Property RoleName As String = ""
        Public Property IsAdmin As Boolean
        Public Property AccessInvisible As Boolean
        Public Property ISWebAPI As Integer
        ''' <summary>The ids of the companies the user may see, "1,2".</summary>
        Public Property CompanyIdList As String = ""
        ''' <summary>The companies of the user: their ids (or RecordList items) as the forms fill it.</summary>
        Public Property CompanyList As New ArrayList
        ''' <summary>The permission ids of the user.</summary>
        Public Property PermissionList As New ArrayList
        ''' <summary>The permission names of the user, as the menus check them.</summary>
        Public Property PermissionNameList As New List(Of String)
    End Class
End Namespace
