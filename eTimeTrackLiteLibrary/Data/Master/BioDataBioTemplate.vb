Namespace Data.Master
    ''' <summary>One biometric template of a user (palm, face ...) as a terminal hands it over.</summary>
    Public Class BioDataBioTemplate
        Public Property Biotype As Integer
        Public Property BiodataIndex As Integer
        Public Property Valid As Integer
        Public Property Version As String = ""
        Public Property BiodataTemplate As String = ""
    End Class
End Namespace
