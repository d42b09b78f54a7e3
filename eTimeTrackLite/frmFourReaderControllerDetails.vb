''' <summary>
''' Declares an empty public class that defines no members of its own.
''' </summary>
Public Class frmFourReaderControllerDetails

End Class
