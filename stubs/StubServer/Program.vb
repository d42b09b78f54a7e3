' Placeholder until the stand-in web services are written (issue 3).
Module Program
    Sub Main()
    End Sub
End Module
