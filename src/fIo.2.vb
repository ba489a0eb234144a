Imports System.IO
Imports Scripting

Public Class fIo
    ''' <summary>
    ''' On any error the method returns silently, without the completion message.
    ''' </summary>
    Public Sub backupServerFiles(ByVal backupData As Boolean, ByVal backupSaves As Boolean, ByVal output As String, ByVal datadir As String, ByVal playerdir As String)
        Try
            MessageBox.Show("Backup will now begin, remember that this program will be nonresponsive until it completes.", "fIO.backupServerFiles()", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If backupData = True Then
                If Not Directory.Exists(output & "\databackup") Then MkDir(output & "\databackup")
                My.Computer.FileSystem.CopyDirectory(datadir, output & "\databackup", True)
            End If

            If backupSaves = True Then
                If Not Directory.Exists(output & "\savebackup") Then MkDir(output & "\savebackup")
                My.Computer.FileSystem.CopyDirectory(playerdir, output & "\savebackup", True)
            End If
            MessageBox.Show("Backup Complete", "fIO.backupServerFiles()", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

        End Try
    End Sub

    Public Sub restoreServerFiles(ByVal backupData As Boolean, ByVal backupSaves As Boolean, ByVal output As String, ByVal datadir As String, ByVal playerdir As String)
        Try
            MessageBox.Show("Restore will now begin, remember that this program will be nonresponsive until it completes.", "fIO.backupServerFiles()", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If backupData = True Then
                ' Creating the folder first means a missing backup restores nothing instead of
                ' failing the copy.
                If Not Directory.Exists(output & "\databackup") Then MkDir(output & "\databackup")
                My.Computer.FileSystem.CopyDirectory(output & "\databackup", datadir, True)
            End If
            If backupSaves = True Then
                If Not Directory.Exists(output & "\savebackup") Then MkDir(output & "\savebackup")
                My.Computer.FileSystem.CopyDirectory(output & "\savebackup", playerdir, True)

            End If
            MessageBox.Show("Restore Complete", "fIO.backupServerFiles()", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

        End Try

    End Sub

    Public Sub decodeSaveFiles(ByVal indir As String, ByVal outdir As String)
        Try
            MkDir("c:\.lanviFenBackup")
        Catch ex As Exception

        End Try
        My.Computer.FileSystem.CopyDirectory(indir, "C:\.lanviFenBackup", True)

        ' we're gonna get the list of directories
        Dim processList As String = ""
        Dim num As Integer = 0
        Dim tempvalue As String = "temp"
        Dim subDirectories() As String = Directory.GetDirectories(indir)
        Dim directories(subDirectories.Length) As String
        Dim strngarray() As String
        For Each tempvalue In subDirectories
            num = num + 1
            directories(num) = tempvalue
        Next
        For i = 0 To subDirectories.Length - 1
            tempvalue = subDirectories(i)
            strngarray = tempvalue.Split("\"c)
            Dim outPlayerDir As String = outdir & "\" & strngarray(strngarray.Length - 1)
            ' Errors are swallowed so an existing folder does not stop the loop.
            Try
                MkDir(outPlayerDir)
            Catch ex As Exception
            End Try
            Dim outPlayerFiles() As String, stringPlayerFiles As String = ""
            outPlayerFiles = Directory.GetFiles(outPlayerDir)
            outPlayerFiles = Directory.GetFiles(tempvalue)
            For j = 0 To outPlayerFiles.Length - 1
                processList = processList & outPlayerFiles(j) & "~"
            Next
            Dim fso As New FileSystemObject

        Next
        Dim processListArray() As String
        processListArray = processList.Split("~"c)
        ' out refers to the same array as processListArray, so each entry is overwritten in place.
        Dim out() As String = processListArray
        ' processList ends with "~", so the split leaves an empty last entry; the loop stops
        ' before it. Example: "a~b~" gives three entries, and only 0 and 1 are used.
        For i = 0 To processListArray.Length - 2
            Dim split() As String = processListArray(i).Split("\"c)
            ' Keeps the last two path parts, player folder and file name. Example:
            ' indir\p1\save.dat becomes outdir\p1\save.dat.
            Dim nF As String = split(split.Length - 2) & "\" & split(split.Length - 1)
            out(i) = outdir & "\" & nF
        Next
        ' Overwrites indir with the copy taken at the start, then copies it to outdir.
        My.Computer.FileSystem.CopyDirectory("C:\.lanviFenBackup", indir, True)
        My.Computer.FileSystem.CopyDirectory(indir, outdir, True)
        Dim flcodecPath As String = "C:\lanviFenEXE\flcodec.exe"
        Dim outFile As String
        For i = 0 To out.Length - 2
            processListArray = processList.Split("~"c)
            ' Each file is decoded to its own path plus ".txt". The quotes keep paths with spaces
            ' as single arguments.
            outFile = flcodecPath & " -d """ & out(i) & """ """ & out(i) & ".txt"""
            ' Shell returns without waiting, so codec runs may overlap.
            Shell(outFile, AppWinStyle.MinimizedFocus)
        Next
    End Sub
End Class
