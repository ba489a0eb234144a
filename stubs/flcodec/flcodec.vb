' Stand-in for flcodec.exe, the outside save-file codec, which can't be had here.
' flcodec -d IN OUT decodes a save file to text; flcodec -e IN OUT encodes text to a save file.
' An encoded file is "FLS1" and then the text's bytes, byte i XORed with
' (((code of "Gene"(i Mod 4)) + i) Mod 256) Or &H80. Decoding a file without that header copies it.
Module flcodec
    Private ReadOnly header As Byte() = Text.Encoding.ASCII.GetBytes("FLS1")

    Sub Main(ByVal args As String())
        Dim data As Byte() = File.ReadAllBytes(args(1))
        If args(0) = "-e" Then
            data = header.Concat(Scramble(data)).ToArray()
        ElseIf data.Take(4).SequenceEqual(header) Then
            data = Scramble(data.Skip(4).ToArray())
        End If
        File.WriteAllBytes(args(2), data)
    End Sub

    ' The same rule encodes and decodes.
    Private Function Scramble(ByVal data As Byte()) As Byte()
        Dim result(data.Length - 1) As Byte
        For i = 0 To data.Length - 1
            result(i) = data(i) Xor CByte(((AscW("Gene"(i Mod 4)) + i) Mod 256) Or &H80)
        Next
        Return result
    End Function
End Module
