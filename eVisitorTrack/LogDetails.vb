''' <summary>
''' The typed DataSet LogDetails' body with its four tables, the rest of ReportDetailsDataTable,
''' VehicleLogRow, and the row-change event classes and delegates (the other built LogDetails.*.vb
''' files hold the rest of the one class).
''' </summary>
Partial Public Class LogDetails

    ''' <summary>
    ''' Each table field is created once in New and added to Tables; the read-only properties below
    ''' return these same instances, so filling a table through a property fills the DataSet itself.
    ''' </summary>
    Private tableReportDetails As ReportDetailsDataTable
    Private tableVisitorDetails As VisitorDetailsDataTable
    Private tableVisitorLogs As VisitorLogsDataTable
    Private tableVehicleLog As VehicleLogDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket the building of the tables, and EndInit runs only after the
    ''' last Tables.Add.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.BeginInit
        ' DataSetName is the root element name when the set is written as XML.
        Me.DataSetName = "LogDetails"
        ' The tables are added in a fixed order (ReportDetails, VisitorDetails, VisitorLogs,
        ' VehicleLog), so Tables(0) to Tables(3) index them in that order.
        Me.tableReportDetails = New ReportDetailsDataTable()
        Me.Tables.Add(Me.tableReportDetails)
        Me.tableVisitorDetails = New VisitorDetailsDataTable()
        Me.Tables.Add(Me.tableVisitorDetails)
        Me.tableVisitorLogs = New VisitorLogsDataTable()
        Me.Tables.Add(Me.tableVisitorLogs)
        Me.tableVehicleLog = New VehicleLogDataTable()
        Me.Tables.Add(Me.tableVehicleLog)
        Me.EndInit
    End Sub

    ''' <summary>
    ''' Each call returns the table built in New, not a new one.
    ''' </summary>
    Public ReadOnly Property ReportDetails() As ReportDetailsDataTable
        Get
            Return Me.tableReportDetails
        End Get
    End Property

    Public ReadOnly Property VisitorDetails() As VisitorDetailsDataTable
        Get
            Return Me.tableVisitorDetails
        End Get
    End Property

    Public ReadOnly Property VisitorLogs() As VisitorLogsDataTable
        Get
            Return Me.tableVisitorLogs
        End Get
    End Property

    Public ReadOnly Property VehicleLog() As VehicleLogDataTable
        Get
            Return Me.tableVehicleLog
        End Get
    End Property

    Partial Public Class ReportDetailsDataTable

        ''' <summary>
        ''' The columns are kept in fields so the Column properties return them without a lookup by
        ''' name.
        ''' </summary>
        Private columnReportName As Global.System.Data.DataColumn
        Private columnFromDate As Global.System.Data.DataColumn
        Private columnToDate As Global.System.Data.DataColumn
        Private columnPrintDate As Global.System.Data.DataColumn
        Private columnUserName As Global.System.Data.DataColumn
        Private columnUserRole As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            ' TableName is set before the columns are added; all six columns are strings, so
            ' FromDate, ToDate and PrintDate hold text that callers must format before storing.
            Me.TableName = "ReportDetails"
            Me.BeginInit
            ' Columns.Add returns the new DataColumn, which is kept in its field; the name string
            ' is what lookups by column name match.
            Me.columnReportName = Me.Columns.Add("ReportName", GetType(String))
            Me.columnFromDate = Me.Columns.Add("FromDate", GetType(String))
            Me.columnToDate = Me.Columns.Add("ToDate", GetType(String))
            Me.columnPrintDate = Me.Columns.Add("PrintDate", GetType(String))
            Me.columnUserName = Me.Columns.Add("UserName", GetType(String))
            Me.columnUserRole = Me.Columns.Add("UserRole", GetType(String))
            Me.EndInit
        End Sub

        Public ReadOnly Property ReportNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportName
            End Get
        End Property

        Public ReadOnly Property FromDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromDate
            End Get
        End Property

        Public ReadOnly Property ToDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToDate
            End Get
        End Property

        Public ReadOnly Property PrintDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintDate
            End Get
        End Property

        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property

        Public ReadOnly Property UserRoleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserRole
            End Get
        End Property

        ''' <summary>
        ''' NewRow calls NewRowFromBuilder below, so the cast to ReportDetailsRow holds; the row
        ''' stays detached until it is added to Rows.
        ''' </summary>
        Public Function NewReportDetailsRow() As ReportDetailsRow
            Return CType(Me.NewRow, ReportDetailsRow)
        End Function

        ''' <summary>
        ''' This override makes each row the table creates a ReportDetailsRow rather than a plain
        ''' DataRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportDetailsRow(builder)
        End Function

        ''' <summary>
        ''' GetRowType names the same row class that NewRowFromBuilder creates, so the two must stay
        ''' in step.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportDetailsRow)
        End Function
    End Class

    Partial Public Class VehicleLogRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Friend, so rows come from the table's DataRowBuilder rather than from outside code.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    ''' <summary>
    ''' These delegates take the matching typed event class for the row changes of the visitor,
    ''' visitor-log and vehicle-log tables.
    ''' </summary>
    Public Delegate Sub VisitorDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As VisitorDetailsRowChangeEvent)
    Public Delegate Sub VisitorLogsRowChangeEventHandler(ByVal sender As Object, ByVal e As VisitorLogsRowChangeEvent)
    Public Delegate Sub VehicleLogRowChangeEventHandler(ByVal sender As Object, ByVal e As VehicleLogRowChangeEvent)

    ''' <summary>
    ''' The row and its DataRowAction are passed to the base class, which holds both for handlers.
    ''' </summary>
    Public Class VisitorDetailsRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs
        Public Sub New(ByVal row As VisitorDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class VisitorLogsRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs
        Public Sub New(ByVal row As VisitorLogsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class VehicleLogRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs
        Public Sub New(ByVal row As VehicleLogRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class
End Class
