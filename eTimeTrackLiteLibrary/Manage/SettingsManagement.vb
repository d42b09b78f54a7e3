Imports System.IO

Namespace Manage
    ''' <summary>
    ''' The database settings (DatabaseSettings.xml in the program folder) and the scheduler's
    ''' login settings. The database file path is the third value; empty means the default file
    ''' eTimeTrackLite1.mdb in the program folder.
    ''' </summary>
    Public Class SettingsManagement

        ''' <summary>
        ''' The file name is combined with ProgramFolder by SettingsPath, so reads and writes use
        ''' the same file.
        ''' </summary>
        Private Const SettingsFile As String = "DatabaseSettings.xml"
        ''' <summary>
        ''' The columns are created in this order, and SaveDBSettings adds its values positionally,
        ''' so this list and that Rows.Add call must stay in the same order.
        ''' </summary>
        Private Shared ReadOnly Keys() As String = {"DatabaseType", "ServerName", "DatabasePath", "DatabaseName", "WindowsAuthentication", "UserId", "Password", "Port", "ServiceName"}

        Private Shared Function SettingsPath() As String
            Return Path.Combine(DatabaseConnection.ProgramFolder, SettingsFile)
        End Function

        Public Shared Sub GetDBSettings(ByRef DatabaseType As String, ByRef ServerName As String, ByRef DatabasePath As String, ByRef DatabaseName As String, ByRef WindowsAuthentication As Boolean, ByRef UserId As String, ByRef Password As String, ByRef Port As String, ByRef ServiceName As String, ByRef ErrObj As Data.Common.ErrorObj)
            Try
                ' With no settings file, every ByRef value keeps what the caller passed in and no
                ' error is set.
                If Not File.Exists(SettingsPath()) Then Exit Sub
                Dim Settings As New DataSet
                Settings.ReadXml(SettingsPath())
                ' Only the first row of the first table is read. A file without rows throws, and
                ' the message goes to ErrObj.
                Dim Row As DataRow = Settings.Tables(0).Rows(0)
                ' A missing column or a DBNull gives "", so a file written without some keys still
                ' loads.
                Dim Value = Function(Key As String) If(Row.Table.Columns.Contains(Key) AndAlso Not IsDBNull(Row(Key)), CStr(Row(Key)), "")
                DatabaseType = Value("DatabaseType")
                ServerName = Value("ServerName")
                DatabasePath = Value("DatabasePath")
                DatabaseName = Value("DatabaseName")
                ' The value is stored as Boolean.ToString, so only the exact text "True" gives
                ' True.
                WindowsAuthentication = (Value("WindowsAuthentication") = "True")
                UserId = Value("UserId")
                Password = Value("Password")
                Port = Value("Port")
                ServiceName = Value("ServiceName")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub SaveDBSettings(ByVal DatabaseType As String, ByVal ServerName As String, ByVal DatabasePath As String, ByVal DatabaseName As String, ByVal WindowsAuthentication As Boolean, ByVal UserId As String, ByVal Password As String, ByVal Port As String, ByVal ServiceName As String, ByRef ErrObj As Data.Common.ErrorObj)
            Try
                ' The DataSet name becomes the root element and the table name the row element.
                ' The whole file is overwritten with a single settings row.
                Dim Settings As New DataSet("DatabaseSettings")
                Dim Table As DataTable = Settings.Tables.Add("Settings")
                For Each Key As String In Keys
                    Table.Columns.Add(Key)
                Next
                Table.Rows.Add(DatabaseType, ServerName, DatabasePath, DatabaseName, WindowsAuthentication.ToString(), UserId, Password, Port, ServiceName)
                Settings.WriteXml(SettingsPath())
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The scheduler's remembered login; the password is kept encrypted.</summary>
        Public Shared Sub getSchedularLoginSettings(ByRef AutoLogin As Boolean, ByRef Remember As Boolean, ByRef Login As String, ByRef Password As String)
            Try
                ' The one row read here is the one that SaveSchedularLoginSettings keeps.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM SchedularLoginSettings")
                ' With no row stored, all the ByRef values stay as the caller passed them.
                If Table.Rows.Count = 0 Then Exit Sub
                AutoLogin = CBool(Table.Rows(0)("AutoLogin"))
                Remember = CBool(Table.Rows(0)("RememberLogin"))
                Login = CStr(Table.Rows(0)("Login"))
                ' The key text must match the one used in SaveSchedularLoginSettings, or the
                ' stored password cannot be read back. Any failure here, including a bad value or
                ' a missing table, leaves the remaining values unchanged and is not reported.
                Password = Utilities.Encryption64.Decrypt(CStr(Table.Rows(0)("Password")), "SchedularLogin")
            Catch ex As Exception
            End Try
        End Sub

        Public Shared Sub SaveSchedularLoginSettings(ByVal AutoLogin As Boolean, ByVal Remember As Boolean, ByVal Login As String, ByVal Password As String)
            ' Deleting before inserting keeps the table at one row. There is no Try here, so a
            ' failing statement throws to the caller.
            DatabaseConnection.ExecuteNonQuery("DELETE FROM SchedularLoginSettings")
            DatabaseConnection.ExecuteNonQuery("INSERT INTO SchedularLoginSettings (AutoLogin, RememberLogin, Login, Password) VALUES (@p0,@p1,@p2,@p3)", AutoLogin, Remember, Login, Utilities.Encryption64.Encrypt(Password, "SchedularLogin"))
        End Sub

    End Class
End Namespace
