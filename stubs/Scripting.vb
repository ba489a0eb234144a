' Stand-in for the COM scripting runtime's FileSystemObject, which can't be had here. The program
' only constructs it, so it holds nothing.
Namespace Global.Scripting
    Public Class FileSystemObject
    End Class
End Namespace
