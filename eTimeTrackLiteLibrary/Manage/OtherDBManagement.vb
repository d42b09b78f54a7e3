Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Reads another attendance database (opened by DatabaseConnection.OpenOtherDB) for the
    ''' import: its Employees (EmployeeCode, EmployeeName, Gender, Status, DOJ, DOC, DOR, DOB,
    ''' EmployeeCodeInDevice, UIDNo, EmployeeDeviceGroup, BioPassword, CardNumber) and its log tables
    ''' DeviceLogs... (DeviceId, UserId, LogDate) with their Devices; what it reads is stored here.</summary>
    Public Class OtherDBManagement

        Private Shared Function Query(ByVal ConnectionString As String, ByVal Sql As String) As DataTable
            Dim Table As New DataTable
            Using Connection As Common.DbConnection = DatabaseConnection.OpenOtherDB(ConnectionString)
                Using Command As Common.DbCommand = Connection.CreateCommand()
                    Command.CommandText = Sql
                    Call New ReaderAdapter().Load(Table, Command.ExecuteReader())
                End Using
            End Using
            Return Table
        End Function

        ''' <summary>Fills a table from a reader without the key a joined table's columns bring along (the
        ''' Devices key of the logs), so that every row stays.</summary>
        Private Class ReaderAdapter
            Inherits Common.DataAdapter
            Public Function Load(ByVal Table As DataTable, ByVal Reader As IDataReader) As Integer
                Return Fill(Table, Reader)
            End Function
        End Class

        ''' <summary>The employees of the other database; the second view gives their device details
        ''' (EmployeeCodeInDevice, BioPassword, CardNumber), held in the same rows.</summary>
        Public Shared Sub ImportEmployeesFromOtherDB(ByVal ConnectionString As String, ByRef EmployeeList As DataView, ByRef EmployeeDeviceDetails As DataView, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = Query(ConnectionString, "SELECT * FROM Employees")
                EmployeeList = New DataView(Table)
                EmployeeDeviceDetails = New DataView(Table)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The log tables of the other database (TABLE_NAME DeviceLogs, DeviceLogs_month_year ...).</summary>
        Public Shared Sub GetDeviceLogsSchemaFromOtherDB(ByVal ConnectionString As String, ByRef TableList As DataView, ByRef ErrObj As ErrorObj)
            Try
                Using Connection As Common.DbConnection = DatabaseConnection.OpenOtherDB(ConnectionString)
                    TableList = New DataView(Connection.GetSchema("Tables"), "TABLE_NAME LIKE 'DeviceLogs*'", "TABLE_NAME", DataViewRowState.CurrentRows)
                End Using
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The logs of one log table with the columns of their device.</summary>
        Public Shared Sub GetDeviceLogsOtherDB(ByVal ConnectionString As String, ByRef Logs As DataView, ByVal TableName As String, ByRef ErrObj As ErrorObj)
            Try
                If TableName.Contains("]") Then ErrObj.Message = "Invalid table name " & TableName : Exit Sub
                Logs = New DataView(Query(ConnectionString, "SELECT d.*, l.* FROM [" & TableName & "] l LEFT JOIN Devices d ON d.DeviceId=l.DeviceId"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Adds a device met in the other database's logs to this database.</summary>
        Public Shared Sub AddDeviceOtherDB(ByRef DeviceId As Integer, ByVal Device As Device, ByRef ErrObj As ErrorObj)
            DeviceManagement.AddDevice(DeviceId, Device, ErrObj)
        End Sub

        ''' <summary>Stores an imported employee's device password, card number and group (and the
        ''' fingerprint templates given).</summary>
        Public Shared Sub SaveEmployeeBioOtherDB(ByVal EmployeeId As Integer, ByVal Password As String, ByVal CardNumber As String, ByVal Group As Integer, ByVal DeviceList As ArrayList, ByVal DeviceGroupCode As String, ByVal Templates As ArrayList, ByVal Parameters As String, ByRef ErrObj As ErrorObj, ByVal Flag As Integer)
            DeviceManagement.SaveEmployeeBio(EmployeeId, Password, CardNumber, Group, Templates, "", "", ErrObj, Nothing, Nothing, Flag)
        End Sub

    End Class
End Namespace
