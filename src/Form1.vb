''' <summary>
''' Main window that starts the game executable with the -w argument on load, opens the decode,
''' backup and restore forms from menu items, and drives a serverWatch from a timer: ticks 1 to 19
''' call updateServerRealTimeMode and show its counters, tick 20 shows a copying notice, and tick 21
''' calls copy and restarts the cycle.
''' </summary>
Public Class Form1
    Private count As Integer = 0
    Private watch As New serverWatch
    Private Sub DecodePlayerFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DecodePlayerFilesToolStripMenuItem.Click
        decodeForm.Show()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim newProcess As New Process
        'provide the name of the Application as string 
        newProcess.StartInfo.FileName = "C:\Program Files\Microsoft Games\Freelancer\EXE\freelancer.exe"
        ' provide additional Arguments if reqd 
        newProcess.StartInfo.Arguments = "-w"
        newProcess.Start()

    End Sub

    Private Sub BackupServerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupServerToolStripMenuItem.Click
        backupGUI.Show()
    End Sub

    Private Sub RestoreServerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestoreServerToolStripMenuItem.Click
        restoreGUI.Show()
    End Sub

    Private Sub serverRefreshTimer_Tick(sender As Object, e As EventArgs) Handles serverRefreshTimer.Tick

        count = count + 1

        If count < 20 Then
            watch.updateServerRealTimeMode()

            Dim title As String = "Executed " & watch.iterations & " Times"
            Dim successful As String = "Acted upon " & watch.actedUpon & " Times"
            Dim bad As String = "Not Acted Upon " & watch.notActedUpon & " Times"
            deathIterations.Text = title
            actedLabel.Text = successful
            ignoredLabel.Text = bad

        End If

        If count = 20 Then
            deathIterations.Text = "COPYING FILES"
            actedLabel.Text = "COPYING FILES"
            ignoredLabel.Text = "COPYING FILES"
        End If


        ' This check runs after the other two, so while iterations is still zero the wait message
        ' replaces whatever they wrote, including the copying notice.
        If watch.iterations = 0 Then
            deathIterations.Text = "Starting Thread Please Wait"
            actedLabel.Text = "Starting Thread Please Wait"
            ignoredLabel.Text = "Starting Thread Please Wait"
        End If

        ' This runs on the tick after the notice, so the notice stays on screen for one full timer
        ' interval before copy is called.
        If count > 20 Then
            watch.copy()
            count = 0
        End If

    End Sub

    Private Sub logBox_TextChanged(sender As Object, e As EventArgs) Handles logBox.TextChanged

    End Sub


End Class
