Imports System.IO

''' <summary>Points the library at a fresh database and settings folder of its own for one test.</summary>
Public Class TestDatabase
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ettl-tests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Folder)
        eTimeTrackLiteLibrary.DatabaseConnection.ProgramFolder = Folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        eTimeTrackLiteLibrary.DatabaseConnection.UnloadDB(True)
        Try
            Directory.Delete(Folder, True)
        Catch ex As Exception
        End Try
    End Sub
End Class
