Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Salary structures of the employees with their extra earning and deduction lines.</summary>
    Public Class SalaryStructureManagement

        ''' <summary>The columns of an employee that the payroll lists show and filter on, joined to a
        ''' payroll table aliased x (its own columns come first).</summary>
        Friend Const EmployeeJoin As String = " LEFT JOIN Employees e ON e.EmployeeId = x.EmployeeId LEFT JOIN Companies c ON c.CompanyId = e.CompanyId LEFT JOIN Departments d ON d.DepartmentId = e.DepartmentId "
        ''' <summary>
        ''' Meant to follow SELECT and to be used together with EmployeeJoin, because the x alias
        ''' must name the payroll table. Aliasing e.Status as EmployeesStatus gives the employee's
        ''' status its own column name next to the payroll table's columns.
        ''' </summary>
        Friend Const EmployeeColumns As String = "x.*, e.*, e.Status AS EmployeesStatus, c.CompanySName, c.CompanyFName, d.DepartmentSName"

        ''' <summary>Runs a payroll query and keeps the rows of the user's companies that match the filter.</summary>
        Friend Shared Function FilterRows(ByVal Sql As String, ByVal FilterExpression As String, ByVal CompanyIdList As String, ByVal ParamArray Args() As Object) As DataTable
            ' Args go to GetDataTable together with the SQL. The @p0 style parameters in the
            ' callers' SQL take these values.
            Dim Table As DataTable = DatabaseConnection.GetDataTable(Sql, Args)
            ' The company restriction is applied first, and only when a list is given; Nothing or
            ' "" keeps every company. The list is put into the expression as it stands, so it must
            ' be ids separated by commas: "1,3" gives "CompanyId in (1,3)". CompanyId comes from
            ' the e.* columns of EmployeeJoin.
            If Not String.IsNullOrEmpty(CompanyIdList) Then Table = DatabaseConnection.FilterTable(Table, "CompanyId in (" & CompanyIdList & ")")
            ' The caller's filter is then applied to the rows that are left after the company
            ' filter.
            Return DatabaseConnection.FilterTable(Table, FilterExpression)
        End Function

        ''' <summary>"Code:Name" of an employee, as the forms show it.</summary>
        Friend Shared Function EmployeeText(ByVal EmployeeId As Integer) As String
            ' Loads the whole employee row by id. Only the code and the name are used.
            Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Employees WHERE EmployeeId=@p0", EmployeeId)
            ' An unknown id gives "", not an error.
            If Table.Rows.Count = 0 Then Return ""
            Dim Row As DataRow = Table.Rows(0)
            ' If the employee table lacks either column, the id itself is returned as text, so the
            ' form still shows something.
            If Not Table.Columns.Contains("EmployeeCode") OrElse Not Table.Columns.Contains("EmployeeName") Then Return CStr(EmployeeId)
            ' For example, code 101 and name Guard give "101:Guard".
            Return Row("EmployeeCode").ToString() & ":" & Row("EmployeeName").ToString()
        End Function

        ''' <summary>
        ''' LOPPerHour is also exposed as LOP, which is the column name the export selects. The join
        ''' supplies the CompanyId that FilterRows restricts on.
        ''' </summary>
        Private Const StructureSql As String = "SELECT " & EmployeeColumns & ", x.LOPPerHour AS LOP FROM SalaryStructures x" & EmployeeJoin

        Public Shared Sub GetSalaryStructureListwithFilterExpression(ByRef List As DataView, ByVal FilterExpression As String, ByVal CompanyIdList As String, ByRef ErrObj As ErrorObj)
            Try
                ' The list has no ORDER BY, so rows come in the order the database returns them.
                List = New DataView(FilterRows(StructureSql, FilterExpression, CompanyIdList))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetSalaryStructureListByEmployeeId(ByRef List As DataView, ByVal EmployeeId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Reads the structures of one employee, newest effective date first. No company
                ' filter or employee columns are applied here.
                List = New DataView(DatabaseConnection.GetDataTable("SELECT x.*, x.LOPPerHour AS LOP FROM SalaryStructures x WHERE x.EmployeeId=@p0 ORDER BY x.EffectiveDate DESC", EmployeeId))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The structures in the columns of the import file (EmployeeCode first).</summary>
        Public Shared Sub GetSalaryStructureListForExport(ByRef List As DataView, ByVal Condition As String, ByVal CompanyIdList As String, ByRef ErrObj As ErrorObj)
            Try
                ' Rows are ordered by employee and then by effective date before the filter, so
                ' the exported file groups each employee's structures in date order.
                Dim Table As DataTable = FilterRows(StructureSql & " ORDER BY e.EmployeeId, x.EffectiveDate", Condition, CompanyIdList)
                ' ToTable(False, ...) keeps every row, duplicates included, and only these columns
                ' in this order. If any named column is absent it throws, and the message lands in
                ' ErrObj.
                List = New DataView(Table.DefaultView.ToTable(False, "EmployeeCode", "EffectiveDate", "Basic", "HRA", "DA", "Conveyance", "TDS", "PF", "PFEmployerContribution", "ESIC", "ESICEmployerContribution", "PT", "OTPerHour", "LOP"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetSalaryStructureDetailsById(ByRef Item As SalaryStructure, ByRef ErrObj As ErrorObj)
            Try
                ' Item must already carry the SalaryStructureId to look up.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM SalaryStructures WHERE SalaryStructureId=@p0", Item.SalaryStructureId)
                ' When no row matches, Item is left as it was and only the message is set.
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Salary structure not found."
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(Item, Table.Rows(0))
                ' Employee gets the "Code:Name" text from EmployeeText, and this needs the
                ' EmployeeId that FillEntity has just set.
                Item.Employee = EmployeeText(Item.EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub AddSalaryStructure(ByRef Item As SalaryStructure, ByRef ErrObj As ErrorObj)
            Try
                ' The key column name is passed along with the entity, as in the update below.
                DatabaseConnection.InsertEntity("SalaryStructures", Item, "SalaryStructureId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateSalaryStructure(ByRef Item As SalaryStructure, ByRef ErrObj As ErrorObj)
            Try
                ' The row is chosen by the SalaryStructureId the item carries, so that id must
                ' belong to an existing structure.
                DatabaseConnection.UpdateEntity("SalaryStructures", Item, "SalaryStructureId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Deletes a structure with its earning and deduction lines.</summary>
        Public Shared Sub DeleteSalaryStructure(ByVal SalaryStructureId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The earning and deduction lines are deleted before the structure itself, so no
                ' line is left pointing at a removed structure. Each statement runs on its own: if
                ' a later one throws, the deletes before it stay done and the message goes to
                ' ErrObj.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM SalaryStructureEarnings WHERE SalaryStructureId=@p0", SalaryStructureId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM SalaryStructureDeductions WHERE SalaryStructureId=@p0", SalaryStructureId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM SalaryStructures WHERE SalaryStructureId=@p0", SalaryStructureId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Adds a structure read from an import file, Employee holding the employee code; a
        ''' structure of the same employee and effective date is replaced. Returns the error text.</summary>
        Public Shared Function ImportEmployeeSalarySturuture(ByVal Item As SalaryStructure) As String
            Try
                ' The code relies on ExecuteScalar giving Nothing when no employee has the code
                ' held in Item.Employee.
                Dim EmployeeId As Object = DatabaseConnection.ExecuteScalar("SELECT EmployeeId FROM Employees WHERE EmployeeCode=@p0", Item.Employee)
                If EmployeeId Is Nothing Then Return "Employee code " & Item.Employee & " does not exist."
                ' The id found replaces whatever EmployeeId the import row carried.
                Item.EmployeeId = CInt(EmployeeId)
                ' date() on both sides compares only the day, so a stored time part does not stop
                ' a match. Text in EffectiveDate that CDate cannot parse throws, and that message
                ' is returned.
                Dim Existing As Object = DatabaseConnection.ExecuteScalar("SELECT SalaryStructureId FROM SalaryStructures WHERE EmployeeId=@p0 AND date(EffectiveDate)=date(@p1)", Item.EmployeeId, CDate(Item.EffectiveDate).ToString("yyyy-MM-dd"))
                If Existing Is Nothing Then
                    DatabaseConnection.InsertEntity("SalaryStructures", Item, "SalaryStructureId")
                Else
                    ' The id of the matching row is reused, so the update overwrites that
                    ' structure instead of adding a second one for the same employee and day.
                    Item.SalaryStructureId = CInt(Existing)
                    DatabaseConnection.UpdateEntity("SalaryStructures", Item, "SalaryStructureId")
                End If
                ' An empty string means success, and any other text is the error message.
                Return ""
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

        Public Shared Sub GetSalaryEarningListBySalaryStructureId(ByRef List As DataView, ByVal SalaryStructureId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Returns every earning line of the structure, in no set order.
                List = New DataView(DatabaseConnection.GetDataTable("SELECT * FROM SalaryStructureEarnings WHERE SalaryStructureId=@p0", SalaryStructureId))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetSalaryDeductableListBySalaryStructureId(ByRef List As DataView, ByVal SalaryStructureId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Returns every deduction line of the structure, in no set order.
                List = New DataView(DatabaseConnection.GetDataTable("SELECT * FROM SalaryStructureDeductions WHERE SalaryStructureId=@p0", SalaryStructureId))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetSalaryEarningDetailsById(ByRef Earning As EarningDetails, ByRef ErrObj As ErrorObj)
            ' The entity's own id property picks the row, so it must be set before the call.
            Fill(Earning, "SalaryStructureEarnings", "SalaryStructureEarningId", Earning.SalaryStructureEarningId, ErrObj)
        End Sub

        Public Shared Sub GetSalaryDeductableDetailsById(ByRef Deduction As DeductableDetails, ByRef ErrObj As ErrorObj)
            ' The entity's own id property picks the row, so it must be set before the call.
            Fill(Deduction, "SalaryStructureDeductions", "SalaryStructureDeductionId", Deduction.SalaryStructureDeductionId, ErrObj)
        End Sub

        Public Shared Sub AddSalaryEarning(ByRef Earning As EarningDetails, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("SalaryStructureEarnings", Earning, "SalaryStructureEarningId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateSalaryEarnings(ByRef Earning As EarningDetails, ByRef ErrObj As ErrorObj)
            Try
                ' The line to change is found by the SalaryStructureEarningId the entity carries.
                DatabaseConnection.UpdateEntity("SalaryStructureEarnings", Earning, "SalaryStructureEarningId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteSalaryEarning(ByVal SalaryStructureEarningId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Removes one earning line only. Its structure stays.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM SalaryStructureEarnings WHERE SalaryStructureEarningId=@p0", SalaryStructureEarningId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub AddSalaryDeductable(ByRef Deduction As DeductableDetails, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("SalaryStructureDeductions", Deduction, "SalaryStructureDeductionId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateSalaryDeductable(ByRef Deduction As DeductableDetails, ByRef ErrObj As ErrorObj)
            Try
                ' The line to change is found by the SalaryStructureDeductionId the entity
                ' carries.
                DatabaseConnection.UpdateEntity("SalaryStructureDeductions", Deduction, "SalaryStructureDeductionId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteSalaryDeductable(ByVal SalaryStructureDeductionId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Removes one deduction line only. Its structure stays.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM SalaryStructureDeductions WHERE SalaryStructureDeductionId=@p0", SalaryStructureDeductionId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The earning types already used in structures and payslips, for the drop-downs.</summary>
        Public Shared Sub GetEarningType(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            ' UNION already merges the types found in both tables. AddDistinct still skips values
            ' the list holds already.
            AddDistinct(List, "SELECT EarningType FROM SalaryStructureEarnings UNION SELECT EarningType FROM PaySlipEarnings", ErrObj)
        End Sub

        Public Shared Sub GetDeductionType(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            AddDistinct(List, "SELECT DeductionType FROM SalaryStructureDeductions UNION SELECT DeductionType FROM PaySlipDeductions", ErrObj)
        End Sub

        ''' <summary>Adds the non-empty values of a one-column query to a list, sorted.</summary>
        Friend Shared Sub AddDistinct(ByRef List As ArrayList, ByVal Sql As String, ByRef ErrObj As ErrorObj)
            Try
                ' A list the caller passes in is appended to, not cleared.
                If List Is Nothing Then List = New ArrayList
                ' The query is wrapped so that ORDER BY 1 sorts it by its single column. Entries
                ' already in the list stay in front of the sorted new ones.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT * FROM (" & Sql & ") ORDER BY 1").Rows
                    Dim Value As String = Row(0).ToString()
                    ' Empty values are skipped, including DBNull, whose ToString is "", and so are
                    ' repeats. For example, a list holding "HRA" and a query giving "", "Bonus",
                    ' "HRA" ends as "HRA", "Bonus".
                    If Value <> "" AndAlso Not List.Contains(Value) Then List.Add(Value)
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Fills an entity from the row of a table with the given id.</summary>
        Friend Shared Sub Fill(ByVal Entity As Object, ByVal TableName As String, ByVal IdColumn As String, ByVal Id As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Only the id is a parameter. TableName and IdColumn become part of the SQL text,
                ' and the callers pass fixed names.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM " & TableName & " WHERE " & IdColumn & "=@p0", Id)
                If Table.Rows.Count = 0 Then
                    ' When no row matches, the entity keeps its values and only the message is
                    ' set.
                    ErrObj.Message = "Record not found."
                Else
                    DatabaseConnection.FillEntity(Entity, Table.Rows(0))
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
