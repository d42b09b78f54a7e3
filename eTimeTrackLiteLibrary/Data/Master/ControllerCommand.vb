Namespace Data.Master
    ''' <summary>A command queued for an access controller (table ControllerCommands).</summary>
    Public Class ControllerCommand
        Public Property ControllerCommandId As Integer
        Public Property ControllerId As Integer
        Public Property ControllerCommandContent As String = ""
        Public Property ControllerCommandContentList As String = ""
    End Class
End Namespace
