Namespace Data.Master
    ''' <summary>A group of employees and the doors they may open (table AccessGroups).</summary>
    Public Class AccessGroup
        Public Property AccessGroupId As Integer
        Public Property AccessGroupName As String = ""
        Public Property Description As String = ""
        ''' <summary>The time zone in which the group's doors open (AccessGroupDoors).</summary>
        Public Property TimeZoneId As Integer
        ''' <summary>The ControllerDoorId of each door the group opens.</summary>
        Public Property DoorIdList As ArrayList = New ArrayList
        ''' <summary>The employees to add (as frmSelectEmployees returns them) or their ids.</summary>
        Public Property EmplyeeIdList As ArrayList = New ArrayList
    End Class
End Namespace
