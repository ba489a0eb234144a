''' <summary>
''' Makes a new current folder laid out like the start command's run folder, where the program's
''' fixed Windows paths lead under Mono.
''' </summary>
Public MustInherit Class RunFolder
    Implements IDisposable

    Protected ReadOnly saveFolder As String = "C:\Users\belnovan\Documents\My Games\Freelancer\Accts\MultiPlayer"
    Private ReadOnly startFolder As String = Directory.GetCurrentDirectory()

    Public Sub New()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(folder, saveFolder))
        Directory.SetCurrentDirectory(folder)
    End Sub

    ''' <summary>Runs the installed codec stand-in: mode is "-e" or "-d".</summary>
    Protected Shared Sub Codec(ByVal mode As String, ByVal inFile As String, ByVal outFile As String)
        Process.Start("/greenDuckEXE/flcodec.exe", mode & " """ & inFile & """ """ & outFile & """").WaitForExit()
    End Sub

    ''' <summary>Waits for a file that a codec run started by the program writes.</summary>
    Protected Shared Function WaitFor(ByVal file As String) As String
        For tries = 1 To 100
            If System.IO.File.Exists(file) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Threading.Thread.Sleep(200)
        Return System.IO.File.ReadAllText(file)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(startFolder)
    End Sub
End Class
