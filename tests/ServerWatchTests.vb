''' <summary>
''' Encodes two saves, p1 from a bare profile and p2 from template.txt. It then runs
''' updateServerRealTimeMode twice, waiting between the runs for both decoded texts under H:\out. p1
''' must come back with its description, name, money, kill count, system and base kept, plus a cargo
''' line and no BW01 text. p2's bytes must not change, the counters must show one profile acted upon
''' and one not, and C:\deathLog.txt must record the action.
''' </summary>
Public Class ServerWatchTests
    Inherits RunFolder

    <Fact>
    Public Sub ProfileWithoutPermitIsRebuiltFromTemplate()
        Directory.CreateDirectory("C:\greenDuckEXE")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "template.txt"), "C:\greenDuckEXE/template.txt")
        File.WriteAllText("p1.txt", String.Join(vbLf, {"[Player]", "description = 0041", "tstamp = 0, 0", "name = 0041",
            "rank = 1", "rep_group = none", "money = 500", "num_kills = 0", "system = Li01", "base = Li01_01_Base"}))
        Dim serverFile1 = saveFolder & "/p1/p1.fl", serverFile2 = saveFolder & "/p2/p2.fl"
        Directory.CreateDirectory(saveFolder & "/p1")
        Directory.CreateDirectory(saveFolder & "/p2")
        Codec("-e", "p1.txt", serverFile1)
        Codec("-e", "C:\greenDuckEXE/template.txt", serverFile2)
        Dim before2 = File.ReadAllBytes(serverFile2)

        Dim watch As New our.serverWatch
        watch.updateServerRealTimeMode()
        WaitFor("H:\out/p1/p1.fl.txt")
        WaitFor("H:\out/p2/p2.fl.txt")
        watch.updateServerRealTimeMode()

        Codec("-d", serverFile1, "rebuilt.txt")
        Dim rebuilt = File.ReadAllText("rebuilt.txt")
        For Each kept In {"description = 0041", "name = 0041", "money = 500" & vbLf & "num_kills = 0", "system = Li01", "base = Li01_01_Base", "cargo = 2695487054"}
            Assert.Contains(kept, rebuilt)
        Next
        Assert.DoesNotContain("BW01", rebuilt)
        Assert.Equal(before2, File.ReadAllBytes(serverFile2))
        Assert.Equal(1, watch.actedUpon)
        Assert.Equal(1, watch.notActedUpon)
        Assert.Contains("ACTION TAKEN ON H:\out/p1/p1.fl.txt", File.ReadAllText("C:\deathLog.txt"))
    End Sub
End Class
