' Stand-in for the game client freelancer.exe, a host program that is not rebuilt here: it prints
' the arguments it was started with and ends.
Module freelancer
    Sub Main(ByVal args As String())
        Console.WriteLine("freelancer.exe started with: " & String.Join(" ", args))
    End Sub
End Module
