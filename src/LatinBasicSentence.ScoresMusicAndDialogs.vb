' Keeps two high-score text files, a top 10 (highf1) and a top 250 (highf2), in fixed-width
' columns, and also sets up music, sound and the About and purchase dialogs. UpdateHighScores
' reloads both tables through LoadScores and LoadTop250, inserts the finished session where it
' ranks, rewrites each changed file in full and then picks one closing dialog. LoadTop250 calls
' ZeroTop250 when its file is missing, so reading never starts without a file. Every file open
' uses the same loop: it retries while RetryFileError allows and ends the program on any other
' error. The top10 and top250 arrays, the nosound and nomusic flags and the messages array are
' shared across these routines.
Imports System.Media
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.IO
Imports System.IO.File
Imports System.Security.AccessControl

Partial Module LatinBasicSentence


    ''' <summary>
    ''' Records a finished session. The first row whose score is strictly lower than totalscore
    ''' receives the entry, but only if at least 10 questions were asked and score is at least two
    ''' thirds of asked. Otherwise makea250 is set and only the rule dialog follows. The two tables
    ''' are checked separately and each is rewritten in full. N is not read.
    ''' </summary>
    Public Sub UpdateHighScores(N As Short)
        Dim go, m As Short, af, tt, tx0, tx1, tx2, tx3, tx4, tx5 As String, newhigh, makea250 As Boolean
        Dim pm As String = "Your score would make the high score table but will not be added because you must answer at least 10 questions and get at least two thirds (67%) of your answers right."
        Dim pn As String
        Dim F As StreamWriter
        prevscore = "Last " + scoredisp
        prevtotalscore = "Last Score  : " + Trim(Str(totalscore))
        newhigh = False
        makea250 = False
        ' Result column, e.g. 8 right out of 12 asked gives "8/12".
        tx1 = Trim(Str(score)) + "/" + Trim(Str(asked))
        ' Code column: testopt 0 gives l, 2 gives p and any other value from 1 up gives t. timeopt
        ' maps the same way to -, h and e. Then comes the nw(0)+nw(1) count, right-aligned in five
        ' characters. So testopt 2, timeopt 1 and a count of 120 give "pe   120".
        tx2 = "l"
        If testopt >= 1 Then
            tx2 = "t"
            If testopt = 2 Then tx2 = "p"
        End If
        tx3 = "-"
        If timeopt >= 1 Then
            tx3 = "e"
            If timeopt = 2 Then tx3 = "h"
        End If
        tx4 = Trim(Str(nw(0) + nw(1)))
        tx5 = ""
        tx0 = tx2 + tx3 + " " + tx5 + Space(5 - Len(tx4)) + tx4
        Dim firstnewlistname As Boolean = False
        ' A "1" in column 5 flags the last added name. The flag is cleared and the label reset to
        ' blue before the table is reloaded.
        For m = 0 To 9
            If top10(m, 5) = "1" Then
                top10(m, 5) = "0"
                HighScore.Controls("_UserName_" & m).ForeColor = Color.Blue
            End If
        Next m
        LoadScores()
        ' Because the test is strict, a tie ranks below the existing equal score. A qualifying
        ' total that fails the 10-question or two-thirds rule sets makea250 and stops the search
        ' without inserting. For example, 7 right out of 12 fails because 7 < 8.
        For m = 0 To 9
            If totalscore > Val(top10(m, 2)) Then
                If score < asked * 2 / 3 Or asked < 10 Then
                    makea250 = True
                    Exit For
                End If
                go = m
                newhigh = True
                firstnewlistname = True
                Exit For
            End If
        Next m
        If newhigh = True Then
            ' In VB True is -1, so go - (go = 0) is 1 when go is 0 and go otherwise, which keeps m
            ' - 1 from reaching -1. For go = 3, rows 8 down to 2 move to 9 down to 3, the old row
            ' 9 drops off and row 3 is then overwritten. Only columns 0 to 4 move; the flag column
            ' stays put.
            For m = 9 To go - (go = 0) Step -1
                For n = 0 To 4
                    top10(m, n) = top10(m - 1, n)
                Next n
            Next m
            top10(go, 0) = Trim(nameofuser)
            ' Time and date share column 1, 15 characters that the file row places straight after
            ' the 22-character name field.
            top10(go, 1) = Format(TimeOfDay, "HH:mm") + "  " + Format(System.DateTime.Today, "dd-MM-yy")
            top10(go, 2) = Trim(Str(totalscore))
            top10(go, 3) = tx1
            top10(go, 4) = tx0
            top10(go, 5) = "1"
            ' A file in use is tried again (see RetryFileError); other errors end the loop and are
            ' reported below.
            Do
                On Error Resume Next
                Application.DoEvents()
                Cursor.Current = Cursors.AppStarting
                F = New StreamWriter(highf1)
            Loop While RetryFileError(Err.Number)
            Cursor.Current = Cursors.Default
            ' Any error left after the loop shows its number and text, and End stops the program,
            ' so nothing is written.
            If Err.Number Then
                MessageE.UserMInfo.Text = "Error " & Err.Number & " : " & ErrorToString(Err.Number)
                MessageE.Show()
                End
            End If
            Err.Clear()
            ' The four header lines (title, update time, two blanks) match what the zeroing
            ' routines write and what LoadTop250 skips.
            F.WriteLine("SENTENTIAE LATINAE" + " " + "TOP 10 SCORES" + " " + "ON" + " " + " " + " " + highheader)
            F.WriteLine("Updated at " + Format(TimeOfDay, "HH:mm") + " on " + Format(System.DateTime.Today, "dd-MM-yy"))
            F.WriteLine("")
            F.WriteLine("")
            For m = 0 To 9
                af = Trim(Str(m + 1))
                ' Row layout: rank right-aligned in 2, two spaces, name padded to 22, time and
                ' date, score right-aligned in 13, result right-aligned in 12, three spaces, then
                ' the code column. ZeroTopTen's placeholder rows line up with these columns.
                tt = Space(2 - Len(af)) + af + "  " + top10(m, 0) + Space(22 - Len(top10(m, 0))) + top10(m, 1) + Space(13 - Len(top10(m, 2))) + top10(m, 2) + Space(12 - Len(top10(m, 3))) + top10(m, 3) + "   " + top10(m, 4)
                F.WriteLine(tt)
            Next m
            F.Close()

        End If
        newhigh = False
        LoadTop250()
        For m = 0 To 249
            ' In a top 250 row the score field ends at character 57, so Mid(row, 47, 11) reads its
            ' last 11 characters. Rows from this routine and from ZeroTop250 both put the score
            ' there. makea250 can be set here even when the top 10 check did not set it.
            If totalscore > Val(Mid(top250(m), 47, 11)) Then
                If score < asked * 2 / 3 Or asked < 10 Then
                    makea250 = True
                    Exit For
                End If
                go = m
                newhigh = True
                Exit For
            End If
        Next m
        If newhigh = True Then
            ' Same bound trick as the top 10 shift. Each row keeps its own three-character rank
            ' and takes everything from character 4 of the row above, so ranks stay 1 to 250 while
            ' entries move down one place.
            For m = 249 To go - (go = 0) Step -1
                af = Trim(Str(Val(Left(top250(m), 3))))
                top250(m) = Space(3 - Len(af)) + af + Mid(top250(m - 1), 4)
            Next m
            af = Trim(Str(go + 1))
            ' Positions are rank 1-3, name 6-27, time 28-32, date 35-42, score ending at 57 and
            ' result ending at 68, then three spaces and the code column. LoadTop250 and the
            ' search above rely on these positions.
            top250(go) = Space(3 - Len(af)) + af + "  " + nameofuser + Space(22 - Len(nameofuser)) + Format(TimeOfDay, "HH:mm") + "  " + Format(System.DateTime.Today, "dd-MM-yy") _
            + Space(15 - Len(Trim(Str(totalscore)))) + Trim(Str(totalscore)) + Space(11 - Len(tx1)) + tx1 + "   " + tx0
            Do
                On Error Resume Next
                Application.DoEvents()
                Cursor.Current = Cursors.AppStarting
                F = New StreamWriter(highf2)
            Loop While RetryFileError(Err.Number)
            Cursor.Current = Cursors.Default
            If Err.Number Then
                MessageE.UserMInfo.Text = "Error " & Err.Number & " : " & ErrorToString(Err.Number)
                MessageE.Show()
                End
            End If
            Err.Clear()
            F.WriteLine("SENTENTIAE LATINAE" + " " + "TOP 250 SCORES" + " " + "ON" + " " + " " + " " + highheader)
            F.WriteLine("Updated at " + Format(TimeOfDay, "HH:mm") + " on " + Format(System.DateTime.Today, "dd-MM-yy"))
            F.WriteLine("")
            F.WriteLine("")
            For m = 0 To 249
                F.WriteLine(top250(m))
            Next m
            F.Close()
        End If
        ' Only one dialog is shown, and the rule message takes precedence. An entry made only in
        ' the top 250 gets no dialog unless every answer was right with at least 10 asked.
        If makea250 = True Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_BOING01, AudioPlayMode.Background)
            End If
            MessageHs.UserMInfo.Text = pm
            ReleaseCapture()
            MessageHs.ShowDialog()
        ElseIf firstnewlistname = True Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                ' WaitToComplete holds here until the applause ends, so the dialog appears
                ' afterwards; the rule message's sound plays in the background instead.
                My.Computer.Audio.Play(My.Resources.SOUNDS_APPLAUSE01, AudioPlayMode.WaitToComplete)
            End If
            pm = "Well done!" + ControlChars.Cr + "You're in the top 10."
            pn = "View high scores from the Setup panel."
            WellDone._Message_0.Text = pm
            WellDone._Message_2.Text = pm
            WellDone._Message_1.Text = pn
            WellDone._Message_1.Visible = True
            WellDone._Message_3.Text = pn
            WellDone._Message_3.Visible = True
            ReleaseCapture()
            WellDone.ShowDialog()
        ElseIf score = asked And score >= 10 Then
            If nosound = False Then
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(My.Resources.SOUNDS_APPLAUSE01, AudioPlayMode.WaitToComplete)
            End If
            pm = "Well done!" + ControlChars.Cr + "You got everything right" + ControlChars.Cr + "(though you didn't make it into the top 10)."
            WellDone._Message_0.Text = pm
            WellDone._Message_2.Text = pm
            WellDone._Message_1.Visible = False
            WellDone._Message_3.Visible = False
            ReleaseCapture()
            WellDone.ShowDialog()
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' True for the file errors (52 to 76) that the high-score tables' open loops try again, as
    ''' another copy of the program may hold the file for a moment. A missing folder (76) or no
    ''' permission (70) never clears, so those end the loop.
    ''' </summary>
    Private Function RetryFileError(ByVal errorNumber As Integer) As Boolean
        Return errorNumber >= 52 And errorNumber <= 76 And errorNumber <> 70 And errorNumber <> 76
    End Function
    ''' <summary>
    ''' Overwrites the top 10 file with ten placeholder rows that score 0 and carry the current
    ''' time. Then it resets the labels and the top10 array, leaving every row at score 0, result
    ''' 0/0 and unflagged. The open uses the same retry-or-end sequence as UpdateHighScores.
    ''' </summary>
    Public Sub ZeroTopTen()
        Dim m As Short, af As String
        Dim F1 As StreamWriter
        Do
            On Error Resume Next
            Application.DoEvents()
            Cursor.Current = Cursors.AppStarting
            F1 = New StreamWriter(highf1)
        Loop While RetryFileError(Err.Number)
        Cursor.Current = Cursors.Default
        If Err.Number Then
            MessageE.UserMInfo.Text = "Error " & Err.Number & " : " & ErrorToString(Err.Number)
            MessageE.Show()
            End
        End If
        Err.Clear()
        F1.WriteLine("SENTENTIAE LATINAE" + " " + "TOP 10 SCORES" + " " + "ON" + " " + " " + " " + highheader)
        F1.WriteLine("Updated at " + Format(TimeOfDay, "HH:mm") + " on " + Format(System.DateTime.Today, "dd-MM-yy"))
        F1.WriteLine("")
        F1.WriteLine("")
        For m = 1 To 10
            af = Trim(Str(m))
            F1.WriteLine(Space(2 - Len(af)) + af + "  " + "Sententiae Latinae" + Space(4) + Format(TimeOfDay, "HH:mm") + "  " + Format(System.DateTime.Today, "dd-MM-yy") + Space(12) + "0" + Space(9) + "0/0")
        Next m
        F1.Close()
        ' The empty rows are shown once the file holds them: the DoEvents above can run
        ' HighScore_Activated, which loads the rows from the file.
        For m = 0 To 9
            HighScore.Controls("_UserName_" & m).Text = "Sententiae Latinae"
            HighScore.Controls("_UserName_" & m).ForeColor = Color.Blue
            HighScore.Controls("_UserScoreDate_" & m).Text = Format(System.DateTime.Today, "dd-MM-yy")
            HighScore.Controls("_UserScore_" & m).Text = "0"
            HighScore.Controls("_UserResult_" & m).Text = "0/0"
            top10(m, 0) = "" : top10(m, 1) = "" : top10(m, 2) = "0" : top10(m, 3) = "0/0" : top10(m, 4) = "" : top10(m, 5) = "0"
        Next m
        Exit Sub
    End Sub
    ''' <summary>
    ''' Writes 250 placeholder rows with score 0. The literal pieces put the score's last character
    ''' at column 57 and the result's at column 68, the positions read elsewhere. Only the file
    ''' changes; top250 picks up the new rows at the next LoadTop250.
    ''' </summary>
    Public Sub ZeroTop250()
        Dim m As Short, af As String
        Dim F2 As StreamWriter
        Do
            On Error Resume Next
            Application.DoEvents()
            Cursor.Current = Cursors.AppStarting
            F2 = New StreamWriter(highf2)
        Loop While RetryFileError(Err.Number)
        Cursor.Current = Cursors.Default
        If Err.Number Then
            MessageE.UserMInfo.Text = "Error " & Err.Number & " : " & ErrorToString(Err.Number)
            MessageE.Show()
            End
        End If
        Err.Clear()
        F2.WriteLine("SENTENTIAE LATINAE" + " " + "TOP 250 SCORES" + " " + "ON" + " " + " " + " " + highheader)
        F2.WriteLine("Updated at " + Format(TimeOfDay, "HH:mm") + " on " + Format(System.DateTime.Today, "dd-MM-yy"))
        F2.WriteLine("")
        F2.WriteLine("")
        For m = 1 To 250
            af = Trim(Str(m))
            F2.WriteLine(Space(3 - Len(af)) + af + Space(2) + "Sententiae Latinae" + Space(4) + Format(TimeOfDay, "HH:mm") + "  " + Format(System.DateTime.Today, "dd-MM-yy") + Space(2) + _
            "            0" + Space(2) + "      0/0")
        Next m
        F2.Close()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Fills top250 with the raw file rows and builds the HighScore.TopTotals text, creating the
    ''' file first if it is absent.
    ''' </summary>
    Public Sub LoadTop250()
        If FileExist(highf2) = False Then
            ZeroTop250()
        End If
        Dim m As Short, tx As String, tx1 As String
        Dim F1 As StreamReader
        Do
            On Error Resume Next
            Application.DoEvents()
            Cursor.Current = Cursors.AppStarting
            F1 = New StreamReader(highf2)
        Loop While RetryFileError(Err.Number)
        Cursor.Current = Cursors.Default
        If Err.Number Then
            MessageE.UserMInfo.Text = "Error " & Err.Number & " : " & ErrorToString(Err.Number)
            MessageE.Show()
            End
        End If
        Err.Clear()
        For m = 1 To 4
            tx = F1.ReadLine    '  scrolls past file header
        Next m
        tx = "Overall Top 250 Scores" + ControlChars.CrLf + ControlChars.CrLf
        For m = 0 To 249
            top250(m) = F1.ReadLine
            ' The displayed line keeps characters 1-27 (rank and name) and 35-68 (date, score,
            ' result), dropping the time and the code column.
            tx1 = Left(top250(m), 27) + Mid(top250(m), 35, 34)
            tx = tx + tx1 + ControlChars.CrLf
        Next m
        HighScore.TopTotals.Text = tx
        F1.Close()
    End Sub
    ''' <summary>
    ''' Keeps the text before the first Chr(0) in the 25-character buffer passed to GetUserName, and
    ''' falls back to Anonymous when that is blank. usernameformat then applies: ULU uppercases the
    ''' first and last letters and lowers the rest (smith gives SmitH), UL gives Smith, L gives all
    ''' lower case, and any other value gives all upper case.
    ''' </summary>
    Public Sub Get_User_Name()
        Dim thisUser As String = "                         "
        Dim lenUser As Integer = 25
        Dim retVal As Integer
        retVal = GetUserName(thisUser, lenUser)
        nameofuser = Left(thisUser, InStr(thisUser, Chr(0)) - 1)
        If Trim(nameofuser) = "" Then nameofuser = "Anonymous"
        If usernameformat = "ULU" Then
            nameofuser = UCase(Left(nameofuser, 1)) + LCase((Mid(nameofuser, 2, Len(nameofuser) - 2))) + UCase(Right(nameofuser, 1))
        ElseIf usernameformat = "UL" Then
            nameofuser = UCase(Left(nameofuser, 1)) + LCase((Mid(nameofuser, 2)))
        ElseIf usernameformat = "L" Then
            nameofuser = LCase(nameofuser)
        Else
            nameofuser = UCase(nameofuser)
        End If
    End Sub
    ''' <summary>
    ''' When music is off this does nothing and leaves midiexists False. Otherwise it stops the
    ''' current track and, if midi00.mid exists, plays a random file from the consecutively numbered
    ''' set; the first gap in the numbering ends the set.
    ''' </summary>
    Public Sub LoadPlayMidi()
        Dim nom As Short, nomcon, lm, tx As String, miditxt As String
        Dim midinum As Short
        midiexists = False
        If nomusic = True Then
            Exit Sub
        End If
        StopMidi()
        miditxt = My.Application.Info.DirectoryPath + "\Files\Midi\midi"
        midinum = 0
        If FileExist(miditxt + "00.mid") Then
            midiexists = True
            ' With midi00 to midi04 present, the loop tests 01 to 05, stops at 05 and leaves
            ' midinum at 5, so Int(5 * Rnd()) picks 0 to 4.
            Do
                Application.DoEvents()
                midinum += 1
                nomcon = Strings.StrDup(2 - Len(Trim(Str(midinum))), "0") + Trim(Str(midinum))
                lm = miditxt + nomcon + ".mid"
            Loop Until FileExist(lm) = False
            nom = Int(midinum * Rnd())
            nomcon = Strings.StrDup(2 - Len(Trim(Str(nom))), "0") + Trim(Str(nom))
            lm = miditxt + nomcon + ".mid"
            tx = miditxt + nomcon + ".txt"
            midiplayed = lm
            midistartpoint = "" : midiendpoint = ""
            ' An optional .txt with the same number gives the start point on its first line and
            ' the end point on its second; a missing line leaves that point empty.
            If FileExist(tx) = True Then
                Dim F1 As New StreamReader(tx)
                If F1.EndOfStream = False Then
                    midistartpoint = F1.ReadLine
                End If
                If F1.EndOfStream = False Then
                    midiendpoint = F1.ReadLine
                End If
                F1.Close()
            End If
            ' A start below 1 is dropped, and an end not above the start is dropped. Start 40 with
            ' end 30 keeps the start and clears the end, while start 0 with end 30 keeps only the
            ' end.
            If Val(midistartpoint) < 1 Then midistartpoint = ""
            If Val(midiendpoint) <= Val(midistartpoint) Then midiendpoint = ""
            PlayMidi(midiplayed, midistartpoint, midiendpoint)
        End If
    End Sub

    ''' <summary>
    ''' Turning music back on picks and starts a new random track rather than resuming the old one.
    ''' </summary>
    Public Sub ToggleMidi()
        If nomusic = True Then
            nomusic = False
            LoadPlayMidi()
        Else
            nomusic = True
            StopMidi()
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Turning sound off also stops any clip now playing; every sound played in this module checks
    ''' nosound first.
    ''' </summary>
    Public Sub ToggleWave()
        If nosound = True Then
            nosound = False
        Else
            nosound = True
            My.Computer.Audio.Stop()
        End If
    End Sub

    Public Sub About(ByVal timelimit As String)
        If nosound = False Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If
        messages(0) = "Sententiae Latinae " + "®"
        messages(1) = "Copyright © 06.05.07  J.Q.Example"
        AboutDetails._AboutInfo_0.Text = messages(0)
        AboutDetails._AboutInfo_1.Text = messages(1)
        AboutDetails._AboutInfo_2.Text = "Time limit for use :  " + CheckLicence.timelimitdate
        AboutDetails.ShowDialog()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Fills nine purchase labels from messages(0) to messages(8), searching child controls by name
    ''' and taking the first match. Only the first two entries are set here, so the others show
    ''' whatever messages already holds.
    ''' </summary>
    Public Sub Buy()
        If nosound = False Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play(My.Resources.SOUNDS_CLICK05, AudioPlayMode.Background)
        End If
        Dim i As Short
        messages(0) = "The full version of " + Chr(39) + "Sententiae Latinae" + Chr(39) + " is similar to the demo " + _
                "but permits use of any number of sentence data files of up to 1000 items each (examples included); " + _
                "it also unlocks options disabled in the demo." + vbCr + _
                "Please contact me via my website, www.author-site.example, if you would like me to email you the additional files it requires " + _
                "in return for a small (UK £5) contribution to my operating costs via PayPal."
        messages(1) = "For further information on Sententiae Latinae," + vbCr + "please see the " + Chr(39) + "Windows programs" + _
        Chr(39) + " page at" + vbCr + "www.author-site.example."
        For i = 0 To 8
            Purchase.Controls.Find("_PurchaseInfo_" & i, True)(0).Text = messages(i)
        Next i
        Purchase.ShowDialog()
    End Sub

End Module
