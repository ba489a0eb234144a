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

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(startFolder)
    End Sub
End Class
