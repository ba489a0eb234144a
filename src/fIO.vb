Imports System.IO

Partial Public Class fIO

    'vars
    Public publicOut As String() = New String() {}
    Public publicIn As String() = New String() {}
    Public indir As String = ""
    Public outdir As String = ""


    'methods
    Public Sub decodeSaveFiles(ByVal indira As String, ByVal outdira As String)
        indir = indira
        outdir = outdira

        Try

        Catch ex As Exception

        End Try

        'make a file index
        Dim tot As String = ""
        Dim indexInt As Integer = 0
        Dim currFile As String = "temp"
        Dim skipFile As Boolean = False
        ' Only subfolders are scanned; files directly in indir are never decoded.
        Dim dirs As String() = Directory.GetDirectories(indir)
        Dim dirsCombo(dirs.Length) As String
        For Each currFile In dirs
            indexInt = indexInt + 1
            dirsCombo(indexInt) = currFile
        Next

        'convert to directories
        For i As Integer = 0 To dirs.Length - 1
            currFile = dirs(i)
            Dim dirparts As String() = currFile.Split(Path.DirectorySeparatorChar)
            ' Output folders take the subfolder's last segment: ...\MultiPlayer\ABC becomes
            ' outdir\ABC.
            Dim newDir As String = outdir + Path.DirectorySeparatorChar + dirparts(dirparts.Length - 1)
            Try
                ' MkDir throws when the folder already exists; the catch lets a rerun reuse it.
                MkDir(newDir)
            Catch ex As Exception

            End Try

            Dim topIndex As String = ""
            Dim topIndexArray As String() = Directory.GetFiles(newDir)
            topIndexArray = Directory.GetFiles(currFile)
            For t As Integer = 0 To topIndexArray.Length - 1
                ' Every path ends with "~", so splitting leaves one trailing empty entry that
                ' later loops skip.
                tot = tot + topIndexArray(t) + "~"
            Next

        Next

        'separate total array
        Dim tot1() As String = tot.Split("~")
        ' out is the same array as tot1, so renaming overwrites tot1; tot is split again before
        ' decoding.
        Dim out() As String = tot1

        'create correct path name
        For i = 0 To tot1.Length - 2

            Dim tempstr1() As String = tot1(i).Split(Path.DirectorySeparatorChar)

            ' Keeps folder and file name, e.g. ...\ABC\x.fl gives ABC\x.fl.
            Dim tempstr As String = tempstr1(tempstr1.Length - 2) + Path.DirectorySeparatorChar + tempstr1(tempstr1.Length - 1)

            out(i) = outdir + Path.DirectorySeparatorChar + tempstr

        Next

        'decompile
        Dim progg As String = "C:\greenDuckEXE\flcodec.exe"
        For i = 0 To out.Length - 2
            'contrsuct arg string
            tot1 = tot.Split("~")

            Dim args = " -d """ + tot1(i) + """ """ + out(i) + ".txt"""

            'start process
            Dim pr1 As New Process
            pr1.StartInfo.Arguments = args
            pr1.StartInfo.FileName = progg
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


        'debug hook

        publicOut = out
        publicIn = tot1

    End Sub

    Public Sub copy()

        My.Computer.FileSystem.CopyDirectory(indir, outdir, True)

    End Sub

End Class
