Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The commands queued for the access controllers, sent by the online downloader.</summary>
    Public Class ControllerCommandManagement

        ''' <summary>Queues a command for one controller; a script (ControllerCommandContentList) is
        ''' queued line by line after the single command.</summary>
        Public Shared Sub AddControllerCommand(ByVal Command As ControllerCommand, ByRef ErrObj As ErrorObj)
            ' The single command comes first and the script lines follow in their order. Each line
            ' becomes its own Pending row. For example, content "OPEN" with the list "A#B" plus a
            ' line break plus "C" queues OPEN, A, B and C as four rows. All the lines are gathered
            ' before any insert, so a list that cannot be split throws here, is reported through
            ' ErrObj and queues nothing.
            Try
                Dim Lines As New List(Of String)
                If Trim(Command.ControllerCommandContent) <> "" Then Lines.Add(Command.ControllerCommandContent)
                ' A piece ends at CRLF, LF or "#". RemoveEmptyEntries drops the empty pieces
                ' between adjacent separators. The Trim check below drops pieces made only of
                ' spaces.
                For Each Line As String In Command.ControllerCommandContentList.Split({vbCrLf, vbLf, "#"}, StringSplitOptions.RemoveEmptyEntries)
                    If Trim(Line) <> "" Then Lines.Add(Trim(Line))
                Next
                ' Each row is a separate insert with no transaction. If one insert fails, the rows
                ' before it stay queued and the rest are skipped. Every row gets the same
                ' controller id and the time Now had when it was inserted.
                For Each Line As String In Lines
                    DatabaseConnection.ExecuteNonQuery("INSERT INTO ControllerCommands (ControllerId, ControllerCommandContent, CreatedDate, Status) VALUES (@p0,@p1,@p2,'Pending')", Command.ControllerId, Line, Now)
                Next
            Catch ex As Exception
                ' The exception is not rethrown. The caller learns of a failure only through
                ' ErrObj.Message, which is never cleared on success.
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Writes the controller id into the caller's own command object, so after a loop over
        ''' several controllers the object holds the last controller's id.
        ''' </summary>
        Private Shared Sub AddForController(ByVal Command As ControllerCommand, ByVal ControllerId As Integer, ByRef ErrObj As ErrorObj)
            Command.ControllerId = ControllerId
            AddControllerCommand(Command, ErrObj)
        End Sub

        Private Shared Sub AddForControllers(ByVal Command As ControllerCommand, ByVal Controllers As ArrayList, ByRef ErrObj As ErrorObj)
            For Each Item As Object In Controllers
                ' An item may be a RecordList, whose Id is used, or anything CInt converts, such
                ' as a boxed integer or a numeric string. A failure inside AddControllerCommand is
                ' caught there, so the loop goes on to the next controller. ErrObj then ends up
                ' holding the message of the last failing controller. A conversion failure happens
                ' outside that Try and leaves this loop.
                AddForController(Command, If(TypeOf Item Is RecordList, CType(Item, RecordList).Id, CInt(Item)), ErrObj)
            Next
        End Sub

        ''' <summary>Queues a door's settings (the command's content) for its controller, or for each
        ''' controller of the list when AllPanel.</summary>
        Public Shared Sub AddDoorDetailsCommand(ByVal AllPanel As Boolean, ByVal Command As ControllerCommand, ByVal ControllerId As Integer, ByVal Controllers As ArrayList, ByRef ErrObj As ErrorObj)
            ' With AllPanel set, ControllerId is not used; without it, the Controllers list is not
            ' used.
            If AllPanel Then
                AddForControllers(Command, Controllers, ErrObj)
            Else
                AddForController(Command, ControllerId, ErrObj)
            End If
        End Sub

        ''' <summary>
        ''' This method and the next two differ only in name. Each queues the command for one
        ''' controller through AddForController.
        ''' </summary>
        Public Shared Sub AddFirstCardCommand(ByVal Command As ControllerCommand, ByVal ControllerId As Integer, ByRef ErrObj As ErrorObj)
            AddForController(Command, ControllerId, ErrObj)
        End Sub

        Public Shared Sub AddLinkageSettingCommand(ByVal Command As ControllerCommand, ByVal ControllerId As Integer, ByRef ErrObj As ErrorObj)
            AddForController(Command, ControllerId, ErrObj)
        End Sub

        Public Shared Sub AddMultiCardCombinationCommand(ByVal Command As ControllerCommand, ByVal ControllerId As Integer, ByRef ErrObj As ErrorObj)
            AddForController(Command, ControllerId, ErrObj)
        End Sub

        ''' <summary>
        ''' This method and the four after it all queue the same way for each listed controller.
        ''' Whether a controller adds or removes something is carried only by the command's content.
        ''' </summary>
        Public Shared Sub AddHolidayControllerCommand(ByVal Command As ControllerCommand, ByVal Controllers As ArrayList, ByRef ErrObj As ErrorObj)
            AddForControllers(Command, Controllers, ErrObj)
        End Sub

        Public Shared Sub DeleteHolidayControllerCommand(ByVal Command As ControllerCommand, ByVal Controllers As ArrayList, ByRef ErrObj As ErrorObj)
            AddForControllers(Command, Controllers, ErrObj)
        End Sub

        Public Shared Sub AddTimeZoneControllerCommand(ByVal Command As ControllerCommand, ByVal Controllers As ArrayList, ByRef ErrObj As ErrorObj)
            AddForControllers(Command, Controllers, ErrObj)
        End Sub

        Public Shared Sub DeleteAccessGroupCommand(ByVal Command As ControllerCommand, ByVal Controllers As ArrayList, ByRef ErrObj As ErrorObj)
            AddForControllers(Command, Controllers, ErrObj)
        End Sub

        Public Shared Sub DeleteMultiGroupCommand(ByVal Command As ControllerCommand, ByVal Controllers As ArrayList, ByRef ErrObj As ErrorObj)
            AddForControllers(Command, Controllers, ErrObj)
        End Sub

        ''' <summary>
        ''' Removes every queued row for the controller, whatever its status, executed rows
        ''' included.
        ''' </summary>
        Public Shared Sub DeleteControllerCommandByContrlllerId(ByVal ControllerId As Integer, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("DELETE FROM ControllerCommands WHERE ControllerId=@p0", ControllerId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Ids are converted with CInt one at a time. A failed conversion or delete ends the loop;
        ''' the ids before it are already deleted.
        ''' </summary>
        Public Shared Sub DeleteControllerCommands(ByVal CommandIds As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                For Each Id As Object In CommandIds
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM ControllerCommands WHERE ControllerCommandId=@p0", CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetControllerCommands(ByRef CommandView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' The LEFT JOIN keeps commands whose controller row is gone, with ControllerName
                ' null. The rows come ordered by command id.
                CommandView = DatabaseConnection.GetDataTable("SELECT m.ControllerCommandId, m.ControllerId, c.ControllerName, m.CreatedDate, m.ControllerCommandContent AS CommandContent, m.ExecutionDate, m.Status FROM ControllerCommands m LEFT JOIN Controllers c ON c.ControllerId=m.ControllerId ORDER BY m.ControllerCommandId").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
