''' <summary>
''' Scans decoded multiplayer save files for a cargo line and, for each profile without it, builds a
''' save from a template and copies it over the player's save. updateServerRealTimeMode has fIO
''' decode the saves, then walks fIO.publicOut, reading each .fl.txt file character by character
''' into the oldPlayer fields: description, name, money, system and base.
''' dealWithPlayerNotHavingPermit reads those fields, so it must run after the scan and before the
''' fields are cleared. It encodes the filled template with flcodec and writes the result to the
''' publicIn path at the same index. Counters and a log file record how many files were checked and
''' how many were changed.
''' </summary>
Public Class serverWatch

    ''' <summary>
    ''' These are only starting values; each pass of the loop clears all five fields to empty
    ''' strings, so every later scan starts from empty.
    ''' </summary>
    Private oldPlayerLocationBase As String = "Bw01_01"
    Private oldPlayerLocationSys As String = "Bw01_01"
    Private oldPlayerCredits As String = "150000"
    Private oldPlayerName As String = ""
    Private oldPlayerDescription As String = ""

    ''' <summary>
    ''' Matched as a plain substring of the whole file, so a save with this text anywhere counts as
    ''' holding the commodity and is left alone.
    ''' </summary>
    Private commodity As String = "cargo = 2695487054"
    ''' <summary>
    ''' Public tallies kept across calls: iterations counts .fl.txt files read, and each of those
    ''' adds to exactly one of actedUpon or notActedUpon.
    ''' </summary>
    Public iterations As Integer = 0
    Public actedUpon As Integer = 0
    Public notActedUpon As Integer = 0

    Dim fIO As New our.fIO

    ''' <summary>
    ''' Source folder of the encoded saves and target folder for the decoded text, both handed to
    ''' fIO.decodeSaveFiles.
    ''' </summary>
    Private indir As String = "C:\Users\belnovan\Documents\My Games\Freelancer\Accts\MultiPlayer"
    Private outdir As String = "H:\out"

    ''' <summary>
    ''' Passes straight through to fIO.copy with no arguments.
    ''' </summary>
    Public Sub copy()
        fIO.copy()
    End Sub

    'Copies from server to fIO.publicIn and decodes to fIO.publicOut
    Public Sub updateServerRealTimeMode()

        'decode latest files to temp
        fIO.decodeSaveFiles(indir, outdir)

        ' Each file has its own Try, so an exception in one file, such as reading past the
        ' array when a marker is missing, skips only that file.
        For i = 0 To fIO.publicOut.Length - 1
            Try

                'begin reading save files


                If fIO.publicOut(i).Contains(".fl.txt") Then

                    Dim content = ""
                    Dim playerHasTheCommodity = True

                    'we only care about files containing player profiles and positions
                    content = My.Computer.FileSystem.ReadAllText(fIO.publicOut(i))

                    'parse the file we just read to see if we should act upon it
                    playerHasTheCommodity = content.Contains(commodity)
                    Me.iterations = Me.iterations + 1

                    If playerHasTheCommodity = False Then

                        Me.actedUpon = Me.actedUpon + 1

                        'split content into a char array
                        Dim contentArray = content.ToCharArray()

                        'get description
                        Dim k = 22
                        ' Because k is raised before each read, the scan starts at index 23; every
                        ' character from there up to the first 't' becomes the description.
                        Dim found = False
                        Do Until found = True
                            k = k + 1
                            If contentArray(k) = "t" Then
                                found = True
                            End If
                            If contentArray(k) <> "t" Then
                                oldPlayerDescription = oldPlayerDescription + contentArray(k)
                            End If
                        Loop
                        found = False

                        'get player name
                        Do Until found = True
                            ' Skips ahead to the next 'n', which the scan takes as the start of
                            ' the name key.
                            k = k + 1
                            If contentArray(k) = "n" Then
                                found = True
                            End If
                        Loop
                        found = False
                        ' Jumps six past that 'n', so the first name character read is seven past
                        ' it: in "name = X", with 'n' at p, X sits at p+7.
                        k = k + 6
                        ' Name characters are collected up to the first 'r' that follows.
                        Do Until found = True
                            k = k + 1
                            If contentArray(k) = "r" Then
                                found = True
                            End If
                            If contentArray(k) <> "r" Then
                                oldPlayerName = oldPlayerName + contentArray(k)
                            End If
                        Loop
                        found = False

                        'get money
                        Do Until found = True
                            ' Looks for the text rep_group. On a match, k moves 11 past its 'r',
                            ' which is three past the final 'p', and the money search continues
                            ' from there.
                            k = k + 1
                            If contentArray(k) = "r" Then
                                If contentArray(k + 1) = "e" Then
                                    If contentArray(k + 2) = "p" Then
                                        If contentArray(k + 3) = "_" Then
                                            If contentArray(k + 4) = "g" Then
                                                If contentArray(k + 5) = "r" Then
                                                    If contentArray(k + 6) = "o" Then
                                                        If contentArray(k + 7) = "u" Then
                                                            If contentArray(k + 8) = "p" Then
                                                                found = True
                                                                k = k + 11
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Loop
                        found = False

                        Dim moneyString = ""
                        Do Until found = True
                            k = k + 1
                            ' Takes the first "= " after rep_group and leaves k on the space. For
                            ' "money = 75" the inner loop then appends '7' and '5'.
                            If contentArray(k) = "=" And contentArray(k + 1) = " " Then
                                k = k + 1
                                ' Stops before the line break, so "= 75" and the next line give "75".
                                Do Until contentArray(k + 1) = vbCr Or contentArray(k + 1) = vbLf
                                    k = k + 1
                                    moneyString = moneyString + contentArray(k)
                                Loop
                                found = True
                            End If
                        Loop


                        ' The key is prefixed so that this string replaces the whole money line of
                        ' the template.
                        oldPlayerCredits = "money = " & moneyString
                        found = False

                        'get system
                        Do Until found = True
                            ' Finds the text "system = " and leaves k on its trailing space, so
                            ' the value read starts one character later.
                            k = k + 1
                            If contentArray(k) = "s" Then
                                If contentArray(k + 1) = "y" Then
                                    If contentArray(k + 2) = "s" Then
                                        If contentArray(k + 3) = "t" Then
                                            If contentArray(k + 4) = "e" Then
                                                If contentArray(k + 5) = "m" Then
                                                    If contentArray(k + 6) = " " Then
                                                        If contentArray(k + 7) = "=" Then
                                                            If contentArray(k + 8) = " " Then
                                                                k = k + 8
                                                                found = True
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Loop
                        found = False

                        Dim tempLocation = "system = "
                        ' The system value is read up to the next 'b' and kept behind the "system
                        ' = " prefix.
                        Do Until found = True
                            k = k + 1
                            If contentArray(k) = "b" Then
                                found = True
                            End If
                            If contentArray(k) <> "b" Then
                                tempLocation = tempLocation + contentArray(k)
                            End If
                        Loop
                        found = False
                        oldPlayerLocationSys = tempLocation

                        'get base
                        tempLocation = "base = "
                        ' Takes the 'b' found above as the start of "base = " and steps six more
                        ' places, which leaves k on the space after '='; the next read lands on
                        ' the first character of the base value.
                        k = k + "base = ".Length - 1
                        Do Until found = True
                            k = k + 1
                            ' The base value is read up to the first 'e'; the loop drops that 'e',
                            ' and the line after the loop adds it back.
                            If contentArray(k) = "e" Then
                                found = True
                            End If
                            If contentArray(k) <> "e" Then
                                tempLocation = tempLocation + contentArray(k)
                            End If
                        Loop

                        tempLocation = tempLocation + "e"
                        oldPlayerLocationBase = tempLocation

                        'send a backup file to the player

                        dealWithPlayerNotHavingPermit(fIO.publicOut, i)

                        ' Appends to the log; the system and base strings are written back to back
                        ' with no separator.
                        My.Computer.FileSystem.WriteAllText("C:\deathLog.txt", "ACTION TAKEN ON " & fIO.publicOut(i) & " " & oldPlayerLocationSys & oldPlayerLocationBase & vbNewLine, True)

                    Else
                        Me.notActedUpon = Me.notActedUpon + 1
                        My.Computer.FileSystem.WriteAllText("C:\deathLog.txt", "No issues with " & fIO.publicOut(i) & vbNewLine, True)
                    End If

                    'clean up after yourself
                    oldPlayerDescription = ""
                    ' The fields are cleared here and again after the Try, so the second clearing
                    ' also covers files that threw partway through the scan.
                    oldPlayerCredits = ""
                    oldPlayerLocationBase = ""
                    oldPlayerLocationSys = ""
                    oldPlayerName = ""


                End If

            Catch ex As Exception
                ' Only the stack trace is printed, and the loop goes on to the next file.
                Console.WriteLine(ex.StackTrace.ToString)
            End Try

            'cleanup
            oldPlayerDescription = ""
            ' Runs for every entry, including files that are not .fl.txt and files that threw, so
            ' no value carries into the next file's template.
            oldPlayerCredits = ""
            oldPlayerLocationBase = ""
            oldPlayerLocationSys = ""
            oldPlayerName = ""

        Next
    End Sub


    ''' <summary>
    ''' Fills template.txt from the oldPlayer fields, encodes it into tocopy.fl with flcodec -e, and
    ''' copies that over the player's encoded save. index must point at the same player in
    ''' fIO.publicIn, because the copy target is taken from there.
    ''' </summary>
    Public Sub dealWithPlayerNotHavingPermit(ByVal decodedFiles As String(), ByVal index As Integer)

        Dim outputPath = "C:\greenDuckEXE"
        Dim pEXEPath = "C:\greenDuckEXE\flcodec.exe"
        Dim strCmd As String

        'write non-write protected file
        Dim tempData = ""
        tempData = My.Computer.FileSystem.ReadAllText(outputPath + "/template.txt")
        ' Each Replace swaps a fixed placeholder in the template for a captured value; when a
        ' placeholder is not found, that part of the template stays as it is.
        tempData = Replace(tempData, "00310030002f00320034002f00300039002000310039003a00340035003a00300035", oldPlayerDescription)
        ' Name and description go in without a key, while money, system and base already carry
        ' their key prefixes from the scan.
        tempData = Replace(tempData, "name = 005", "name = " & oldPlayerName)
        tempData = Replace(tempData, "money = 12435", oldPlayerCredits)
        tempData = Replace(tempData, "system = BW01", oldPlayerLocationSys)
        tempData = Replace(tempData, "base = BW01_01_Base", oldPlayerLocationBase)
        ' False makes each call overwrite issue.txt, so only the current player's data gets
        ' encoded.
        My.Computer.FileSystem.WriteAllText(outputPath & "\issue.txt", tempData, False)

        ' The paths are quoted, as in decodeSaveFiles, so that their backslashes and spaces reach flcodec.
        strCmd = " -e """ & outputPath & "\issue.txt"" """ & outputPath & "\tocopy.fl"""

        'do the rest here
        Dim Proc As Process = New Process()
        Proc.StartInfo.Arguments = strCmd
        Proc.StartInfo.FileName = pEXEPath
        Proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        Proc.Start()
        ' Waiting for the process to exit means flcodec has finished writing tocopy.fl before the
        ' copy below reads it.
        Proc.WaitForExit()
        Proc.Dispose()

        'copy that file to the player
        My.Computer.FileSystem.CopyFile(outputPath & "\tocopy.fl", fIO.publicIn(index), True)


    End Sub

End Class
