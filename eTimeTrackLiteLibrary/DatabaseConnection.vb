Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' The shared SQLite database of the five programs. The file comes from the database settings
''' (SettingsManagement), default eTimeTrackLite1.mdb in the program folder; a missing file is
''' created from the embedded Schema.sql. The helpers take SQL with @p0, @p1 ... parameters.
''' </summary>
Public Class DatabaseConnection

    ''' <summary>Folder of the settings files and of the default database; tests point it elsewhere.</summary>
    Public Shared ProgramFolder As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>Set by the database settings: code "123" is the Oracle provider, which this build has not.</summary>
    Public Shared DBTypeCode As String = "SQLite"

    Private Shared ReadOnly SyncRoot As New Object

    Public Shared Function DatabasePath() As String
        Dim DatabaseType As String = "", ServerName As String = "", Path As String = "", Name As String = ""
        Dim WindowsAuthentication As Boolean, UserId As String = "", Password As String = "", Port As String = "", ServiceName As String = ""
        Dim ErrObj As New Data.Common.ErrorObj
        Manage.SettingsManagement.GetDBSettings(DatabaseType, ServerName, Path, Name, WindowsAuthentication, UserId, Password, Port, ServiceName, ErrObj)
        If Path = "" Then Path = System.IO.Path.Combine(ProgramFolder, "eTimeTrackLite1.mdb")
        Return Path
    End Function

    ''' <summary>Opens the database, creating it with its first rows when the file is missing.</summary>
    Public Shared Function GetConnection() As SqliteConnection
        Dim Path As String = DatabasePath()
        SyncLock SyncRoot
            Dim IsNew As Boolean = Not File.Exists(Path)
            Dim Connection As New SqliteConnection("Data Source=" & Path & ";Version=3;")
            Connection.Open()
            Using Command As New SqliteCommand("PRAGMA foreign_keys=OFF; PRAGMA busy_timeout=5000;", Connection)
                Command.ExecuteNonQuery()
            End Using
            If IsNew Then CreateDatabase(Connection)
            Return Connection
        End SyncLock
    End Function

    Private Shared Sub CreateDatabase(ByVal Connection As SqliteConnection)
        Dim Script As String
        Using Reader As New StreamReader(GetType(DatabaseConnection).Assembly.GetManifestResourceStream("eTimeTrackLiteLibrary.Schema.sql"))
            Script = Reader.ReadToEnd()
        End Using
        Using Transaction As SqliteTransaction = Connection.BeginTransaction()
            Using Command As New SqliteCommand(Script, Connection, Transaction)
                Command.ExecuteNonQuery()
            End Using
            ' A fresh install is evaluated for the seven days the login's trial file also grants, from the day it was installed.
            Using Command As New SqliteCommand("UPDATE MasterSettings SET ExpiryDate=@p1, LastWebCheckDate=@p0, LastBackUpDate=@p0", Connection, Transaction)
                Command.Parameters.AddWithValue("@p0", Date.Today)
                Command.Parameters.AddWithValue("@p1", Date.Today.AddDays(7))
                Command.ExecuteNonQuery()
            End Using
            Transaction.Commit()
        End Using
    End Sub

    Private Shared Function NewCommand(ByVal Connection As SqliteConnection, ByVal Sql As String, ByVal Args() As Object) As SqliteCommand
        Dim Command As New SqliteCommand(Sql, Connection)
        For i As Integer = 0 To Args.Length - 1
            Dim Value As Object = Args(i)
            If Value Is Nothing Then Value = DBNull.Value
            If TypeOf Value Is Boolean Then Value = If(CBool(Value), 1, 0)
            Command.Parameters.AddWithValue("@p" & i, Value)
        Next
        Return Command
    End Function

    ''' <summary>Runs a query and returns its rows; DATETIME columns load as DateTime.</summary>
    Public Shared Function GetDataTable(ByVal Sql As String, ByVal ParamArray Args() As Object) As DataTable
        Dim Table As New DataTable
        Using Connection As SqliteConnection = GetConnection()
            Using Command As SqliteCommand = NewCommand(Connection, Sql, Args)
                Using Adapter As New SqliteDataAdapter(Command)
                    Adapter.Fill(Table)
                End Using
            End Using
        End Using
        Return Table
    End Function

    ''' <summary>Runs a statement and returns the number of rows it changed.</summary>
    Public Shared Function ExecuteNonQuery(ByVal Sql As String, ByVal ParamArray Args() As Object) As Integer
        Using Connection As SqliteConnection = GetConnection()
            Using Command As SqliteCommand = NewCommand(Connection, Sql, Args)
                Return Command.ExecuteNonQuery()
            End Using
        End Using
    End Function

    ''' <summary>Runs a query and returns the first column of its first row, Nothing when none.</summary>
    Public Shared Function ExecuteScalar(ByVal Sql As String, ByVal ParamArray Args() As Object) As Object
        Using Connection As SqliteConnection = GetConnection()
            Using Command As SqliteCommand = NewCommand(Connection, Sql, Args)
                Dim Value As Object = Command.ExecuteScalar()
                If Value Is DBNull.Value Then Return Nothing
                Return Value
            End Using
        End Using
    End Function

    ''' <summary>Runs an INSERT and returns the new row's id.</summary>
    Public Shared Function Insert(ByVal Sql As String, ByVal ParamArray Args() As Object) As Integer
        Using Connection As SqliteConnection = GetConnection()
            Using Command As SqliteCommand = NewCommand(Connection, Sql, Args)
                Command.ExecuteNonQuery()
            End Using
            Using Command As New SqliteCommand("SELECT last_insert_rowid()", Connection)
                Return CInt(Command.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>The column names of a table.</summary>
    Public Shared Function GetColumns(ByVal TableName As String) As List(Of String)
        Dim Columns As New List(Of String)
        For Each Row As DataRow In GetDataTable("PRAGMA table_info(" & TableName & ")").Rows
            Columns.Add(CStr(Row("name")))
        Next
        Return Columns
    End Function

    Private Shared Function FindProperty(ByVal Entity As Object, ByVal Name As String) As PropertyInfo
        Return Entity.GetType().GetProperty(Name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
    End Function

    ''' <summary>Inserts an entity into a table: every column with a property of the same name
    ''' (but the id column) takes its value. Returns the new id, also written to the id property.</summary>
    Public Shared Function InsertEntity(ByVal TableName As String, ByVal Entity As Object, ByVal IdColumn As String) As Integer
        Dim Names As New List(Of String), Values As New List(Of Object)
        For Each Column As String In GetColumns(TableName)
            If String.Compare(Column, IdColumn, True) = 0 Then Continue For
            Dim Prop As PropertyInfo = FindProperty(Entity, Column)
            If Prop Is Nothing OrElse Not Prop.CanRead OrElse Prop.GetIndexParameters().Length > 0 Then Continue For
            Names.Add(Column)
            Values.Add(ToDbValue(Prop.GetValue(Entity, Nothing)))
        Next
        Dim Params As New List(Of String)
        For i As Integer = 0 To Names.Count - 1
            Params.Add("@p" & i)
        Next
        Dim Id As Integer = Insert("INSERT INTO " & TableName & " (" & String.Join(",", Names) & ") VALUES (" & String.Join(",", Params) & ")", Values.ToArray())
        Dim IdProp As PropertyInfo = FindProperty(Entity, IdColumn)
        If IdProp IsNot Nothing AndAlso IdProp.CanWrite Then IdProp.SetValue(Entity, Convert.ChangeType(Id, IdProp.PropertyType), Nothing)
        Return Id
    End Function

    ''' <summary>Updates the row of an entity by its id column from the properties named as the columns.</summary>
    Public Shared Function UpdateEntity(ByVal TableName As String, ByVal Entity As Object, ByVal IdColumn As String) As Integer
        Dim Sets As New List(Of String), Values As New List(Of Object)
        For Each Column As String In GetColumns(TableName)
            If String.Compare(Column, IdColumn, True) = 0 Then Continue For
            Dim Prop As PropertyInfo = FindProperty(Entity, Column)
            If Prop Is Nothing OrElse Not Prop.CanRead OrElse Prop.GetIndexParameters().Length > 0 Then Continue For
            Sets.Add(Column & "=@p" & Values.Count)
            Values.Add(ToDbValue(Prop.GetValue(Entity, Nothing)))
        Next
        Values.Add(FindProperty(Entity, IdColumn).GetValue(Entity, Nothing))
        Return ExecuteNonQuery("UPDATE " & TableName & " SET " & String.Join(",", Sets) & " WHERE " & IdColumn & "=@p" & (Values.Count - 1), Values.ToArray())
    End Function

    Private Shared Function ToDbValue(ByVal Value As Object) As Object
        If Value Is Nothing Then Return DBNull.Value
        If TypeOf Value Is Date AndAlso CDate(Value) = Date.MinValue Then Return DBNull.Value
        If TypeOf Value Is ICollection Then Return DBNull.Value
        Return Value
    End Function

    ''' <summary>Sets each property of an entity from the row's column of the same name.</summary>
    Public Shared Sub FillEntity(ByVal Entity As Object, ByVal Row As DataRow)
        For Each Column As DataColumn In Row.Table.Columns
            Dim Prop As PropertyInfo = FindProperty(Entity, Column.ColumnName)
            If Prop Is Nothing OrElse Not Prop.CanWrite OrElse Prop.GetIndexParameters().Length > 0 Then Continue For
            Dim Value As Object = Row(Column)
            Try
                If Value Is DBNull.Value Then
                    If Prop.PropertyType Is GetType(String) Then Prop.SetValue(Entity, "", Nothing)
                    Continue For
                End If
                Dim Target As Type = If(Nullable.GetUnderlyingType(Prop.PropertyType), Prop.PropertyType)
                If Target Is GetType(Object) Then
                    Prop.SetValue(Entity, Value, Nothing)
                ElseIf Target Is GetType(Boolean) Then
                    Prop.SetValue(Entity, CBool(Value), Nothing)
                ElseIf Target Is GetType(Date) Then
                    Prop.SetValue(Entity, CDate(Value), Nothing)
                ElseIf Target Is GetType(String) AndAlso TypeOf Value Is Date Then
                    Prop.SetValue(Entity, CDate(Value).ToString("yyyy-MM-dd HH:mm:ss"), Nothing)
                ElseIf Target.IsAssignableFrom(Value.GetType()) Then
                    Prop.SetValue(Entity, Value, Nothing)
                Else
                    Prop.SetValue(Entity, Convert.ChangeType(Value, Target), Nothing)
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>Applies a DataColumn filter expression (as the forms build them) to loaded rows.</summary>
    Public Shared Function FilterTable(ByVal Table As DataTable, ByVal FilterExpression As String, Optional ByVal Sort As String = "") As DataTable
        If String.IsNullOrEmpty(FilterExpression) AndAlso String.IsNullOrEmpty(Sort) Then Return Table
        Dim View As New DataView(Table)
        If Not String.IsNullOrEmpty(FilterExpression) Then View.RowFilter = FilterExpression
        If Not String.IsNullOrEmpty(Sort) Then View.Sort = Sort
        Return View.ToTable()
    End Function

    ''' <summary>Closes what the programs hold open; the connections here are opened per call.</summary>
    Public Shared Sub UnloadDB(ByVal ReleaseAll As Boolean)
        SqliteConnection.ClearAllPools()
    End Sub

    ''' <summary>The online downloader's settings: interval in minutes, text export, its folder, auto-login and its user.</summary>
    Public Shared Sub GetDownloaderSettings(ByRef DownloadInterval As Integer, ByRef DownloadText As Boolean, ByRef DownLoadPath As String, ByRef AutoLogin As Boolean, ByRef User As String, ByRef Password As String)
        Try
            Dim Table As DataTable = GetDataTable("SELECT * FROM DownloaderSettings")
            If Table.Rows.Count = 0 Then Exit Sub
            Dim Row As DataRow = Table.Rows(0)
            DownloadInterval = CInt(Row("DownloadInterval"))
            DownloadText = CBool(Row("DownloadText"))
            DownLoadPath = CStr(Row("DownLoadPath"))
            AutoLogin = CBool(Row("AutoLogin"))
            User = CStr(Row("UserName"))
            Password = Utilities.Encryption64.Decrypt(CStr(Row("Password")), "DownloaderSettings")
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub SaveDownloaderSettings(ByVal DownloadInterval As Integer, ByVal DownloadText As Boolean, ByVal DownLoadPath As String, ByVal AutoLogin As Boolean, ByVal User As String, ByVal Password As String)
        ExecuteNonQuery("DELETE FROM DownloaderSettings")
        ExecuteNonQuery("INSERT INTO DownloaderSettings (DownloadInterval, DownloadText, DownLoadPath, AutoLogin, UserName, Password) VALUES (@p0,@p1,@p2,@p3,@p4,@p5)", DownloadInterval, DownloadText, DownLoadPath, AutoLogin, User, Utilities.Encryption64.Encrypt(Password, "DownloaderSettings"))
    End Sub

    ' == Another attendance database to import from (frmImportFromOtherDatabase)

    ''' <summary>Opens another database by the connection string a Test...ForOtherDB made: OleDb
    ''' (Provider=...; an Access file, which Mono's OleDb can't read), SQLite (Version=3), Oracle
    ''' ((DESCRIPTION=...), which needs Oracle's client library) or else SQL Server.</summary>
    Public Shared Function OpenOtherDB(ByVal ConnectionString As String) As Common.DbConnection
        Dim Invariant As String = "System.Data.SqlClient"
        If ConnectionString.StartsWith("Provider=") Then
            Invariant = "System.Data.OleDb"
        ElseIf ConnectionString.Contains(";Version=3;") Then
            Invariant = "Mono.Data.Sqlite"
        ElseIf ConnectionString.Contains("(DESCRIPTION=") Then
            Invariant = "System.Data.OracleClient"
        End If
        Dim Connection As Common.DbConnection = Common.DbProviderFactories.GetFactory(Invariant).CreateConnection()
        Connection.ConnectionString = ConnectionString
        Connection.Open()
        Return Connection
    End Function

    Private Shared Function TestOtherDB(ByVal ConnectionString As String) As String
        Try
            Using Connection As Common.DbConnection = OpenOtherDB(ConnectionString)
            End Using
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>Tests a database file ("MS Access"): a file this build wrote (SQLite, whatever its
    ''' extension) opens through SQLite, any other through the Jet OleDb provider. Returns "" or the error.</summary>
    Public Shared Function TestDBForOtherDB(ByVal DataType As String, ByVal FilePath As String, ByVal IsPasswordProtected As Boolean, ByVal Password As String, ByRef ConnectionString As String) As String
        If Not File.Exists(FilePath) Then Return "The file " & FilePath & " does not exist."
        Dim Header(15) As Byte
        Using Stream As FileStream = File.OpenRead(FilePath)
            Stream.Read(Header, 0, 16)
        End Using
        If Text.Encoding.ASCII.GetString(Header, 0, 15) = "SQLite format 3" Then
            ConnectionString = "Data Source=" & FilePath & ";Version=3;"
        Else
            ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FilePath & If(IsPasswordProtected, ";Jet OLEDB:Database Password=" & Password, "")
        End If
        Return TestOtherDB(ConnectionString)
    End Function

    Public Shared Function TestSqlDBForOtherDB(ByVal DataType As String, ByVal ServerName As String, ByVal DatabaseName As String, ByVal AuthenticationType As String, ByVal UserName As String, ByVal Password As String, ByRef ConnectionString As String) As String
        ConnectionString = "Data Source=" & ServerName & ";Initial Catalog=" & DatabaseName & ";" & If(AuthenticationType = "Windows Authentication", "Integrated Security=SSPI", "User ID=" & UserName & ";Password=" & Password)
        Return TestOtherDB(ConnectionString)
    End Function

    Public Shared Function TestOracleDBForOtherDB(ByVal Host As String, ByVal UserName As String, ByVal Password As String, ByVal Port As String, ByVal ServiceName As String, ByRef ConnectionString As String) As String
        ConnectionString = "Data Source=(DESCRIPTION=(ADDRESS=(PROTOCOL=TCP)(HOST=" & Host & ")(PORT=" & Port & "))(CONNECT_DATA=(SERVICE_NAME=" & ServiceName & ")));User Id=" & UserName & ";Password=" & Password
        Return TestOtherDB(ConnectionString)
    End Function

End Class
