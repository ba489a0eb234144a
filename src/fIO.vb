Imports System.IO

Partial Public Class fIO

    'vars
    Public publicOut As String() = New String() {}
    Public publicIn As String() = New String() {}
    Public indir As String = ""
    Public outdir As String = ""


    'methods
    Public Sub decodeSaveFiles(ByVal inputDir As String, ByVal outputDir As String)
        indir = inputDir
        outdir = outputDir

        'make a file index
        Dim fileList As String = ""
        ' Only subfolders are scanned; files directly in indir are never decoded.
        Dim dirs As String() = Directory.GetDirectories(indir)

        'convert to directories
        For i As Integer = 0 To dirs.Length - 1
            Dim playerDir As String = dirs(i)
            Dim dirparts As String() = playerDir.Split(Path.DirectorySeparatorChar)
            ' Output folders take the subfolder's last segment: ...\MultiPlayer\ABC becomes
            ' outdir\ABC.
            Dim newDir As String = outdir + Path.DirectorySeparatorChar + dirparts(dirparts.Length - 1)
            Try
                ' MkDir throws when the folder already exists; the catch lets a rerun reuse it.
                MkDir(newDir)
            Catch ex As Exception

            End Try

            ' Listing newDir first fails here when it could not be made.
            Dim topIndexArray As String() = Directory.GetFiles(newDir)
            topIndexArray = Directory.GetFiles(playerDir)
            For t As Integer = 0 To topIndexArray.Length - 1
                ' Every path ends with "~", so splitting leaves one trailing empty entry that
                ' later loops skip.
                fileList = fileList + topIndexArray(t) + "~"
            Next

        Next

        'separate the file list
        Dim inFiles() As String = fileList.Split("~")
        ' out is the same array as inFiles, so renaming overwrites inFiles; fileList is split again
        ' before decoding.
        Dim out() As String = inFiles

        'create correct path name
        For i = 0 To inFiles.Length - 2

            Dim pathParts() As String = inFiles(i).Split(Path.DirectorySeparatorChar)

            ' Keeps folder and file name, e.g. ...\ABC\x.fl gives ABC\x.fl.
            Dim playerFile As String = pathParts(pathParts.Length - 2) + Path.DirectorySeparatorChar + pathParts(pathParts.Length - 1)

            out(i) = outdir + Path.DirectorySeparatorChar + playerFile

        Next

        'decompile
        Dim codecPath As String = "C:\greenDuckEXE\flcodec.exe"
        For i = 0 To out.Length - 2
            'construct arg string
            inFiles = fileList.Split("~")

            Dim args = " -d """ + inFiles(i) + """ """ + out(i) + ".txt"""

            'start process
            Dim pr1 As New Process
            pr1.StartInfo.Arguments = args
            pr1.StartInfo.FileName = codecPath
            pr1.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            ' Start does not wait, so decoders may run concurrently.
            pr1.Start()
            pr1.Dispose()


            'append '.txt' to fl files
            Dim arrayCheck() As Char = out(i).ToCharArray
            If arrayCheck(arrayCheck.Length - 1) = "l" And arrayCheck(arrayCheck.Length - 2) = "f" Then

                out(i) = out(i) + ".txt"

            End If
        Next


        publicOut = out
        publicIn = inFiles

    End Sub

    Public Sub copy()

        My.Computer.FileSystem.CopyDirectory(indir, outdir, True)

    End Sub

End Class
