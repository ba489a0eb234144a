''' <summary>
''' One test only shows Form1. The other disables serverRefreshTimer and calls its private Tick
''' handler through reflection, so it can count ticks by hand. The expected states are: 19 ticks
''' leave Executed 18 Times, the 20th shows COPYING FILES, after the 21st H:\out/p1/p1.fl exists,
''' and the 22nd shows Executed 19 Times.
''' </summary>
Public Class Form1Tests
    Inherits RunFolder

    <Fact>
    Public Sub LoadStartsTheGameClient()
        Using form As New our.Form1
            form.Show()
            Application.DoEvents()
            Assert.True(form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TimerScansOnNineteenTicksThenShowsCopyingThenCopies()
        Directory.CreateDirectory(saveFolder & "/p1")
        File.WriteAllText(saveFolder & "/p1/p1.fl", "cargo = 2695487054")
        Using form As New our.Form1
            form.serverRefreshTimer.Enabled = False
            Dim tick = Sub() GetType(our.Form1).GetMethod("serverRefreshTimer_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {form, EventArgs.Empty})
            tick()
            WaitFor("H:\out/p1/p1.fl.txt")
            For count = 2 To 19
                tick()
            Next
            Assert.Equal("Executed 18 Times", form.deathIterations.Text)
            tick()
            Assert.Equal("COPYING FILES", form.deathIterations.Text)
            tick()
            Assert.True(File.Exists("H:\out/p1/p1.fl"))
            tick()
            Assert.Equal("Executed 19 Times", form.deathIterations.Text)
        End Using
    End Sub
End Class
