''' <summary>
''' Encodes a save for p1 and p2 into saved/&lt;player&gt;/&lt;player&gt;.fl, clicks decodeButton
''' and expects each text at out/&lt;player&gt;/&lt;player&gt;.fl.txt. WaitFor polls because these
''' files may appear only after the click returns.
''' </summary>
Public Class DecodeTests
    Inherits RunFolder

    <Fact>
    Public Sub DecodeButtonDecodesEachPlayerFolder()
        For Each player In {"p1", "p2"}
            Directory.CreateDirectory("saved/" & player)
            File.WriteAllText("plain.txt", "name = " & player)
            Codec("-e", "plain.txt", "saved/" & player & "/" & player & ".fl")
        Next
        Using form As New our.decodeForm
            form.inputBox.Text = "saved"
            form.outBox.Text = "out"
            form.Show()
            form.decodeButton.PerformClick()
        End Using
        Assert.Equal("name = p1", WaitFor("out/p1/p1.fl.txt"))
        Assert.Equal("name = p2", WaitFor("out/p2/p2.fl.txt"))
    End Sub
End Class
