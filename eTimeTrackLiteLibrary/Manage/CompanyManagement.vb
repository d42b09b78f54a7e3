Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The companies the employees belong to. Users see the companies of their
    ''' CompanyIdList; invisible companies only when they may access invisible ones.</summary>
    Public Class CompanyManagement

        Private Shared Function LoadCompanies(ByVal AccessInvisible As Boolean, ByVal CompanyIdList As String) As DataTable
            ' IsVisible is renamed CompanyIsVisible so the filter below and the companies grid
            ' share one column name.
            Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT CompanyId, CompanyFName, CompanySName, Address, CompanyeMail, CompanyWebsite, IsVisible AS CompanyIsVisible FROM Companies ORDER BY CompanyId")
            ' Without access to invisible companies, only rows with CompanyIsVisible = 1 are kept.
            Dim Filter As String = If(AccessInvisible, "", "CompanyIsVisible = 1")
            ' The company list goes into the filter as text. Example: AccessInvisible False with
            ' CompanyIdList "1,3" gives "CompanyIsVisible = 1 and CompanyId in (1,3)", while
            ' AccessInvisible True with an empty list gives an empty filter.
            If CompanyIdList <> "" Then Filter &= If(Filter = "", "", " and ") & "CompanyId in (" & CompanyIdList & ")"
            Return DatabaseConnection.FilterTable(Table, Filter)
        End Function

        Public Shared Function GetCompanyNamesList(ByRef CompanyList As ArrayList, ByVal AccessInvisible As Boolean, ByVal CompanyIdList As String, ByRef ErrObj As ErrorObj) As Integer
            Try
                ' Entries are appended to the caller's list, each holding the company id and full
                ' name.
                For Each Row As DataRow In LoadCompanies(AccessInvisible, CompanyIdList).Rows
                    CompanyList.Add(New RecordList With {.Id = CInt(Row("CompanyId")), .Name = CStr(Row("CompanyFName"))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
            ' The count covers the whole list, including entries that were there before the call,
            ' and it is returned after a failure too.
            Return CompanyList.Count
        End Function

        ''' <summary>The grid of the companies screen: CompanyId, CompanyFName, CompanySName, CompanyIsVisible (Boolean).</summary>
        Public Shared Sub GetCompanyDetails(ByRef View As DataView, ByVal AccessInvisible As Boolean, ByVal CompanyIdList As String, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = LoadCompanies(AccessInvisible, CompanyIdList)
                ' Clone copies the columns without rows, so the type of CompanyIsVisible can still
                ' be changed to Boolean before any row is added.
                Dim Result As DataTable = Table.Clone()
                Result.Columns("CompanyIsVisible").DataType = GetType(Boolean)
                For Each Row As DataRow In Table.Rows
                    ' Values are added by position, so their order has to match the SELECT column
                    ' order in LoadCompanies. Visibility becomes True for any nonzero stored
                    ' value.
                    Result.Rows.Add(Row("CompanyId"), Row("CompanyFName"), Row("CompanySName"), Row("Address"), Row("CompanyeMail"), Row("CompanyWebsite"), CInt(Row("CompanyIsVisible")) <> 0)
                Next
                View = Result.DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetCompanyDetailsById(ByRef Company As Company, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Companies WHERE CompanyId=@p0", Company.CompanyId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Company not found."
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(Company, Table.Rows(0))
                ' The logo is copied into pic separately after FillEntity, and a DBNull logo
                ' leaves pic as Nothing.
                Company.pic = If(IsDBNull(Table.Rows(0)("Logo")), Nothing, CType(Table.Rows(0)("Logo"), Byte()))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Function Validate(ByVal Company As Company) As String
            ' Both names are required before the database is queried.
            If Company.CompanyFName = "" OrElse Company.CompanySName = "" Then Return "Please enter the company's full and short name."
            ' Either name matching another company fails, while the CompanyId<>@p2 clause lets an
            ' update keep the company's own names.
            If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Companies WHERE (CompanyFName=@p0 OR CompanySName=@p1) AND CompanyId<>@p2", Company.CompanyFName, Company.CompanySName, Company.CompanyId)) > 0 Then Return "Company name already exists."
            Return ""
        End Function

        ''' <summary>Adds a company; the user who adds it may see it.</summary>
        Public Shared Sub AddCompany(ByRef Company As Company, ByVal UserId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ErrObj.Message = Validate(Company)
                If ErrObj.Message <> "" Then Exit Sub
                ' Insert returns the new key, which is stored in the ByRef company and used by the
                ' next statement.
                Company.CompanyId = DatabaseConnection.Insert("INSERT INTO Companies (CompanyFName, CompanySName, Address, CompanyeMail, CompanyWebsite, IsVisible, Logo) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)", Company.CompanyFName, Company.CompanySName, Company.Address, Company.CompanyeMail, Company.CompanyWebsite, Company.IsVisible, Company.pic)
                ' This step links the adding user to the new company so that user can see it.
                DatabaseConnection.ExecuteNonQuery("INSERT INTO UserCompanies (UserId, CompanyId) VALUES (@p0,@p1)", UserId, Company.CompanyId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateCompany(ByVal Company As Company, ByRef ErrObj As ErrorObj)
            Try
                ErrObj.Message = Validate(Company)
                If ErrObj.Message <> "" Then Exit Sub
                ' Logo is rewritten from pic on every update, so pic must hold the current logo
                ' (GetCompanyDetailsById loads it) for the stored logo to be kept.
                DatabaseConnection.ExecuteNonQuery("UPDATE Companies SET CompanyFName=@p0, CompanySName=@p1, Address=@p2, CompanyeMail=@p3, CompanyWebsite=@p4, IsVisible=@p5, Logo=@p6 WHERE CompanyId=@p7", Company.CompanyFName, Company.CompanySName, Company.Address, Company.CompanyeMail, Company.CompanyWebsite, Company.IsVisible, Company.pic, Company.CompanyId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Deletes a company that no employee belongs to.</summary>
        Public Shared Sub DeleteCompany(ByVal CompanyId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Any employee in the company blocks the delete.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees WHERE CompanyId=@p0", CompanyId)) > 0 Then
                    ErrObj.Message = "Employees belong to this company: it can not be deleted."
                    Exit Sub
                End If
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Companies WHERE CompanyId=@p0", CompanyId)
                ' The user links are removed after the company row, so no UserCompanies entry is
                ' left pointing at the deleted company.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM UserCompanies WHERE CompanyId=@p0", CompanyId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Function CheckCompanyIsVisibleOrNot(ByVal CompanyId As Integer, ByRef ErrObj As ErrorObj) As Boolean
            Try
                Dim Value As Object = DatabaseConnection.ExecuteScalar("SELECT IsVisible FROM Companies WHERE CompanyId=@p0", CompanyId)
                ' A missing company yields Nothing and so returns False, and a stored 0 also
                ' returns False.
                Return Value IsNot Nothing AndAlso CInt(Value) <> 0
            Catch ex As Exception
                ErrObj.Message = ex.Message
                ' Errors also return False, with the message set, so only the message tells an
                ' error apart from an invisible company.
                Return False
            End Try
        End Function

    End Class
End Namespace
