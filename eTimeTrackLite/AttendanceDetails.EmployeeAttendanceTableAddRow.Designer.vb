Partial Public Class AttendanceDetails
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EmployeeAttendanceDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeAttendanceRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EmployeeAttendanceRow
            Get
                Return CType(Me.Rows(index),EmployeeAttendanceRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEmployeeAttendanceRow(ByVal row As EmployeeAttendanceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEmployeeAttendanceRow( _
                    ByVal EmployeeId As String,  _
                    ByVal EmployeeCode As String,  _
                    ByVal EmployeeName As String,  _
                    ByVal Department As String,  _
                    ByVal Company As String,  _
                    ByVal _1 As String,  _
                    ByVal _2 As String,  _
                    ByVal _3 As String,  _
                    ByVal _4 As String,  _
                    ByVal _5 As String,  _
                    ByVal _6 As String,  _
                    ByVal _7 As String,  _
                    ByVal _8 As String,  _
                    ByVal _9 As String,  _
                    ByVal _10 As String,  _
                    ByVal _11 As String,  _
                    ByVal _12 As String,  _
                    ByVal _13 As String,  _
                    ByVal _14 As String,  _
                    ByVal _15 As String,  _
                    ByVal _16 As String,  _
                    ByVal _17 As String,  _
                    ByVal _18 As String,  _
                    ByVal _19 As String,  _
                    ByVal _20 As String,  _
                    ByVal _21 As String,  _
                    ByVal _22 As String,  _
                    ByVal _23 As String,  _
                    ByVal _24 As String,  _
                    ByVal _25 As String,  _
                    ByVal _26 As String,  _
                    ByVal _27 As String,  _
                    ByVal _28 As String,  _
                    ByVal _29 As String,  _
                    ByVal _30 As String,  _
                    ByVal _31 As String,  _
                    ByVal _1d1 As String,  _
                    ByVal _2d1 As String,  _
                    ByVal _3d1 As String,  _
                    ByVal _4d1 As String,  _
                    ByVal _5d1 As String,  _
                    ByVal _6d1 As String,  _
                    ByVal _7d1 As String,  _
                    ByVal _8d1 As String,  _
                    ByVal _9d1 As String,  _
                    ByVal _10d1 As String,  _
                    ByVal _11d1 As String,  _
                    ByVal _12d1 As String,  _
                    ByVal _13d1 As String,  _
                    ByVal _14d1 As String,  _
                    ByVal _15d1 As String,  _
                    ByVal _16d1 As String,  _
                    ByVal _17d1 As String,  _
                    ByVal _18d1 As String,  _
                    ByVal _19d1 As String,  _
                    ByVal _20d1 As String,  _
                    ByVal _21d1 As String,  _
                    ByVal _22d1 As String,  _
                    ByVal _23d1 As String,  _
                    ByVal _24d1 As String,  _
                    ByVal _25d1 As String,  _
                    ByVal _26d1 As String,  _
                    ByVal _27d1 As String,  _
                    ByVal _28d1 As String,  _
                    ByVal _29d1 As String,  _
                    ByVal _30d1 As String,  _
                    ByVal _31d1 As String,  _
                    ByVal _1d2 As String,  _
                    ByVal _2d2 As String,  _
                    ByVal _3d2 As String,  _
                    ByVal _4d2 As String,  _
                    ByVal _5d2 As String,  _
                    ByVal _6d2 As String,  _
                    ByVal _7d2 As String,  _
                    ByVal _8d2 As String,  _
                    ByVal _9d2 As String,  _
                    ByVal _10d2 As String,  _
                    ByVal _11d2 As String,  _
                    ByVal _12d2 As String,  _
                    ByVal _13d2 As String,  _
                    ByVal _14d2 As String,  _
                    ByVal _15d2 As String,  _
                    ByVal _16d2 As String,  _
                    ByVal _31d6 As String,  _
                    ByVal _30d6 As String,  _
                    ByVal _29d6 As String,  _
                    ByVal _28d6 As String,  _
                    ByVal _27d6 As String,  _
                    ByVal _26d6 As String,  _
                    ByVal _25d6 As String,  _
                    ByVal _23d6 As String,  _
                    ByVal _24d6 As String,  _
                    ByVal _22d6 As String,  _
                    ByVal _21d6 As String,  _
                    ByVal _20d6 As String,  _
                    ByVal _19d6 As String,  _
                    ByVal _18d6 As String,  _
                    ByVal _17d6 As String,  _
                    ByVal _16d6 As String,  _
                    ByVal _15d6 As String,  _
                    ByVal _14d6 As String,  _
                    ByVal _13d6 As String,  _
                    ByVal _12d6 As String,  _
                    ByVal _11d6 As String,  _
                    ByVal _10d6 As String,  _
                    ByVal _9d6 As String,  _
                    ByVal _8d6 As String,  _
                    ByVal _7d6 As String,  _
                    ByVal _6d6 As String,  _
                    ByVal _5d6 As String,  _
                    ByVal _4d6 As String,  _
                    ByVal _3d6 As String,  _
                    ByVal _2d6 As String,  _
                    ByVal _1d6 As String,  _
                    ByVal _31d5 As String,  _
                    ByVal _30d5 As String,  _
                    ByVal _29d5 As String,  _
                    ByVal _28d5 As String,  _
                    ByVal _27d5 As String,  _
                    ByVal _26d5 As String,  _
                    ByVal _25d5 As String,  _
                    ByVal _24d5 As String,  _
                    ByVal _23d5 As String,  _
                    ByVal _22d5 As String,  _
                    ByVal _21d5 As String,  _
                    ByVal _20d5 As String,  _
                    ByVal _19d5 As String,  _
                    ByVal _18d5 As String,  _
                    ByVal _17d5 As String,  _
                    ByVal _16d5 As String,  _
                    ByVal _15d5 As String,  _
                    ByVal _14d5 As String,  _
                    ByVal _13d5 As String,  _
                    ByVal _12d5 As String,  _
                    ByVal _11d5 As String,  _
                    ByVal _10d5 As String,  _
                    ByVal _9d5 As String,  _
                    ByVal _8d5 As String,  _
                    ByVal _7d5 As String,  _
                    ByVal _6d5 As String,  _
                    ByVal _5d5 As String,  _
                    ByVal _4d5 As String,  _
                    ByVal _3d5 As String,  _
                    ByVal _2d5 As String,  _
                    ByVal _1d5 As String,  _
                    ByVal _31d3 As String,  _
                    ByVal _30d3 As String,  _
                    ByVal _29d3 As String,  _
                    ByVal _28d3 As String,  _
                    ByVal _27d3 As String,  _
                    ByVal _26d3 As String,  _
                    ByVal _25d3 As String,  _
                    ByVal _24d3 As String,  _
                    ByVal _23d3 As String,  _
                    ByVal _22d3 As String,  _
                    ByVal _21d3 As String,  _
                    ByVal _20d3 As String,  _
                    ByVal _19d3 As String,  _
                    ByVal _18d3 As String,  _
                    ByVal _17d3 As String,  _
                    ByVal _16d3 As String,  _
                    ByVal _15d3 As String,  _
                    ByVal _14d3 As String,  _
                    ByVal _13d3 As String,  _
                    ByVal _12d3 As String,  _
                    ByVal _11d3 As String,  _
                    ByVal _10d3 As String,  _
                    ByVal _9d3 As String,  _
                    ByVal _8d3 As String,  _
                    ByVal _7d3 As String,  _
                    ByVal _6d3 As String,  _
                    ByVal _5d3 As String,  _
                    ByVal _4d3 As String,  _
                    ByVal _3d3 As String,  _
                    ByVal _2d3 As String,  _
                    ByVal _1d3 As String,  _
                    ByVal _28d4 As String,  _
                    ByVal _31d4 As String,  _
                    ByVal _30d4 As String,  _
                    ByVal _29d4 As String,  _
                    ByVal _27d4 As String,  _
                    ByVal _26d4 As String,  _
                    ByVal _25d4 As String,  _
                    ByVal _24d4 As String,  _
                    ByVal _23d4 As String,  _
                    ByVal _22d4 As String,  _
                    ByVal _21d4 As String,  _
                    ByVal _20d4 As String,  _
                    ByVal _19d4 As String,  _
                    ByVal _18d4 As String,  _
                    ByVal _17d4 As String,  _
                    ByVal _16d4 As String,  _
                    ByVal _15d4 As String,  _
                    ByVal _14d4 As String,  _
                    ByVal _13d4 As String,  _
                    ByVal _12d4 As String,  _
                    ByVal _11d4 As String,  _
                    ByVal _10d4 As String,  _
                    ByVal _9d4 As String,  _
                    ByVal _8d4 As String,  _
                    ByVal _7d4 As String,  _
                    ByVal _6d4 As String,  _
                    ByVal _5d4 As String,  _
                    ByVal _4d4 As String,  _
                    ByVal _3d4 As String,  _
                    ByVal _2d4 As String,  _
                    ByVal _1d4 As String,  _
                    ByVal _31d2 As String,  _
                    ByVal _30d2 As String,  _
                    ByVal _29d2 As String,  _
                    ByVal _28d2 As String,  _
                    ByVal _27d2 As String,  _
                    ByVal _26d2 As String,  _
                    ByVal _25d2 As String,  _
                    ByVal _24d2 As String,  _
                    ByVal _23d2 As String,  _
                    ByVal _22d2 As String,  _
                    ByVal _21d2 As String,  _
                    ByVal _20d2 As String,  _
                    ByVal _19d2 As String,  _
                    ByVal _18d2 As String,  _
                    ByVal _1d7 As String,  _
                    ByVal _2d7 As String,  _
                    ByVal _3d7 As String,  _
                    ByVal _4d7 As String,  _
                    ByVal _5d7 As String,  _
                    ByVal _6d7 As String,  _
                    ByVal _7d7 As String,  _
                    ByVal _8d7 As String,  _
                    ByVal _9d7 As String,  _
                    ByVal _10d7 As String,  _
                    ByVal _11d7 As String,  _
                    ByVal _12d7 As String,  _
                    ByVal _13d7 As String,  _
                    ByVal _14d7 As String,  _
                    ByVal _15d7 As String,  _
                    ByVal _16d7 As String,  _
                    ByVal _17d7 As String,  _
                    ByVal _18d7 As String,  _
                    ByVal _19d7 As String,  _
                    ByVal _20d7 As String,  _
                    ByVal _21d7 As String,  _
                    ByVal _22d7 As String,  _
                    ByVal _23d7 As String,  _
                    ByVal _24d7 As String,  _
                    ByVal _27d7 As String,  _
                    ByVal _26d7 As String,  _
                    ByVal _25d7 As String,  _
                    ByVal _28d7 As String,  _
                    ByVal _30d7 As String,  _
                    ByVal _29d7 As String,  _
                    ByVal _31d7 As String,  _
                    ByVal _17d2 As String,  _
                    ByVal PresentDays As String,  _
                    ByVal AbsentDays As String,  _
                    ByVal Holidays As String,  _
                    ByVal WeeklyOff As String,  _
                    ByVal LeaveDays As String,  _
                    ByVal WeeklyOffPresent As String,  _
                    ByVal HolidayPresent As String,  _
                    ByVal LogRecords As String,  _
                    ByVal CL As String,  _
                    ByVal SL As String,  _
                    ByVal PL As String,  _
                    ByVal OtherLeave As String,  _
                    ByVal Sex As String,  _
                    ByVal Age As String,  _
                    ByVal ShiftBeginTime As String,  _
                    ByVal ShiftEndTime As String,  _
                    ByVal LeaveBalance As String,  _
                    ByVal LeaveTaken As String,  _
                    ByVal BreakBeginTime As String,  _
                    ByVal BreakEndTime As String,  _
                    ByVal BreakDuration As String,  _
                    ByVal TotalWeekendHours As String,  _
                    ByVal DaysOnWhichWeekEndWorked As String,  _
                    ByVal Designation As String,  _
                    ByVal MonthName As String,  _
                    ByVal DOJ As String,  _
                    ByVal Grade As String,  _
                    ByVal Team As String,  _
                    ByVal Location As String,  _
                    ByVal Category As String,  _
                    ByVal EmployementType As String,  _
                    ByVal PayDays As String,  _
                    ByVal LateBy As String,  _
                    ByVal EarlyBy As String,  _
                    ByVal TotalDays As String,  _
                    ByVal EmployeeImage As String,  _
                    ByVal CompanyLogo As String,  _
                    ByVal _1d8 As String,  _
                    ByVal _2d8 As String,  _
                    ByVal _3d8 As String,  _
                    ByVal _4d8 As String,  _
                    ByVal _5d8 As String,  _
                    ByVal _6d8 As String,  _
                    ByVal _7d8 As String,  _
                    ByVal _8d8 As String,  _
                    ByVal _9d8 As String,  _
                    ByVal _10d8 As String,  _
                    ByVal _11d8 As String,  _
                    ByVal _12d8 As String,  _
                    ByVal _13d8 As String,  _
                    ByVal _14d8 As String,  _
                    ByVal _15d8 As String,  _
                    ByVal _16d8 As String,  _
                    ByVal _17d8 As String,  _
                    ByVal _18d8 As String,  _
                    ByVal _19d8 As String,  _
                    ByVal _20d8 As String,  _
                    ByVal _21d8 As String,  _
                    ByVal _22d8 As String,  _
                    ByVal _23d8 As String,  _
                    ByVal _24d8 As String,  _
                    ByVal _25d8 As String,  _
                    ByVal _26d8 As String,  _
                    ByVal _27d8 As String,  _
                    ByVal _28d8 As String,  _
                    ByVal _29d8 As String,  _
                    ByVal _30d8 As String,  _
                    ByVal _31d8 As String,  _
                    ByVal _1d9 As String,  _
                    ByVal _2d9 As String,  _
                    ByVal _3d9 As String,  _
                    ByVal _4d9 As String,  _
                    ByVal _5d9 As String,  _
                    ByVal _6d9 As String,  _
                    ByVal _7d9 As String,  _
                    ByVal _8d9 As String,  _
                    ByVal _9d9 As String,  _
                    ByVal _10d9 As String,  _
                    ByVal _11d9 As String,  _
                    ByVal _12d9 As String,  _
                    ByVal _13d9 As String,  _
                    ByVal _14d9 As String,  _
                    ByVal _15d9 As String,  _
                    ByVal _16d9 As String,  _
                    ByVal _17d9 As String,  _
                    ByVal _18d9 As String,  _
                    ByVal _19d9 As String,  _
                    ByVal _20d9 As String,  _
                    ByVal _21d9 As String,  _
                    ByVal _22d9 As String,  _
                    ByVal _23d9 As String,  _
                    ByVal _24d9 As String,  _
                    ByVal _25d9 As String,  _
                    ByVal _26d9 As String,  _
                    ByVal _27d9 As String,  _
                    ByVal _28d9 As String,  _
                    ByVal _29d9 As String,  _
                    ByVal _30d9 As String,  _
                    ByVal _31d9 As String) As EmployeeAttendanceRow
            Dim rowEmployeeAttendanceRow As EmployeeAttendanceRow = CType(Me.NewRow,EmployeeAttendanceRow)
            Dim columnValuesArray() As Object = New Object() {EmployeeId, EmployeeCode, EmployeeName, Department, Company, _1, _2, _3, _4, _5, _6, _7, _8, _9, _10, _11, _12, _13, _14, _15, _16, _17, _18, _19, _20, _21, _22, _23, _24, _25, _26, _27, _28, _29, _30, _31, _1d1, _2d1, _3d1, _4d1, _5d1, _6d1, _7d1, _8d1, _9d1, _10d1, _11d1, _12d1, _13d1, _14d1, _15d1, _16d1, _17d1, _18d1, _19d1, _20d1, _21d1, _22d1, _23d1, _24d1, _25d1, _26d1, _27d1, _28d1, _29d1, _30d1, _31d1, _1d2, _2d2, _3d2, _4d2, _5d2, _6d2, _7d2, _8d2, _9d2, _10d2, _11d2, _12d2, _13d2, _14d2, _15d2, _16d2, _31d6, _30d6, _29d6, _28d6, _27d6, _26d6, _25d6, _23d6, _24d6, _22d6, _21d6, _20d6, _19d6, _18d6, _17d6, _16d6, _15d6, _14d6, _13d6, _12d6, _11d6, _10d6, _9d6, _8d6, _7d6, _6d6, _5d6, _4d6, _3d6, _2d6, _1d6, _31d5, _30d5, _29d5, _28d5, _27d5, _26d5, _25d5, _24d5, _23d5, _22d5, _21d5, _20d5, _19d5, _18d5, _17d5, _16d5, _15d5, _14d5, _13d5, _12d5, _11d5, _10d5, _9d5, _8d5, _7d5, _6d5, _5d5, _4d5, _3d5, _2d5, _1d5, _31d3, _30d3, _29d3, _28d3, _27d3, _26d3, _25d3, _24d3, _23d3, _22d3, _21d3, _20d3, _19d3, _18d3, _17d3, _16d3, _15d3, _14d3, _13d3, _12d3, _11d3, _10d3, _9d3, _8d3, _7d3, _6d3, _5d3, _4d3, _3d3, _2d3, _1d3, _28d4, _31d4, _30d4, _29d4, _27d4, _26d4, _25d4, _24d4, _23d4, _22d4, _21d4, _20d4, _19d4, _18d4, _17d4, _16d4, _15d4, _14d4, _13d4, _12d4, _11d4, _10d4, _9d4, _8d4, _7d4, _6d4, _5d4, _4d4, _3d4, _2d4, _1d4, _31d2, _30d2, _29d2, _28d2, _27d2, _26d2, _25d2, _24d2, _23d2, _22d2, _21d2, _20d2, _19d2, _18d2, _1d7, _2d7, _3d7, _4d7, _5d7, _6d7, _7d7, _8d7, _9d7, _10d7, _11d7, _12d7, _13d7, _14d7, _15d7, _16d7, _17d7, _18d7, _19d7, _20d7, _21d7, _22d7, _23d7, _24d7, _27d7, _26d7, _25d7, _28d7, _30d7, _29d7, _31d7, _17d2, PresentDays, AbsentDays, Holidays, WeeklyOff, LeaveDays, WeeklyOffPresent, HolidayPresent, LogRecords, CL, SL, PL, OtherLeave, Sex, Age, ShiftBeginTime, ShiftEndTime, LeaveBalance, LeaveTaken, BreakBeginTime, BreakEndTime, BreakDuration, TotalWeekendHours, DaysOnWhichWeekEndWorked, Designation, MonthName, DOJ, Grade, Team, Location, Category, EmployementType, PayDays, LateBy, EarlyBy, TotalDays, EmployeeImage, CompanyLogo, _1d8, _2d8, _3d8, _4d8, _5d8, _6d8, _7d8, _8d8, _9d8, _10d8, _11d8, _12d8, _13d8, _14d8, _15d8, _16d8, _17d8, _18d8, _19d8, _20d8, _21d8, _22d8, _23d8, _24d8, _25d8, _26d8, _27d8, _28d8, _29d8, _30d8, _31d8, _1d9, _2d9, _3d9, _4d9, _5d9, _6d9, _7d9, _8d9, _9d9, _10d9, _11d9, _12d9, _13d9, _14d9, _15d9, _16d9, _17d9, _18d9, _19d9, _20d9, _21d9, _22d9, _23d9, _24d9, _25d9, _26d9, _27d9, _28d9, _29d9, _30d9, _31d9}
            rowEmployeeAttendanceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEmployeeAttendanceRow)
            Return rowEmployeeAttendanceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EmployeeAttendanceDataTable = CType(MyBase.Clone,EmployeeAttendanceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmployeeAttendanceDataTable()
        End Function
        
    End Class
    
End Class
