''' <summary>
''' On decodeButton click, passes the input and output folder paths to fIO.decodeSaveFiles.
''' </summary>
Public Class decodeForm

    Private Sub decodeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles decodeButton.Click
        Dim fIOInstance As New fIO
        fIOInstance.decodeSaveFiles(inputBox.Text, outBox.Text)
    End Sub
End Class
