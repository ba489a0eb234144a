''' <summary>
''' Restores server files: the button passes its checkbox states and path fields to
''' fIO.restoreServerFiles.
''' </summary>
Public Class restoreGUI

    Private Sub goButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles goButton.Click
        Dim restoreIO As New fIO
        restoreIO.restoreServerFiles(dataBox.Checked, saveBox.Checked, outputBox.Text, dataDir.Text, serverDir.Text)
    End Sub

End Class
