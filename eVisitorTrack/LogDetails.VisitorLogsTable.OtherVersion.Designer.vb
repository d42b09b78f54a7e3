Partial Public Class LogDetails
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VisitorLogsDataTable
        Inherits Global.System.Data.TypedTableBase(Of VisitorLogsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VisitorLogs"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisitorNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitorName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisitorCompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitorCompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PurposeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurpose
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisitorIntimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitorIntime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisitorOutTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitorOutTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GateNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGateNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsAloneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsAlone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VehicleTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVehicleType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VechileRegNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVechileRegNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisitorLogRemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitorLogRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisitorStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitorStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdCardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCard
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NoofPeopleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoofPeople
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ToMeetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToMeet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ToMeetCompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToMeetCompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ToMeetDepartmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToMeetDepartment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisitorLogDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitorLogDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PhotoPath1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhotoPath1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PhotoPath2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhotoPath2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FingerPrint1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFingerPrint1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FingerPrint2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFingerPrint2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IssuedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIssuedDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaterialCarriedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaterialCarried
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BadgeValidityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBadgeValidity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Duration1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SerialNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisitorAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitorAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisitorMobileNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitorMobileNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmployeeWorkPlaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeWorkPlace
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmployeeDesignationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeDesignation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VisitorLogsRow
            Get
                Return CType(Me.Rows(index),VisitorLogsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVisitorLogsRow(ByVal row As VisitorLogsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVisitorLogsRow( _
                    ByVal VisitorName As String,  _
                    ByVal VisitorCompany As String,  _
                    ByVal Purpose As String,  _
                    ByVal VisitorIntime As String,  _
                    ByVal VisitorOutTime As String,  _
                    ByVal GateNo As String,  _
                    ByVal IsAlone As String,  _
                    ByVal VehicleType As String,  _
                    ByVal VechileRegNo As String,  _
                    ByVal VisitorLogRemarks As String,  _
                    ByVal VisitorStatus As String,  _
                    ByVal IdCard As String,  _
                    ByVal NoofPeople As String,  _
                    ByVal ToMeet As String,  _
                    ByVal ToMeetCompany As String,  _
                    ByVal ToMeetDepartment As String,  _
                    ByVal VisitorLogDate As String,  _
                    ByVal PhotoPath1 As String,  _
                    ByVal PhotoPath2 As String,  _
                    ByVal FingerPrint1 As String,  _
                    ByVal FingerPrint2 As String,  _
                    ByVal IssuedDate As String,  _
                    ByVal MaterialCarried As String,  _
                    ByVal BadgeValidity As String,  _
                    ByVal Duration As String,  _
                    ByVal Duration1 As String,  _
                    ByVal SerialNo As String,  _
                    ByVal VisitorAddress As String,  _
                    ByVal VisitorMobileNo As String,  _
                    ByVal EmployeeWorkPlace As String,  _
                    ByVal EmployeeDesignation As String) As VisitorLogsRow
            Dim rowVisitorLogsRow As VisitorLogsRow = CType(Me.NewRow,VisitorLogsRow)
            Dim columnValuesArray() As Object = New Object() {VisitorName, VisitorCompany, Purpose, VisitorIntime, VisitorOutTime, GateNo, IsAlone, VehicleType, VechileRegNo, VisitorLogRemarks, VisitorStatus, IdCard, NoofPeople, ToMeet, ToMeetCompany, ToMeetDepartment, VisitorLogDate, PhotoPath1, PhotoPath2, FingerPrint1, FingerPrint2, IssuedDate, MaterialCarried, BadgeValidity, Duration, Duration1, SerialNo, VisitorAddress, VisitorMobileNo, EmployeeWorkPlace, EmployeeDesignation}
            rowVisitorLogsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVisitorLogsRow)
            Return rowVisitorLogsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VisitorLogsDataTable = CType(MyBase.Clone,VisitorLogsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VisitorLogsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnVisitorName = MyBase.Columns("VisitorName")
            Me.columnVisitorCompany = MyBase.Columns("VisitorCompany")
            Me.columnPurpose = MyBase.Columns("Purpose")
            Me.columnVisitorIntime = MyBase.Columns("VisitorIntime")
            Me.columnVisitorOutTime = MyBase.Columns("VisitorOutTime")
            Me.columnGateNo = MyBase.Columns("GateNo")
            Me.columnIsAlone = MyBase.Columns("IsAlone")
            Me.columnVehicleType = MyBase.Columns("VehicleType")
            Me.columnVechileRegNo = MyBase.Columns("VechileRegNo")
            Me.columnVisitorLogRemarks = MyBase.Columns("VisitorLogRemarks")
            Me.columnVisitorStatus = MyBase.Columns("VisitorStatus")
            Me.columnIdCard = MyBase.Columns("IdCard")
            Me.columnNoofPeople = MyBase.Columns("NoofPeople")
            Me.columnToMeet = MyBase.Columns("ToMeet")
            Me.columnToMeetCompany = MyBase.Columns("ToMeetCompany")
            Me.columnToMeetDepartment = MyBase.Columns("ToMeetDepartment")
            Me.columnVisitorLogDate = MyBase.Columns("VisitorLogDate")
            Me.columnPhotoPath1 = MyBase.Columns("PhotoPath1")
            Me.columnPhotoPath2 = MyBase.Columns("PhotoPath2")
            Me.columnFingerPrint1 = MyBase.Columns("FingerPrint1")
            Me.columnFingerPrint2 = MyBase.Columns("FingerPrint2")
            Me.columnIssuedDate = MyBase.Columns("IssuedDate")
            Me.columnMaterialCarried = MyBase.Columns("MaterialCarried")
            Me.columnBadgeValidity = MyBase.Columns("BadgeValidity")
            Me.columnDuration = MyBase.Columns("Duration")
            Me.columnDuration1 = MyBase.Columns("Duration1")
            Me.columnSerialNo = MyBase.Columns("SerialNo")
            Me.columnVisitorAddress = MyBase.Columns("VisitorAddress")
            Me.columnVisitorMobileNo = MyBase.Columns("VisitorMobileNo")
            Me.columnEmployeeWorkPlace = MyBase.Columns("EmployeeWorkPlace")
            Me.columnEmployeeDesignation = MyBase.Columns("EmployeeDesignation")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnVisitorName = New Global.System.Data.DataColumn("VisitorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitorName)
            Me.columnVisitorCompany = New Global.System.Data.DataColumn("VisitorCompany", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitorCompany)
            Me.columnPurpose = New Global.System.Data.DataColumn("Purpose", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurpose)
            Me.columnVisitorIntime = New Global.System.Data.DataColumn("VisitorIntime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitorIntime)
            Me.columnVisitorOutTime = New Global.System.Data.DataColumn("VisitorOutTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitorOutTime)
            Me.columnGateNo = New Global.System.Data.DataColumn("GateNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGateNo)
            Me.columnIsAlone = New Global.System.Data.DataColumn("IsAlone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsAlone)
            Me.columnVehicleType = New Global.System.Data.DataColumn("VehicleType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVehicleType)
            Me.columnVechileRegNo = New Global.System.Data.DataColumn("VechileRegNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVechileRegNo)
            Me.columnVisitorLogRemarks = New Global.System.Data.DataColumn("VisitorLogRemarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitorLogRemarks)
            Me.columnVisitorStatus = New Global.System.Data.DataColumn("VisitorStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitorStatus)
            Me.columnIdCard = New Global.System.Data.DataColumn("IdCard", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCard)
            Me.columnNoofPeople = New Global.System.Data.DataColumn("NoofPeople", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoofPeople)
            Me.columnToMeet = New Global.System.Data.DataColumn("ToMeet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToMeet)
            Me.columnToMeetCompany = New Global.System.Data.DataColumn("ToMeetCompany", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToMeetCompany)
            Me.columnToMeetDepartment = New Global.System.Data.DataColumn("ToMeetDepartment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToMeetDepartment)
            Me.columnVisitorLogDate = New Global.System.Data.DataColumn("VisitorLogDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitorLogDate)
            Me.columnPhotoPath1 = New Global.System.Data.DataColumn("PhotoPath1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhotoPath1)
            Me.columnPhotoPath2 = New Global.System.Data.DataColumn("PhotoPath2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhotoPath2)
            Me.columnFingerPrint1 = New Global.System.Data.DataColumn("FingerPrint1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFingerPrint1)
            Me.columnFingerPrint2 = New Global.System.Data.DataColumn("FingerPrint2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFingerPrint2)
            Me.columnIssuedDate = New Global.System.Data.DataColumn("IssuedDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIssuedDate)
            Me.columnMaterialCarried = New Global.System.Data.DataColumn("MaterialCarried", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaterialCarried)
            Me.columnBadgeValidity = New Global.System.Data.DataColumn("BadgeValidity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBadgeValidity)
            Me.columnDuration = New Global.System.Data.DataColumn("Duration", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration)
            Me.columnDuration1 = New Global.System.Data.DataColumn("Duration1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration1)
            Me.columnSerialNo = New Global.System.Data.DataColumn("SerialNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNo)
            Me.columnVisitorAddress = New Global.System.Data.DataColumn("VisitorAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitorAddress)
            Me.columnVisitorMobileNo = New Global.System.Data.DataColumn("VisitorMobileNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitorMobileNo)
            Me.columnEmployeeWorkPlace = New Global.System.Data.DataColumn("EmployeeWorkPlace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeWorkPlace)
            Me.columnEmployeeDesignation = New Global.System.Data.DataColumn("EmployeeDesignation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeDesignation)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVisitorLogsRow() As VisitorLogsRow
            Return CType(Me.NewRow,VisitorLogsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VisitorLogsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VisitorLogsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VisitorLogsRowChanged(Me, New VisitorLogsRowChangeEvent(CType(e.Row,VisitorLogsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VisitorLogsRowChanging(Me, New VisitorLogsRowChangeEvent(CType(e.Row,VisitorLogsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VisitorLogsRowDeleted(Me, New VisitorLogsRowChangeEvent(CType(e.Row,VisitorLogsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VisitorLogsRowDeleting(Me, New VisitorLogsRowChangeEvent(CType(e.Row,VisitorLogsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVisitorLogsRow(ByVal row As VisitorLogsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
