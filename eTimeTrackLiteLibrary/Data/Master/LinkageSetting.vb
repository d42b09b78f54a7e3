Namespace Data.Master
    ''' <summary>An input-to-output linkage of an access controller (table LinkageSettings).</summary>
    Public Class LinkageSetting
        Public Property LinkageSettingId As Integer
        Public Property LinkageSettingName As String = ""
        Public Property ControllerId As Integer
        Public Property EventType As String = ""
        ''' <summary>
        ''' InAddr and OutAddr are text, while OutTime is an Integer that starts at 0 and has no
        ''' unit or range enforced here.
        ''' </summary>
        Public Property InAddr As String = ""
        Public Property OutType As String = ""
        Public Property OutAddr As String = ""
        Public Property OutTime As Integer
    End Class
End Namespace
