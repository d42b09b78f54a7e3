Namespace Data.Master
    ''' <summary>A building or place of the access controllers (table BuildingLocations).</summary>
    Public Class BuildingLocation
        Public Property BuildingLocationId As Integer
        Public Property BuildingLocationName As String = ""
        Public Property BuildingLocationType As String = ""
        Public Property Description As String = ""
        Public Property ParentBuildingLocationId As Integer
        Public Property ParentBuildingLocationName As String = ""
    End Class
End Namespace
