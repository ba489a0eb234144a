Imports System.IO

Partial Public Class fIO
    ''' <summary>
    ''' On any error the method shows it in place of the completion message.
    ''' </summary>
    Public Sub backupServerFiles(ByVal backupData As Boolean, ByVal backupSaves As Boolean, ByVal output As String, ByVal datadir As String, ByVal playerdir As String)
        ' The opening message is inside the Try too, so a failing copy skips both the later copy
        ' and the completion message, while a data backup that already finished stays on disk.
        Try
            ' The box is modal, so copying starts only after the user closes it, and then runs on
            ' the calling thread.
            MessageBox.Show("Backup will now begin, remember that this program will be nonresponsive until it completes.", "fIO.backupServerFiles()", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If backupData = True Then
                If Not Directory.Exists(output & Path.DirectorySeparatorChar & "databackup") Then MkDir(output & Path.DirectorySeparatorChar & "databackup")
                ' Overwrite True replaces files of the same name in databackup and keeps files
                ' found only there, so repeated backups build up rather than mirror the source.
                My.Computer.FileSystem.CopyDirectory(datadir, output & Path.DirectorySeparatorChar & "databackup", True)
            End If

            ' The two flags are independent, and with both False only the two messages appear.
            If backupSaves = True Then
                If Not Directory.Exists(output & Path.DirectorySeparatorChar & "savebackup") Then MkDir(output & Path.DirectorySeparatorChar & "savebackup")
                My.Computer.FileSystem.CopyDirectory(playerdir, output & Path.DirectorySeparatorChar & "savebackup", True)
            End If
            MessageBox.Show("Backup Complete", "fIO.backupServerFiles()", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "fIO.backupServerFiles()", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors backupServerFiles with source and destination swapped: output's databackup and
    ''' savebackup are copied back over datadir and playerdir, selected by the same two flags.
    ''' </summary>
    Public Sub restoreServerFiles(ByVal backupData As Boolean, ByVal backupSaves As Boolean, ByVal output As String, ByVal datadir As String, ByVal playerdir As String)
        Try
            MessageBox.Show("Restore will now begin, remember that this program will be nonresponsive until it completes.", "fIO.backupServerFiles()", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If backupData = True Then
                ' A missing backup folder fails the restore instead of restoring nothing.
                If Not Directory.Exists(output & Path.DirectorySeparatorChar & "databackup") Then Throw New DirectoryNotFoundException("No backup in " & output & Path.DirectorySeparatorChar & "databackup")
                ' Overwrite True puts backed-up files over live ones, but files found only in
                ' datadir are left in place, so a restore deletes nothing.
                My.Computer.FileSystem.CopyDirectory(output & Path.DirectorySeparatorChar & "databackup", datadir, True)
            End If
            If backupSaves = True Then
                ' If the data restore already ran, it stays in place when this throws.
                If Not Directory.Exists(output & Path.DirectorySeparatorChar & "savebackup") Then Throw New DirectoryNotFoundException("No backup in " & output & Path.DirectorySeparatorChar & "savebackup")
                My.Computer.FileSystem.CopyDirectory(output & Path.DirectorySeparatorChar & "savebackup", playerdir, True)

            End If
            MessageBox.Show("Restore Complete", "fIO.backupServerFiles()", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' Every error thrown above, including the DirectoryNotFoundException, ends here with
            ' its message.
            MessageBox.Show(ex.Message, "fIO.restoreServerFiles()", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
