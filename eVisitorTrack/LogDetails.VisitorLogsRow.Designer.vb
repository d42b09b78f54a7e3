Option Strict Off
Option Explicit On

Partial Public Class LogDetails
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VisitorDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVisitorMobileNoNull()
            Me(Me.tableVisitorDetails.VisitorMobileNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVisitorEMailNull() As Boolean
            Return Me.IsNull(Me.tableVisitorDetails.VisitorEMailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVisitorEMailNull()
            Me(Me.tableVisitorDetails.VisitorEMailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVisitorTypeNull() As Boolean
            Return Me.IsNull(Me.tableVisitorDetails.VisitorTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVisitorTypeNull()
            Me(Me.tableVisitorDetails.VisitorTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVisitorRemarksNull() As Boolean
            Return Me.IsNull(Me.tableVisitorDetails.VisitorRemarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVisitorRemarksNull()
            Me(Me.tableVisitorDetails.VisitorRemarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFingerPrintNull() As Boolean
            Return Me.IsNull(Me.tableVisitorDetails.FingerPrintColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFingerPrintNull()
            Me(Me.tableVisitorDetails.FingerPrintColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVisitCountNull() As Boolean
            Return Me.IsNull(Me.tableVisitorDetails.VisitCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVisitCountNull()
            Me(Me.tableVisitorDetails.VisitCountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VisitorLogsRow
        Inherits Global.System.Data.DataRow
        
        Private tableVisitorLogs As VisitorLogsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVisitorLogs = CType(Me.Table,VisitorLogsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VisitorName() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VisitorNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VisitorName' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VisitorNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VisitorCompany() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VisitorCompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VisitorCompany' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VisitorCompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Purpose() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.PurposeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Purpose' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.PurposeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VisitorIntime() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VisitorIntimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VisitorIntime' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VisitorIntimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VisitorOutTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VisitorOutTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VisitorOutTime' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VisitorOutTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GateNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.GateNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GateNo' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.GateNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IsAlone() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.IsAloneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsAlone' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.IsAloneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VehicleType() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VehicleTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VehicleType' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VehicleTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VechileRegNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VechileRegNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VechileRegNo' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VechileRegNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VisitorLogRemarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VisitorLogRemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VisitorLogRemarks' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VisitorLogRemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VisitorStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VisitorStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VisitorStatus' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VisitorStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdCard() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.IdCardColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdCard' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.IdCardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NoofPeople() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.NoofPeopleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoofPeople' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.NoofPeopleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ToMeet() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.ToMeetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToMeet' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.ToMeetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ToMeetCompany() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.ToMeetCompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToMeetCompany' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.ToMeetCompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ToMeetDepartment() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.ToMeetDepartmentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToMeetDepartment' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.ToMeetDepartmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VisitorLogDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VisitorLogDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VisitorLogDate' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VisitorLogDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PhotoPath1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.PhotoPath1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PhotoPath1' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.PhotoPath1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PhotoPath2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.PhotoPath2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PhotoPath2' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.PhotoPath2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FingerPrint1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.FingerPrint1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FingerPrint1' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.FingerPrint1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FingerPrint2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.FingerPrint2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FingerPrint2' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.FingerPrint2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IssuedDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.IssuedDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IssuedDate' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.IssuedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaterialCarried() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.MaterialCarriedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaterialCarried' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.MaterialCarriedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BadgeValidity() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.BadgeValidityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BadgeValidity' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.BadgeValidityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.DurationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.DurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Duration1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.Duration1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration1' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.Duration1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SerialNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.SerialNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNo' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.SerialNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VisitorAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VisitorAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VisitorAddress' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VisitorAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VisitorMobileNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.VisitorMobileNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VisitorMobileNo' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.VisitorMobileNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmployeeWorkPlace() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.EmployeeWorkPlaceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeWorkPlace' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.EmployeeWorkPlaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmployeeDesignation() As String
            Get
                Try 
                    Return CType(Me(Me.tableVisitorLogs.EmployeeDesignationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeDesignation' in table 'VisitorLogs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisitorLogs.EmployeeDesignationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVisitorNameNull() As Boolean
            Return Me.IsNull(Me.tableVisitorLogs.VisitorNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVisitorNameNull()
            Me(Me.tableVisitorLogs.VisitorNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVisitorCompanyNull() As Boolean
            Return Me.IsNull(Me.tableVisitorLogs.VisitorCompanyColumn)
        End Function
        
    End Class
    
End Class
