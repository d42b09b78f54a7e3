Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The work codes a terminal offers with a punch.</summary>
    Public Class WorkCodeManagement

        Public Shared Sub GetWorkCodeList(ByRef WorkCodeView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' The view is the DefaultView of a freshly loaded table, ordered by WorkCode. On
                ' failure WorkCodeView is left as passed.
                WorkCodeView = DatabaseConnection.GetDataTable("SELECT * FROM WorkCodes ORDER BY WorkCode").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetWorkCodeForCanteenList(ByRef WorkCodeView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' Same as GetWorkCodeList, but only codes with IsCanteen=1 are included.
                WorkCodeView = DatabaseConnection.GetDataTable("SELECT * FROM WorkCodes WHERE IsCanteen=1 ORDER BY WorkCode").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The work codes (Id = code, Name = its name).</summary>
        Public Shared Sub GetWorkCodeNamesList(ByRef WorkCodeList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT WorkCode, WorkCodeName FROM WorkCodes ORDER BY WorkCode").Rows
                    ' CInt and CStr read the two columns by position, so the SELECT column order
                    ' must stay WorkCode and then WorkCodeName. Items are appended to the caller's
                    ' list, which is not cleared first.
                    WorkCodeList.Add(New RecordList With {.Id = CInt(Row(0)), .Name = CStr(Row(1))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The work code of the number given (frmWorkCode).</summary>
        Public Shared Sub GetWorkCodeDetails(ByRef Code As WorkCode, ByRef ErrObj As ErrorObj)
            Try
                ' Code.WorkCode is the lookup key. When no row matches, Code is left unchanged and
                ' only the message is set.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM WorkCodes WHERE WorkCode=@p0", Code.WorkCode)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Work code not found." Else DatabaseConnection.FillEntity(Code, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Adds a work code; a number already in use is refused.</summary>
        Public Shared Sub AddWorkCode(ByVal Code As WorkCode, ByRef ErrObj As ErrorObj)
            Try
                ' The count check runs before the insert. An existing number gives a message such
                ' as "Work code 7 already exists." and nothing is written.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM WorkCodes WHERE WorkCode=@p0", Code.WorkCode)) > 0 Then
                    ErrObj.Message = "Work code " & Code.WorkCode & " already exists."
                Else
                    ' The columns are listed explicitly, and @p0 to @p3 follow the argument order.
                    DatabaseConnection.ExecuteNonQuery("INSERT INTO WorkCodes (WorkCode, WorkCodeName, Description, IsCanteen) VALUES (@p0,@p1,@p2,@p3)", Code.WorkCode, Code.WorkCodeName, Code.Description, Code.IsCanteen)
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateWorkCode(ByVal Code As WorkCode, ByRef ErrObj As ErrorObj)
            Try
                ' WorkCode is used only as the WHERE key, so this method cannot change a code's
                ' number.
                DatabaseConnection.ExecuteNonQuery("UPDATE WorkCodes SET WorkCodeName=@p0, Description=@p1, IsCanteen=@p2 WHERE WorkCode=@p3", Code.WorkCodeName, Code.Description, Code.IsCanteen, Code.WorkCode)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteWorkCode(ByVal Id As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Id is the work code number itself, the same key the other methods match on.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM WorkCodes WHERE WorkCode=@p0", Id)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
