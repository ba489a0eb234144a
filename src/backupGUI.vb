''' <summary>
''' On goButton click, passes both checkbox states and the three path fields to
''' fIO.backupServerFiles.
''' </summary>
Public Class backupGUI

    Private Sub goButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles goButton.Click
        Dim fIOInstance As New fIO
        fIOInstance.backupServerFiles(dataCheck.Checked, playerCheck.Checked, outputBox.Text, dataDir.Text, serverDir.Text)
    End Sub
End Class
