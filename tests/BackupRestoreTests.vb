''' <summary>
''' Drives the backup and restore forms end to end in a fresh run folder: each test writes files,
''' fills the form's checkboxes and folder boxes, clicks goButton and then reads what ended up on
''' disk. ClickThroughMessages shows the form and starts a timer before the click, because the click
''' opens modal message boxes whose message loop still raises timer ticks. Each tick closes every
''' open form except the one under test, which lets the click return. The restore test ticks only
''' the data box, so the unchanged saves file shows that the save flag is honoured.
''' </summary>
Public Class BackupRestoreTests
    Inherits RunFolder

    ''' <summary>
    ''' Clicks the button on its shown form; a timer closes the modal message boxes that it opens.
    ''' </summary>
    Private Shared Sub ClickThroughMessages(ByVal form As Form, ByVal button As Button)
        form.Show()
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        ' ToList takes a copy first, because closing a form
                                        ' changes Application.OpenForms while the loop runs.
                                        For Each open In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToList()
                                            open.Close()
                                        Next
                                    End Sub
            closer.Start()
            button.PerformClick()
        End Using
        form.Close()
    End Sub

    <Fact>
    Public Sub BackupCopiesBothCheckedFolders()
        Directory.CreateDirectory("data")
        File.WriteAllText("data/a.ini", "data")
        Directory.CreateDirectory("saves/p1")
        File.WriteAllText("saves/p1/p1.fl", "save")
        Dim form As New our.backupGUI
        form.dataCheck.Checked = True
        form.playerCheck.Checked = True
        form.outputBox.Text = "backup"
        form.dataDir.Text = "data"
        form.serverDir.Text = "saves"
        ClickThroughMessages(form, form.goButton)
        Assert.Equal("data", File.ReadAllText("backup/databackup/a.ini"))
        Assert.Equal("save", File.ReadAllText("backup/savebackup/p1/p1.fl"))
    End Sub

    <Fact>
    Public Sub RestoreBringsBackTheCheckedFolderOnly()
        Directory.CreateDirectory("backup/databackup")
        File.WriteAllText("backup/databackup/a.ini", "data")
        Directory.CreateDirectory("backup/savebackup")
        File.WriteAllText("backup/savebackup/p1.fl", "save")
        Directory.CreateDirectory("data")
        File.WriteAllText("data/a.ini", "changed")
        Directory.CreateDirectory("saves")
        File.WriteAllText("saves/p1.fl", "changed")
        Dim form As New our.restoreGUI
        form.dataBox.Checked = True
        form.outputBox.Text = "backup"
        form.dataDir.Text = "data"
        form.serverDir.Text = "saves"
        ClickThroughMessages(form, form.goButton)
        Assert.Equal("data", File.ReadAllText("data/a.ini"))
        Assert.Equal("changed", File.ReadAllText("saves/p1.fl"))
    End Sub
End Class
